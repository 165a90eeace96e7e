Imports System.IO

''' <summary>The console rules, the choices and the checks on a user's slip that the jobs rest on.</summary>
Public Class RuleTests
    <Fact>
    Sub Console_rules_report_no_phone_no_root_and_read_only_system()
        Run(Sub()
                ' With the phone folder gone, two "OK" boxes are answered and the console must
                ' start with the not-found error.
                Directory.Delete(PhoneFolder, True)
                Click(Form.BtnSysRW, "OK", "OK")
                WaitAnswered()
                Assert.StartsWith("Error:Phone not found!", Form.Textbox1.Text)

                NewPhone()
                ' Even with su deleted, the remount has to succeed without a permission error,
                ' after one "OK" box.
                File.Delete(Phone("/system/xbin/su"))
                Form.Textbox1.Text = ""
                Click(Form.BtnSysRW, "OK")
                WaitAnswered()
                WaitFor(Function() Form.Textbox1.Text.Contains("remount succeeded"), "the remount")
                Assert.DoesNotContain("permission denied", Form.Textbox1.Text)

                NewPhone()
                ' This fresh phone was never remounted, so the boot animation push is refused with
                ' one box and nothing lands in /system/media.
                ChooseAnimation()
                Click(Form.Flash3, "OK")
                WaitAnswered()
                Assert.StartsWith("File System is not mounted properly!", Form.Textbox1.Text)
                Assert.False(File.Exists(Phone("/system/media/bootanimation.zip")))
            End Sub)
    End Sub

    <Fact>
    Sub Reboot_menu_reaches_each_mode()
        Run(Sub()
                ' Pairs each mode with combo index 0 to 3. Index 3 also ends in normal, and the
                ' last wait shows it goes through fastboot reboot.
                For Each m In {"normal", "recovery", "bootloader", "normal"}.Select(Function(mode, i) New With {mode, i})
                    ' Clearing /.mode first means the wait sees this reboot's write, not the
                    ' previous mode.
                    File.WriteAllText(Phone("/.mode"), "")
                    Form.RebootCombo.SelectedIndex = m.i
                    Click(Form.reboot)
                    WaitFor(Function() File.ReadAllText(Phone("/.mode")).Trim() = m.mode, m.mode)
                Next
                WaitFor(Function() Form.Textbox1.Text.Contains(">fastboot reboot"), "the fastboot reboot")
            End Sub)
    End Sub

    <Fact>
    Sub Apk_new_install_refuses_an_installed_app_and_reinstall_replaces_it()
        Run(Sub()
                Dim apk = Path.Combine(Folder, "com.example.notes.apk")
                ' The name matches the app already on a new phone, so index 0 fails as already
                ' existing and index 1 replaces it with this content.
                File.WriteAllText(apk, "new build")
                Form.OpenFileDialog4.FileName = apk
                Click(Form.Choose4, "Open")
                Form.ApkCombo.SelectedIndex = 0
                Click(Form.InstallAPK)
                WaitFor(Function() Form.Textbox1.Text.Contains("Failure [INSTALL_FAILED_ALREADY_EXISTS]"), "the refusal")
                Form.ApkCombo.SelectedIndex = 1
                Click(Form.InstallAPK)
                WaitFor(Function() Form.Textbox1.Text.Contains("Success"), "the reinstall")
                Assert.Equal("new build", File.ReadAllText(Phone("/data/app/com.example.notes.apk")))
            End Sub)
    End Sub

    <Fact>
    Sub Boot_animation_alternate_method_copies_from_sdcard_as_root()
        Run(Sub()
                Click(Form.BtnSysRW)
                ChooseAnimation()
                Form.alterBootcheck.Checked = True
                Click(Form.Flash3)
                WaitFor(Function() File.Exists(Phone("/system/media/bootanimation.zip")), "the copy")
                Assert.True(File.Exists(Phone("/sdcard/bootanimation.zip")))
                ' Reset because Form1 is shared by every test and would otherwise keep the
                ' alternate method on.
                Form.alterBootcheck.Checked = False
            End Sub)
    End Sub

    <Fact>
    Sub Dd_dump_with_cat_copies_the_partition()
        Run(Sub()
                ' Index 1 makes DDDump_Click copy with cat instead of dd.
                DdDump("boot", "bootcat", 1)
            End Sub)
    End Sub

    <Fact>
    Sub Splash_convert_with_ffmpeg_writes_rgb565_at_the_chosen_size()
        Run(Sub()
                ConvertSplash(1, 1)
                ' 320 * 240 * 2 = 153,600 bytes, and the temporary Custom.bmp must not be left
                ' behind.
                Assert.Equal(320 * 240 * 2, New FileInfo("tools/Custom_splash.img").Length)
                Assert.False(File.Exists("tools/Custom.bmp"))
            End Sub)
    End Sub

    <Fact>
    Sub Splash_flash_by_fastboot_writes_the_splash_partition()
        Run(Sub()
                Dim splash = Image("tools/Custom_splash.img")
                Form.CheckBox1.Checked = True
                Click(Form.FlashSplash, "OK", "OK")
                WaitAnswered()
                Assert.Equal("Done!", Form.TextBox2.Text)
                Assert.Equal(File.ReadAllBytes(splash), File.ReadAllBytes(Phone("/dev/block/splash")))
                ' Turned off again so later splash flashes go by ADB.
                Form.CheckBox1.Checked = False
            End Sub)
    End Sub

    <Fact>
    Sub Build_prop_imports_from_a_local_file()
        Run(Sub()
                ' The space in the file name checks that the path reaches the copy as one
                ' argument.
                Dim local = Path.Combine(Folder, "my build.prop")
                File.WriteAllText(local, "ro.local=1")
                Form.BuildImportBox.SelectedIndex = 1
                Form.OpenFileDialog6.FileName = local
                Click(Form.OpenBuildProp, "Open")
                WaitFor(Function() Form.OpenBuildProp.Text = "Import", "the import")
                Assert.Equal("ro.local=1", File.ReadAllText("tools/build.prop"))
            End Sub)
    End Sub

    <Fact>
    Sub Adb_backup_with_apk_and_system_holds_both()
        Run(Sub()
                Dim ab = Path.Combine(Folder, "full" & DateTime.Now.Ticks & ".ab")
                Assert.Contains("data/app/com.example.notes.apk", Backup(ab, 1, True, "system/app/Superuser.apk"))
            End Sub)
    End Sub

    <Fact>
    Sub Slips_are_caught_before_anything_is_sent()
        Run(Sub()
                ' DDDump_Click shows its warning before checking the fields, so two "OK" boxes
                ' come: the warning, then "Error:No path specified."
                Form.ddpathbox.Text = ""
                Form.outfilebox.Text = "x"
                Click(Form.DDDump, "OK", "OK")
                WaitAnswered()

                ' Index -1 leaves no resolution chosen; one box is answered and no image may be
                ' written.
                ConvertSplash(-1, 0, "OK")
                WaitAnswered()
                Assert.False(File.Exists("tools/Custom_splash.img"))

                ' With ffmpeg.exe moved out of tools, the Dir$ check in screenshot_Click fails and
                ' the box captioned "ffmpeg.exe needed" appears. Finally puts the file back for
                ' later tests.
                File.Move("tools/ffmpeg.exe", "ffmpeg.exe")
                Try
                    Click(Form.screenshot, "OK")
                    WaitAnswered()
                Finally
                    File.Move("ffmpeg.exe", "tools/ffmpeg.exe")
                End Try
                Assert.Equal("ffmpeg.exe needed", Answered.Last())

                ' "No" declines the unroot and the next box gets "OK". Idle then gives the form a
                ' second in which nothing may reach the console.
                Click(Form.Unrooter, "No", "OK")
                WaitAnswered()
                Idle(1)
                Assert.Equal("", Form.Textbox1.Text)
                Assert.True(File.Exists(Phone("/system/xbin/su")))
            End Sub)
    End Sub
End Class
