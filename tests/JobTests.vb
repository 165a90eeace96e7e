Imports System.IO

''' <summary>One test a job of Form1, each through its buttons, console and stand-in phone.</summary>
Public Class JobTests
    Private Shared Function Image(name As String) As String
        Dim p = Path.Combine(Folder, name)
        File.WriteAllBytes(p, Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Return p
    End Function

    <Fact>
    Sub Fastboot_flasher_erases_then_flashes_the_chosen_partition()
        Run(Sub()
                Dim img = Image("rec.img")
                Form.Recoveryimg.Checked = True
                Form.erasefb.Checked = True
                Form.OpenFileDialog1.FileName = img
                Click(Form.Choose, "Open")
                Assert.Equal("""" & img & """", Form.Label1.Text)
                Click(Form.Flash)
                Assert.Equal("Flashing...", Form.Flash.Text)
                WaitFor(Function() Form.Flash.Text = "Flash", "the flash")
                Assert.Contains("erasing 'recovery'", Form.Textbox1.Text)
                Assert.Equal(File.ReadAllBytes(img), File.ReadAllBytes(Phone("/dev/block/recovery")))
            End Sub)
    End Sub

    <Fact>
    Sub Remount_system_makes_system_writable()
        Run(Sub()
                Click(Form.BtnSysRW)
                WaitFor(Function() Form.Textbox1.Text.Contains("remount succeeded"), "the remount")
                Assert.True(File.Exists(Phone("/.system-rw")))
            End Sub)
    End Sub

    <Fact>
    Sub Mtd_info_lists_the_partitions()
        Run(Sub()
                Click(Form.mtdinfo)
                WaitFor(Function() Form.Textbox1.Text.Contains("""radio"""), "the mtd list")
                Assert.Contains("mtd0: 00010000 00020000 ""boot""", Form.Textbox1.Text)
            End Sub)
    End Sub
End Class
