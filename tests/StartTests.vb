Imports Android_AIO_Flasher

Public Class StartTests
    <Fact>
    Sub Form1_opens_with_its_four_tabs()
        Ui.Run(Sub()
                   ' This is the same default instance Ui.Run has already shown on a new phone;
                   ' its four tab captions are checked in order.
                   Dim f = Android_AIO_Flasher.My.MyProject.Forms.Form1
                   f.Show()
                   Assert.True(f.Visible)
                   Assert.Equal({"AIO Flasher", "Splash Image Maker", "Build.prop Editor", "Backup/Restore"},
                                f.TabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray())
               End Sub)
    End Sub
End Class
