''' <summary>
''' Shows a looping busy bar: the timer started on load adds 2 per tick and resets to 0 at 100, so
''' it signals activity, not real progress.
''' </summary>
Public Class loadingscreen

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBarscreen.Increment(2)

        If ProgressBarscreen.Value = 100 Then
            ProgressBarscreen.Value = 0
        End If
    End Sub

    Private Sub loadingscreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub
End Class
