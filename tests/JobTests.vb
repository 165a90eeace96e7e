Imports System.IO

''' <summary>One test a job of Form1, each through its buttons, console and stand-in phone.</summary>
Public Class JobTests
    <Fact>
    Sub Fastboot_flasher_erases_then_flashes_the_chosen_partition()
        ' Run queues this body onto the one forms thread after NewPhone builds a fresh phone
        ' folder. Form1 is a single default instance, so the checkboxes and combos set here stay
        ' set for later tests.
        Run(Sub()
                Dim img = Image("part.img")
                Form.Bootimg.Checked = True
                Form.erasefb.Checked = True
                Form.OpenFileDialog1.FileName = img
                ' Click queues "Open" so the timer answers the file dialog. Label1 then shows the
                ' chosen path wrapped in double quotes.
                Click(Form.Choose, "Open")
                Assert.Equal("""" & img & """", Form.Label1.Text)
                ' Each radio lines up with the partition at the same position in the second loop,
                ' so Dataimg is checked against userdata.
                For Each radio In {Form.Bootimg, Form.Recoveryimg, Form.Systemimg, Form.Dataimg, Form.Splashimg}
                    radio.Checked = True
                    Click(Form.Flash)
                    Assert.Equal("Flashing...", Form.Flash.Text)
                    ' The caption reads "Flashing..." right after the click and goes back to
                    ' "Flash" when the job ends. WaitFor pumps messages every 20 ms and gives up
                    ' after 20 seconds.
                    WaitFor(Function() Form.Flash.Text = "Flash", "the flash")
                    Assert.Contains("erasing '", Form.Textbox1.Text)
                Next
                ' All five partitions get the same 3000-byte image, so each must match it byte for
                ' byte.
                For Each part In {"boot", "recovery", "system", "userdata", "splash"}
                    Assert.Equal(File.ReadAllBytes(img), File.ReadAllBytes(Phone("/dev/block/" & part)))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Remount_system_makes_system_writable()
        Run(Sub()
                ' No boxes are named here, so any modal box that opens is recorded as unexpected
                ' and fails the test when Run ends.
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
                ' The sizes are hexadecimal: 00010000 is 65,536 bytes, the same length DdDump
                ' waits for on a dumped partition.
                Assert.Contains("mtd0: 00010000 00020000 ""boot""", Form.Textbox1.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Answers the one "OK" box and waits until it has been taken. The flash_image, ADB flasher and
    ''' splash-by-ADB tests all need it.
    ''' </summary>
    Private Shared Sub InstallFlashImage()
        Click(Form.InstallFlashimg, "OK")
        WaitAnswered()
    End Sub

    <Fact>
    Sub Install_flash_image_puts_it_on_the_phone()
        Run(Sub()
                InstallFlashImage()
                Assert.Equal("Done!", Form.Textbox1.Lines(0))
                ' stat -c %a prints the octal permission bits, so "755" shows the binary was made
                ' executable.
                Assert.Equal("755", Sh("stat -c %a ""$0""", Phone("/system/bin/flash_image")).Trim())
            End Sub)
    End Sub

    <Fact>
    Sub Adb_flasher_flashes_boot_recovery_and_splash_through_flash_image()
        Run(Sub()
                InstallFlashImage()
                Dim img = Image("live.img")
                Form.bootadb.Checked = True
                Form.OpenFileDialog2.FileName = img
                Click(Form.Choose2, "Open")
                ' Each tuple holds the radio, the partition it writes and the boxes to answer.
                ' Splash gets an empty array, so no box is expected for it.
                For Each target In {(Form.bootadb, "boot", {"OK"}), (Form.Recoveryadb, "recovery", {"OK"}), (Form.Splashadb, "splash", New String() {})}
                    target.Item1.Checked = True
                    Click(Form.Flash2, target.Item3)
                    ' ReadAllBytes would throw out of WaitFor if the partition file were missing,
                    ' so this wait relies on the fresh phone already having it.
                    WaitFor(Function() File.ReadAllBytes(Phone("/dev/block/" & target.Item2)).SequenceEqual(File.ReadAllBytes(img)), target.Item2)
                    ' The box for this partition must be taken before the caption check and the
                    ' next radio.
                    WaitAnswered()
                    WaitFor(Function() Form.Flash2.Text = "Flash", "the caption")
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Boot_animation_is_pushed_into_system_media()
        Run(Sub()
                ' The remount comes first because, as RuleTests shows, a push without it is
                ' refused and leaves /system/media untouched.
                Click(Form.BtnSysRW)
                Dim zip = ChooseAnimation()
                Click(Form.Flash3)
                WaitFor(Function() Form.Flash3.Text = "Flash", "the push")
                Assert.Equal(File.ReadAllBytes(zip), File.ReadAllBytes(Phone("/system/media/bootanimation.zip")))
            End Sub)
    End Sub

    <Fact>
    Sub Reboot_puts_the_phone_in_the_chosen_mode()
        Run(Sub()
                Form.RebootCombo.SelectedIndex = 1
                Click(Form.reboot)
                ' /.mode is read only after it exists. It is trimmed in case a newline follows the
                ' mode word.
                WaitFor(Function() File.Exists(Phone("/.mode")), "the reboot")
                Assert.Equal("recovery", File.ReadAllText(Phone("/.mode")).Trim())
            End Sub)
    End Sub

    <Fact>
    Sub Adb_shell_runs_the_typed_command()
        Run(Sub()
                Click(Form.adbshellstart)
                Assert.False(Form.Textbox1.ReadOnly)
                Form.Textbox1.AppendText("ls /system")
                ' OnKeyDown is protected, so Enter is sent through reflection to submit the typed
                ' line as a key press would.
                Form.Textbox1.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.Textbox1, {New KeyEventArgs(Keys.Enter)})
                WaitFor(Function() Form.Textbox1.Text.Contains("build.prop"), "the listing")
                ' A second click ends the shell and makes Textbox1 read-only again. The mtdinfo
                ' run that follows shows the console still takes commands.
                Click(Form.adbshellstart)
                Assert.True(Form.Textbox1.ReadOnly)
                Form.Textbox1.Text = ""
                Click(Form.mtdinfo)
                WaitFor(Function() Form.Textbox1.Text.Contains("""radio"""), "the console back from the shell")
            End Sub)
    End Sub

    <Fact>
    Sub Screenshot_shows_the_phone_screen_each_time()
        Run(Sub()
                ' Two rounds check that a screenshot still works after the first window has been
                ' closed.
                For i = 1 To 2
                    Click(Form.screenshot)
                    WaitFor(Function() Application.OpenForms.OfType(Of Android_AIO_Flasher.screenForm).Any(), "the screenshot window")
                    Dim shot = Application.OpenForms.OfType(Of Android_AIO_Flasher.screenForm).First()
                    ' 480x800 is the size the ffmpeg command in screenshot_Click decodes the
                    ' framebuffer at.
                    Assert.Equal(New Drawing.Size(480, 800), shot.PictureBox1.Image.Size)
                    Assert.False(Application.OpenForms.OfType(Of Android_AIO_Flasher.loadingscreen).Any(Function(f) f.Visible))
                    shot.Close()
                    ' The old window must be gone before the next round, or First() could pick it
                    ' up.
                    WaitFor(Function() Not Application.OpenForms.OfType(Of Android_AIO_Flasher.screenForm).Any(), "the window closed")
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Apk_install_puts_the_app_in_data_app()
        Run(Sub()
                Dim apk = Image("game.apk")
                Form.OpenFileDialog4.FileName = apk
                Click(Form.Choose4, "Open")
                Form.ApkCombo.SelectedIndex = 0
                Click(Form.InstallAPK)
                WaitFor(Function() Form.Textbox1.Text.Contains("Success"), "the install")
                Assert.Equal("Install", Form.InstallAPK.Text)
                Assert.True(File.Exists(Phone("/data/app/game.apk")))
            End Sub)
    End Sub

    <Fact>
    Sub Unroot_removes_superuser_and_su()
        Run(Sub()
                Click(Form.Unrooter, "Yes")
                WaitFor(Function() Not File.Exists(Phone("/system/xbin/su")), "su removed")
                Assert.False(File.Exists(Phone("/system/app/Superuser.apk")))
            End Sub)
    End Sub

    <Fact>
    Sub Splash_convert_writes_custom_splash_img()
        Run(Sub()
                ConvertSplash(0, 0)
                Assert.Contains("All Done!", Form.TextBox2.Text)
                ' Two bytes per pixel: 240 * 320 * 2 = 153,600 bytes.
                Assert.Equal(240 * 320 * 2, New FileInfo("tools/Custom_splash.img").Length)
            End Sub)
    End Sub

    <Fact>
    Sub Splash_flash_by_adb_writes_the_splash_partition()
        Run(Sub()
                InstallFlashImage()
                ' Image overwrites tools/Custom_splash.img in the working folder with 3000 known
                ' bytes, which must reach the splash partition unchanged.
                Dim splash = Image("tools/Custom_splash.img")
                ' With CheckBox1 off the flash goes by ADB, which is why flash_image is installed
                ' first.
                Form.CheckBox1.Checked = False
                Click(Form.FlashSplash, "OK", "OK")
                WaitAnswered()
                Assert.Equal("Flash the Spla$h", Form.FlashSplash.Text)
                Assert.Equal(File.ReadAllBytes(splash), File.ReadAllBytes(Phone("/dev/block/splash")))
            End Sub)
    End Sub

    <Fact>
    Sub Build_prop_is_imported_edited_saved_and_flashed()
        Run(Sub()
                ' Deleting the file first makes sure this import, and not an earlier test,
                ' produced the build.prop that gets loaded.
                File.Delete("tools/build.prop")
                Form.BuildImportBox.SelectedIndex = 0
                Click(Form.OpenBuildProp)
                WaitFor(Function() Form.OpenBuildProp.Text = "Import", "the import")
                Click(Form.Button1)
                Assert.Contains("ro.product.model=Stand-in", Form.RichTextBox1.Text)
                Form.RichTextBox1.Text = Form.RichTextBox1.Text.Replace("Stand-in", "Edited")
                Click(Form.SaveBuildProp)
                Click(Form.FlashBuildProp, "OK")
                WaitAnswered()
                Assert.Contains("ro.product.model=Edited", File.ReadAllText(Phone("/system/build.prop")))
                Click(Form.RebootBtn)
                WaitFor(Function() File.Exists(Phone("/.mode")), "the reboot")
            End Sub)
    End Sub

    <Fact>
    Sub Rom_dumper_is_installed_then_dumps_to_sdcard()
        Run(Sub()
                Click(Form.Button2)
                WaitFor(Function() Form.TextBox3.Text.Contains("Installed."), "the install")
                ' Button3_Click shows its "Process is long" box first; two "OK" answers are
                ' queued.
                Click(Form.Button3, "OK", "OK")
                WaitAnswered()
                ' Button3_Click sets the caption to "Dumping...", so seeing "Dump!" again shows
                ' the dump has ended.
                Assert.Equal("Dump!", Form.Button3.Text)
                Assert.Equal(File.ReadAllBytes(Phone("/dev/block/system")), File.ReadAllBytes(Phone("/sdcard/romdump/system.img")))
                Assert.True(File.Exists(Phone("/sdcard/romdump/md5sums.txt")))
            End Sub)
    End Sub

    <Fact>
    Sub Dd_dump_copies_the_partition_to_sdcard()
        Run(Sub()
                ' Index 0 makes DDDump_Click use dd. DdDump waits for a 65,536-byte
                ' /sdcard/rec.img equal to recovery and checks the command appears only once.
                DdDump("recovery", "rec", 0)
            End Sub)
    End Sub

    <Fact>
    Sub Nandroid_backup_needs_yaffs2img_then_backs_up_and_its_box_does_not_come_back()
        Run(Sub()
                ' Before mkyaffs2image is installed, the first click must end with this error in
                ' TextBox4 and no box.
                Click(Form.Nandroid)
                WaitFor(Function() Form.TextBox4.Text.Contains("mkyaffs2image not found"), "the error")
                Click(Form.Yaffs2img)
                WaitFor(Function() File.Exists(Phone("/system/bin/mkyaffs2image")), "the install")
                Click(Form.Nandroid, "OK")
                WaitAnswered()
                ' Single fails unless exactly one backup folder was made.
                Dim backup = Directory.GetDirectories(Phone("/sdcard/clockworkmod/backup")).Single()
                Assert.Equal({"boot.img", "data.img", "nandroid.md5", "recovery.img", "system.img"}, Directory.GetFiles(backup).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
                Assert.Contains("notes.xml", Sh("tar -tf ""$0""", Path.Combine(backup, "data.img")))
                ' The next job's console lines must not bring the completion box back.
                Click(Form.Button2)
                WaitFor(Function() Form.TextBox3.Text.Contains("Installed."), "the RomDump install")
            End Sub)
    End Sub

    <Fact>
    Sub Adb_backup_then_restore_brings_the_app_data_back()
        Run(Sub()
                ' Ticks keep each run's archive name apart inside the shared working folder.
                Dim ab = Path.Combine(Folder, "data" & DateTime.Now.Ticks & ".ab")
                ' Index 0 with system off must give a listing with no app/ entry. Backup returns
                ' only once the listing ends in notes.xml.
                Assert.DoesNotContain("app/", Backup(ab, 0, False, "notes.xml"))
                Dim notes = Phone("/data/data/com.example.notes/shared_prefs/notes.xml")
                File.Delete(notes)
                Form.OpenFileDialog7.FileName = ab
                Click(Form.BrowseAdbBackup, "Open")
                Click(Form.AdbRestore)
                WaitFor(Function() File.Exists(notes), "the restore")
            End Sub)
    End Sub
End Class
