''' <summary>
''' Shows the screenshot saved as tools/fb0.png when the form loads.
''' </summary>
Public Class screenForm

    Private Sub screenForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Load("tools/fb0.png")
    End Sub
End Class
