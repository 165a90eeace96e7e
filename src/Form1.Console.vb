' Drives one hidden cmd console that runs in the tools folder. Button handlers write adb,
' fastboot, nbimg and ffmpeg command lines to its standard input through SW, and each line the
' console prints is appended to Textbox1. Textbox1's TextChanged handler then scans the
' accumulated text for known phrases to restore button captions, move progress bars and write
' status logs, often clearing or replacing the text once a phrase matches. Pickers and radio
' buttons fill shared form fields (file1, file2, file3, filetype, filetype2, apkfile, bmpfile,
' abfile, erasecmd) that the flash and install handlers later read, so a choose step has to run
' before its action step. Form1_Load must start the console before any handler writes to SW.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every append from Console_DataReceived and again on each assignment to Textbox1.Text
    ''' made here, so a branch that replaces the buffer re-enters this handler with the new text.
    ''' The checks are independent Ifs run in order, so once a branch rewrites the buffer, every
    ''' later check in the same pass tests the rewritten text, not the console output.
    ''' </summary>
    Private Sub Textbox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbox1.TextChanged

        ' Resets the dump and splash progress UI and closes loadingscreen. The splash button is
        ' restored only if a splash flash was under way, which FlashSplash_Click marks by setting
        ' its caption to "Flashing...".
        If Textbox1.Text.Contains("device not found") Then
            Textbox1.Text = ("Error:Phone not found!" & vbNewLine)
            TextBox4.Text = ""
            TextBox2.Text = ""
            TextBox4.Text = ""
            ProgressBarDump.Value = (0)
            ProgressBarDump.Visible = (False)
            ProgressBarsplash.Visible = (False)
            loadingscreen.Close()
            MessageBox.Show("Error: Device not found!")
            ' FlashSplash's caption doubles as the "splash flash in progress" flag; this branch
            ' and the success branches below put the idle caption back.
            If FlashSplash.Text = ("Flashing...") Then
                TextBox2.Text = "Error:Device not found!"
                ProgressBarsplash.Visible = (False)
                FlashSplash.Text = ("Flash the Spla$h")
            End If
        End If

        If Textbox1.Text.Contains("permission denied") Then
            Textbox1.Text = ""
            MessageBox.Show("Probably,you are not Rooted! or superuser permissions are not given to adb!")
        End If

        If Textbox1.Text.Contains("wrote recovery partition") Then
            Textbox1.Text = ("Successfully wrote recovery Image" & vbNewLine)
            MessageBox.Show("Successfully wrote recovery Image")
        End If

        If Textbox1.Text.Contains("wrote boot partition") Then
            Textbox1.Text = ("Successfully wrote boot Image" & vbNewLine)
            MessageBox.Show("Successfully wrote boot Image")
        End If

        If Textbox1.Text.Contains("Read-only file system") Then
            Textbox1.Text = ("File System is not mounted properly!" & vbNewLine)
            MessageBox.Show("Probably you are not Rooted or file System is not mounted properly!Try 'Remount System'")
        End If

        ' Clearing the buffer drops the console error, so the next pass no longer matches it and
        ' the message is not shown again.
        If Textbox1.Text.Contains("error writing recovery,failed with error: -1") Then
            Textbox1.Text = ("") 'Disabling the warning.
            MessageBox.Show("Error writing Recovery.No need to panic,Just reflash it.")
        End If

        ' The chmod line is the last command InstallFlashimg_Click sends before its exits, so its
        ' echo means the flash_image install script got that far.
        If Textbox1.Text.Contains("chmod 755 /system/bin/flash_image") Then
            Textbox1.Text = ("Done!" & vbNewLine)
            MessageBox.Show("Done")
        End If

        ' Each of these four pairs restores the caption of the button whose handler set
        ' "Installing..." or "Flashing...". The buffer is not cleared here, so while both phrases
        ' remain in Textbox1 the caption is set again on every later append.
        If Textbox1.Text.Contains("pkg:") AndAlso Textbox1.Text.Contains("bytes") Then
            InstallAPK.Text = ("Install")
        End If

        ' "writing" plus "total time" matches fastboot's report for the command Flash_Click sends.
        If Textbox1.Text.Contains("writing") AndAlso Textbox1.Text.Contains("total time") Then
            Flash.Text = ("Flash")
        End If

        ' Matches the flash_image line and the closing exit that Flash2_Click's script echoes.
        If Textbox1.Text.Contains("flash_image") AndAlso Textbox1.Text.Contains("exit") Then
            Flash2.Text = "Flash"
        End If

        If Textbox1.Text.Contains("bootanimation") AndAlso Textbox1.Text.Contains("bytes") Then
            Flash3.Text = "Flash"
        End If

        'SPLASH BLOCK
        If Textbox1.Text.Contains("[] Done!") Then
            Textbox1.Text = ("Done!" & vbNewLine)
            ConvertBMP.Text = "Convert"
            TextBox2.Text = TextBox2.Text & vbNewLine & "All Done!" & vbNewLine & ("Output saved in tools directory 'Custom_splash.img'") & vbNewLine & ("You can flash it now.")
        End If

        ' In this block, "fb0" in the buffer finishes a screenshot import and shows screenForm,
        ' while "splash.img" finishes the ffmpeg splash conversion started in ConvertBMP_Click.
        If Textbox1.Text.Contains("muxing") Then
            ' The del is sent to the console, which runs in tools, so it removes the leftover
            ' tools\fb0 that Dir found.
            If Dir("tools\fb0") <> "" Then
                SW.WriteLine("del fb0")
            End If

            If Textbox1.Text.Contains("fb0") Then
                Textbox1.Text = ("Done!" & vbNewLine)
                loadingscreen.Close()
                screenForm.Show()
            End If

            If Textbox1.Text.Contains("splash.img") Then
                TextBox2.Text = TextBox2.Text & vbNewLine & "All Done!" & vbNewLine & ("Output saved in tools directory 'Custom_splash.img'") & vbNewLine & ("You can flash it now.")
                Textbox1.Text = ""
                ConvertBMP.Text = "Convert"
            End If
        End If


        ' Active only while TextBox2 holds the status FlashSplash_Click set for the adb route;
        ' later appends to TextBox2 keep that phrase, so the block stays active across all steps.
        ' As the script's echoed lines arrive, the bar moves 20 → 40 → 70 → 100.
        If TextBox2.Text.Contains("Pushing Custom_splash to sdcard...") Then

            If Textbox1.Text.Contains("device not found") Then
                Textbox1.Text = ""
                ProgressBarsplash.Visible = (False)
                FlashSplash.Text = ("Flash the Spla$h")
            End If

            If Textbox1.Text.Contains("adb shell") Then
                TextBox2.Text &= vbNewLine & ("Starting adb shell...") & vbNewLine
                Textbox1.Text = ""
                ProgressBarsplash.Value = (40)
            End If

            If Textbox1.Text.Contains("flashing splash from /sdcard/temp/splash.img") Then
                Textbox1.Text = ""
                TextBox2.Text &= ("Flashing Splash image...") & vbNewLine
                ProgressBarsplash.Value = (70)
            End If

            ' "successfully" alone moves the bar to 100; the run is finished and reset only once
            ' the closing "exit" is also in the buffer.
            If Textbox1.Text.Contains("successfully") Then
                ProgressBarsplash.Value = (100)
                If Textbox1.Text.Contains("exit") Then
                    Textbox1.Text = ""
                    TextBox2.Text &= ("Done! flashed successfully.") & vbNewLine
                    FlashSplash.Text = ("Flash the Spla$h")
                    MessageBox.Show("Flashed successfully!")
                    ProgressBarsplash.Value = (0)
                    ProgressBarsplash.Visible = (False)
                End If
            End If
        End If

        ' Fastboot route of FlashSplash_Click: the echoed command marks the start, and completion
        ' needs both the file name and fastboot's OKAY in the buffer.
        If Textbox1.Text.Contains("fastboot flash splash Custom_splash.img") Then
            TextBox2.Text = "Flashing..."
        End If

        If Textbox1.Text.Contains("Custom_splash.img") AndAlso Textbox1.Text.Contains("OKAY") Then
            Textbox1.Text = ""
            MessageBox.Show("Flashed Successfully!")
            Textbox1.Text = ""
            TextBox2.Text = ("Done!")
            FlashSplash.Text = ("Flash the Spla$h")
        End If

        ' Covers both import routes in OpenBuildProp_Click: the local copy echoes the quoted
        ' source followed by " build.prop" and prints "copied.", while adb pull echoes its path
        ' and prints "bytes in".
        If (Textbox1.Text.Contains(""" build.prop") Or Textbox1.Text.Contains("pull /system/build.prop")) AndAlso (Textbox1.Text.Contains("copied.") Or Textbox1.Text.Contains("bytes in")) Then
            Textbox1.Text = ("")
            BuildLog.Text &= ("Build.prop Imported.") & vbNewLine
            OpenBuildProp.Text = ("Import")
        End If

        ' The caption comes back as soon as the chmod command is echoed; the success message also
        ' needs "bytes in" from the earlier push still being in the buffer.
        If Textbox1.Text.Contains("chmod 777 /system/build.prop") Then
            FlashBuildProp.Text = ("Flash to Device")
            If Textbox1.Text.Contains("bytes in") Then
                Textbox1.Text = ("")
                BuildLog.Text &= ("Flashed Successfully!") & vbNewLine & ("Reboot to see changes.")
                MessageBox.Show("Flashed successfully.You need to reboot for changes to take effect.")
            End If
        End If

        ' The ROM dumper's banner and stage lines drive the bar 30 → 60 → 90 → 100. Each stage
        ' clears the buffer so it fires once, and the TextBox3 lines sum up several dumper steps
        ' in one entry.
        If Textbox1.Text.Contains("Android ROM dumper") Then
            Textbox1.Text = ""
            TextBox3.Text &= ("Creating required files...") & vbNewLine
            ProgressBarDump.Value = (30)
        End If

        If Textbox1.Text.Contains("Dumping recovery partition... done.") Then
            Textbox1.Text = ""
            ProgressBarDump.Value = (60)
            TextBox3.Text &= ("Dumping kernel config... done." & vbNewLine & "Dumping boot... done." & vbNewLine & "Dumping recovery... done." & vbNewLine & "Dumping system...")
        End If

        If Textbox1.Text.Contains("Dumping system partition... done.") Then
            Textbox1.Text = ""
            ProgressBarDump.Value = (90)
            TextBox3.Text &= ("done" & vbNewLine & "Creating Checksums...") & vbNewLine
        End If


        ' MessageBox.Show blocks, so the bar stays at 100 until the box is dismissed and is then
        ' reset to 0 and hidden.
        If Textbox1.Text.Contains("Creating Checksums... done.") Then
            Textbox1.Text = ""
            Button3.Text = ("Dump!")
            TextBox3.Text &= ("All Done.")
            ProgressBarDump.Value = (100)
            MessageBox.Show("Successfully Dumped!")
            ProgressBarDump.Value = (0)
            ProgressBarDump.Visible = (False)

        End If

        ' Confirms the romdump push sent by Button2_Click.
        If Textbox1.Text.Contains("romdump") AndAlso Textbox1.Text.Contains("bytes in") Then
            Textbox1.Text = ""
            TextBox3.Text &= ("Installed.")
        End If

        'Nandroid Backup
        If Textbox1.Text.Contains("##########################################") Then
            Textbox1.Text = ""
            ProgressBarDump.Value = (20)
            sync4 = ("ON")
        End If

        ' sync4 goes "OFF" before the mirror block below, so the completion text is not copied
        ' into TextBox4.
        If Textbox1.Text.Contains("Online Nandroid Backup Completed") AndAlso Textbox1.Text.Contains("seconds!") Then
            ProgressBarDump.Value = (100)
            sync4 = ("OFF")
            Textbox1.Text = ""
            MessageBox.Show("Nanroid Backup Complete! Saved in sdcard.")
            ProgressBarDump.Value = (0)
            ProgressBarDump.Visible = (False)
        End If

        ' TextBox4 is overwritten with the whole uncleared buffer, so every earlier phase is still
        ' present and the last matching check wins. For example, a buffer holding both "Backing up
        ' /system" and "sd-ext" ends at 85, not 40.
        If sync4 = ("ON") Then
            TextBox4.Text = Textbox1.Text
            If TextBox4.Text.Contains("Backing up /recovery") Then
                ProgressBarDump.Value = (30)
            End If

            If TextBox4.Text.Contains("Backing up /system") Then
                ProgressBarDump.Value = (40)
            End If

            ' The /data phase only makes the bar visible and leaves its value as it was.
            If TextBox4.Text.Contains("Backing up /data") Then
                ProgressBarDump.Visible = (True)
            End If

            If TextBox4.Text.Contains(".android_secure") Then
                ProgressBarDump.Value = (75)
            End If

            If TextBox4.Text.Contains("sd-ext") Then
                ProgressBarDump.Value = (85)
            End If

            If TextBox4.Text.Contains("Generating md5sum") Then
                ProgressBarDump.Value = (95)
            End If

            If TextBox4.Text.Contains("Verifying md5sum") Then
                ProgressBarDump.Value = (99)
            End If
        End If

        ' Any dumplogging value other than the exact string "True" turns the logging block below
        ' off.
        If Textbox1.Text.Contains("Could not aquire root permissions") Then
            MessageBox.Show("Error:Could not aquire Root Permissions!")
            Textbox1.Text = ""
            dumplogging = ("Fals")
            ProgressBarDump.Value = (0)
        End If

        ' Only the exact string "True" enables this block; the values written in this file ("Fals"
        ' and "false") both disable it.
        If dumplogging = "True" Then

            ' Keeps TextBox4 scrolled to its end as text is added.
            TextBox4.Select(TextBox4.Text.Length, 0)
            TextBox4.ScrollToCaret()
            If Textbox1.Text.Contains("adb remount") Then
                TextBox4.Text &= ("Remounting system...")
                Textbox1.Text = ""
            End If

            If Textbox1.Text.Contains("adb push nandroid") Then
                TextBox4.Text &= ("Installing...")
                Textbox1.Text = ""
            End If

        End If

        ' The Yaffs2Img install is done when TextBox4 still shows the install banner and adb push
        ' has reported "bytes in".
        If TextBox4.Text.Contains("Installing Yaffs2Img Binary... Please wait.....") AndAlso Textbox1.Text.Contains("bytes in") Then
            TextBox4.Text &= ("Installed.Now you can perform Nandroid Backup.")
            Textbox1.Text = ""
            dumplogging = "false"
        End If

        If Textbox1.Text.Contains("fb0: No such file or directory") Then
            MessageBox.Show("Error importing Screenshot!")
            Textbox1.Text = ("Error importing Screenshot!")
        End If
    End Sub

    Private Sub Choose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choose2.Click

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' Chr(34) wraps the path in quotes so a path with spaces stays one argument on the cmd
            ' line; file2 keeps these quotes when Flash2_Click uses it.
            file2 = Chr(34) & OpenFileDialog2.FileName & Chr(34)
            Labeladb.Text = file2
            Flash2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' These handlers do not test Checked, so whichever CheckedChanged is raised last decides
    ''' filetype2.
    ''' </summary>
    Private Sub bootadb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bootadb.CheckedChanged
        filetype2 = ("boot")
        Choose2.Enabled = True
    End Sub

    Private Sub Recoveryadb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recoveryadb.CheckedChanged
        filetype2 = ("recovery")
        Choose2.Enabled = True
    End Sub

    Private Sub Splashadb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Splashadb.CheckedChanged
        filetype2 = ("splash")
        Choose2.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends a push-then-flash script through the same console stdin. Once "adb shell" and "su"
    ''' run, the later lines go to the device's root shell, and the two exits leave su and then the
    ''' shell. tempfile starts with a space so it splits from the argument before it; with filetype2
    ''' "boot", this sends adb push "C:\x.img" /sdcard/temp/boot.img and then flash_image boot
    ''' /sdcard/temp/boot.img.
    ''' </summary>
    Private Sub Flash2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flash2.Click
        Flash2.Text = "Flashing..."
        Textbox1.Text = ""
        Dim tempfile As String

        tempfile = " /sdcard/temp/" & filetype2 & ".img"
        ' WriteLine already ends the line, so the added vbNewLine also sends an empty line, which
        ' the shell reads as an empty command.
        SW.WriteLine("adb push " & file2 & tempfile & vbNewLine)
        SW.WriteLine("adb shell" & vbNewLine)
        SW.WriteLine("su" & vbNewLine)
        ' Typed into an interactive shell, a line starting with '#' is read as a comment.
        SW.WriteLine("#!/system/bin/sh" & vbNewLine)
        SW.WriteLine("flash_image " & filetype2 & tempfile & vbNewLine)
        SW.WriteLine("exit" & vbNewLine)
        SW.WriteLine("exit" & vbNewLine)
    End Sub

    Private Sub Bootimg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bootimg.CheckedChanged
        ' filetype is passed unchanged as the fastboot partition name, so "userdata" below is the
        ' partition the data option targets.
        filetype = ("boot")
        Choose.Enabled = True
    End Sub

    Private Sub Recoveryimg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recoveryimg.CheckedChanged
        filetype = ("recovery")
        Choose.Enabled = True
    End Sub

    Private Sub Systemimg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Systemimg.CheckedChanged
        filetype = ("system")
        Choose.Enabled = True
    End Sub

    Private Sub Dataimg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dataimg.CheckedChanged
        filetype = ("userdata")
        Choose.Enabled = True
    End Sub

    Private Sub Splashimg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Splashimg.CheckedChanged
        filetype = ("splash")
        Choose.Enabled = True
    End Sub

    Private Sub Choose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choose.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            file1 = Chr(34) & OpenFileDialog1.FileName & Chr(34)
            Label1.Text = file1
            Flash.Enabled = True
        End If
    End Sub

    Private Sub erasefb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles erasefb.CheckedChanged
        If erasefb.Checked Then
            ' The trailing space lets Flash_Click append the partition name directly.
            erasecmd = "fastboot erase "
        Else
            erasecmd = ""
        End If
    End Sub

    Private Sub Flash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flash.Click
        Flash.Text = "Flashing..."
        Textbox1.Text = ""
        ' filetype names the partition for both commands, so an erase wipes the one then flashed.
        If erasecmd <> "" Then
            SW.WriteLine(erasecmd & filetype & vbNewLine)
        End If
        ' With erase checked and filetype "system", the console gets "fastboot erase system"
        ' followed by fastboot flash system "C:\s.img".
        SW.WriteLine("fastboot flash " & filetype & " " & file1 & vbNewLine)
    End Sub

    Private Sub Choose3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choose3.Click
        If OpenFileDialog3.ShowDialog() = DialogResult.OK Then
            file3 = Chr(34) & OpenFileDialog3.FileName & Chr(34)
            Labelanim.Text = file3
            Flash3.Enabled = True
        End If
    End Sub

    Private Sub Flash3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flash3.Click

        Flash3.Text = "Flashing..."
        Textbox1.Text = ""
        ' With the alternate route, the zip goes to /sdcard first and is copied into /system/media
        ' under su; otherwise adb waits for the device and pushes straight to /system/media.
        ' Either way, TextChanged restores the caption once "bootanimation" and "bytes" appear.
        If alterBootcheck.Checked Then
            SW.WriteLine("adb push " & file3 & " /sdcard/bootanimation.zip" & vbNewLine)
            SW.WriteLine("adb shell su -c " & Chr(34) & "cp /sdcard/bootanimation.zip /system/media/bootanimation.zip" & Chr(34) & vbNewLine)
        Else
            SW.WriteLine("adb wait-for-device push " & file3 & " /system/media/bootanimation.zip" & vbNewLine)
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' With a URL as the file name, Process.Start opens it through the shell in the default
        ' browser.
        System.Diagnostics.Process.Start("http://profile.example/member")

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://forum.example/thread")
    End Sub

    Private Sub BtnSysRW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSysRW.Click
        ' Makes /system writable twice over: first a busybox remount run through su, then adb
        ' remount.
        SW.WriteLine("adb shell su -c " & Chr(34) & "busybox mount -o remount,rw /system" & Chr(34) & vbNewLine)
        SW.WriteLine("adb remount" & vbNewLine)
    End Sub


    Private Sub mtdinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtdinfo.Click
        ' Prints the device's MTD partition table to the console.
        SW.WriteLine("adb shell " & Chr(34) & "cat /proc/mtd" & Chr(34) & vbNewLine)
    End Sub

    Private Sub reboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reboot.Click
        ' Indices 0–3 map to normal, recovery, bootloader and fastboot reboot; any other index,
        ' including -1 for no selection, sends nothing.
        If RebootCombo.SelectedIndex = 0 Then
            SW.WriteLine("adb reboot" & vbNewLine)
        End If

        If RebootCombo.SelectedIndex = 1 Then
            SW.WriteLine("adb reboot recovery" & vbNewLine)
        End If

        If RebootCombo.SelectedIndex = 2 Then
            SW.WriteLine("adb reboot bootloader" & vbNewLine)
        End If

        If RebootCombo.SelectedIndex = 3 Then
            SW.WriteLine("fastboot reboot" & vbNewLine)
        End If
    End Sub

    Private Sub adbshellstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adbshellstart.Click
        ' The button caption is the shell-mode state. In shell mode Textbox1 is editable and
        ' Textbox1_KeyDown forwards typed lines, and "exit" returns the console from the device
        ' shell to cmd.
        If adbshellstart.Text = ("Stop Shell") Then
            Textbox1.ReadOnly = True
            SW.WriteLine("exit" & vbNewLine)
            adbshellstart.Text = ("Start ADB Shell")
            GroupBox2.Text = ("Console Output:")
        Else
            Textbox1.ReadOnly = False
            adbshellstart.Text = ("Stop Shell")
            GroupBox2.Text = ("ADB Shell:")
            SW.WriteLine("adb shell" & vbNewLine)
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The console runs in tools, where the commands find adb, fastboot and the files they
        ' name.
        P.StartInfo.FileName = "cmd"
        P.StartInfo.WorkingDirectory = "tools"
        P.StartInfo.UseShellExecute = False
        P.StartInfo.CreateNoWindow = True
        ' Stdin, stdout and stderr are all redirected, and both output streams feed
        ' Console_DataReceived, so errors reach TextChanged the same way normal output does.
        P.StartInfo.RedirectStandardInput = True
        P.StartInfo.RedirectStandardOutput = True
        P.StartInfo.RedirectStandardError = True
        AddHandler P.OutputDataReceived, AddressOf Console_DataReceived
        AddHandler P.ErrorDataReceived, AddressOf Console_DataReceived
        P.Start()
        SW = P.StandardInput
        ' AutoFlush sends each WriteLine to cmd at once instead of holding it in the writer's
        ' buffer.
        SW.AutoFlush = True
        ' The asynchronous reads can only begin after Start; from here on, the DataReceived events
        ' fire on background threads.
        P.BeginOutputReadLine()
        P.BeginErrorReadLine()
    End Sub

    ''' <summary>
    ''' Each line the console prints goes to Textbox1 on the UI thread, where TextChanged reads it.
    ''' </summary>
    Private Sub Console_DataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
        ' Data is Nothing when the stream closes, for example when the process exits, and nothing
        ' is appended then.
        If e.Data IsNot Nothing Then
            Textbox1.BeginInvoke(Sub() Textbox1.AppendText(e.Data & vbNewLine))
        End If
    End Sub

    Private Sub Textbox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textbox1.KeyDown
        ' While the shell is open, Enter hands it the line typed last.
        If e.KeyCode = Keys.Enter AndAlso adbshellstart.Text = ("Stop Shell") Then
            ' KeyDown runs before the TextBox inserts the new line, so the last entry of Lines is
            ' the line being typed.
            SW.WriteLine(Textbox1.Lines.LastOrDefault() & vbNewLine)
        End If
    End Sub

    Private Sub InstallFlashimg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallFlashimg.Click
        ' Flash2 stays disabled until Choose2_Click enables it again after a new file is picked.
        Flash2.Enabled = False
        SW.WriteLine("adb shell su -c " & Chr(34) & "busybox mount -o remount,rw /system" & Chr(34) & vbNewLine)
        SW.WriteLine("adb remount")
        ' The flash_image binary comes from the tools folder, which is the console's working
        ' directory.
        SW.WriteLine("adb push flash_image /system/bin/flash_image" & vbNewLine)
        SW.WriteLine("adb shell" & vbNewLine)
        SW.WriteLine("su" & vbNewLine)
        SW.WriteLine("chmod 755 /system/bin/flash_image" & vbNewLine)
        SW.WriteLine("exit" & vbNewLine)
        SW.WriteLine("exit" & vbNewLine)
    End Sub


    Private Sub Choose4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choose4.Click
        If OpenFileDialog4.ShowDialog() = DialogResult.OK Then
            apkfile = Chr(34) & OpenFileDialog4.FileName & Chr(34)
            APKpathbox.Text = apkfile
            InstallAPK.Enabled = True
        End If
    End Sub

    Private Sub InstallAPK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallAPK.Click
        Textbox1.Text = ("")
        InstallAPK.Text = ("Installing...")
        ' Index 0 sends a plain install; any other index, including -1, adds -r so an already
        ' installed app is replaced.
        If ApkCombo.SelectedIndex = 0 Then
            SW.WriteLine("adb install " & apkfile)
        Else
            SW.WriteLine("adb install -r " & apkfile)
        End If
    End Sub

    Private Sub Unrooter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unrooter.Click
        Dim answer As MsgBoxResult
        ' The commands are sent only on Yes. They make /system writable, then remove Superuser.apk
        ' and su from both /system/bin and /system/xbin.
        answer = MsgBox("It will unroot your Device. You won't be able to use any superuser command. Basically it uninstalls superuser and su binary.Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Warning:Unrooting Device")
        If answer = MsgBoxResult.Yes Then
            SW.WriteLine("adb shell su -c " & Chr(34) & "busybox mount -o remount,rw /system" & Chr(34) & vbNewLine)
            SW.WriteLine("adb remount" & vbNewLine)
            SW.WriteLine("adb shell rm /system/app/Superuser.apk" & vbNewLine)
            SW.WriteLine("adb shell rm /system/bin/su")
            SW.WriteLine("adb shell rm /system/xbin/su")

        Else
            MessageBox.Show("Good Choice! who needs to Unroot anyways!")
        End If
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub ChooseBMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseBMP.Click
        If OpenFileDialog5.ShowDialog() = DialogResult.OK Then
            ' The loaded picture is the source ConvertBMP_Click later scales, so a picture must be
            ' chosen before converting.
            PictureBox2.Load(OpenFileDialog5.FileName)
            bmpfile = Chr(34) & OpenFileDialog5.FileName & Chr(34)
            BMPpathbox.Text = bmpfile
            ConvertBMP.Enabled = True
            ' EndsWith is case-sensitive here, so ".JPG" matches none of these checks and fileext
            ' keeps its previous value.
            If OpenFileDialog5.FileName.EndsWith(".jpg") Then
                fileext = ".jpg"
            End If
            If OpenFileDialog5.FileName.EndsWith(".bmp") Then
                fileext = ".bmp"
            End If
            If OpenFileDialog5.FileName.EndsWith(".png") Then
                fileext = ".png" 'For future use only.Not yet functional :P
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sizes the preview at a reduced scale of the chosen resolution: 320x480 becomes 240x360
    ''' (×0.75), 480x800 becomes 240x400 (×0.5), and 800x1280 at index 7 becomes 270x432. The first
    ''' five cases match on the item text, and the last three match on the index.
    ''' </summary>
    Private Sub ResBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResBox.SelectedIndexChanged
        If ResBox.Text = ("240x320 (QVGA)") Then
            PictureBox2.Width = (240)
            PictureBox2.Height = (320)
        End If

        If ResBox.Text = ("320x480 (HVGA)") Then
            PictureBox2.Width = (240)
            PictureBox2.Height = (360)
        End If

        If ResBox.Text = ("480x800 (WVGA)") Then
            PictureBox2.Width = (240)
            PictureBox2.Height = (400)
        End If

        If ResBox.Text = ("480x854 (FWVGA)") Then
            PictureBox2.Width = (240)
            PictureBox2.Height = (427)
        End If

        If ResBox.Text = ("540x960 (qHD)") Then
            PictureBox2.Width = (270)
            PictureBox2.Height = (480)
        End If

        If ResBox.SelectedIndex = 6 Then
            PictureBox2.Width = (270)
            PictureBox2.Height = (480)
        End If

        If ResBox.SelectedIndex = 7 Then
            PictureBox2.Width = (270)
            PictureBox2.Height = (432)
        End If

        ' Index 1 is the 320x240 landscape entry in ConvertBMP_Click, shown at ×0.75 as 240x180.
        If ResBox.SelectedIndex = 1 Then
            PictureBox2.Width = (240)
            PictureBox2.Height = (180)
        End If

    End Sub


    Private Sub ConvertBMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertBMP.Click
        Dim default_width, default_height As Integer

        ' With no selection, both sizes would stay 0, which the Bitmap constructor rejects.
        If ResBox.SelectedIndex = -1 Then
            MessageBox.Show("Error:No resolution selected.")
            Exit Sub
        End If
        ' Index-to-pixel table for the converted image; it must stay in step with the ResBox item
        ' order and with the preview sizes in ResBox_SelectedIndexChanged.
        If ResBox.SelectedIndex = 0 Then
            default_width = 240
            default_height = 320
        End If
        If ResBox.SelectedIndex = 1 Then
            default_width = 320
            default_height = 240
        End If
        If ResBox.SelectedIndex = 2 Then
            default_width = 320
            default_height = 480
        End If
        If ResBox.SelectedIndex = 3 Then
            default_width = 480
            default_height = 800
        End If
        If ResBox.SelectedIndex = 4 Then
            default_width = 480
            default_height = 854
        End If
        If ResBox.SelectedIndex = 5 Then
            default_width = 540
            default_height = 960
        End If
        If ResBox.SelectedIndex = 6 Then
            default_width = 720
            default_height = 1280
        End If
        If ResBox.SelectedIndex = 7 Then
            default_width = 800
            default_height = 1280
        End If

        ' DrawImage with an explicit width and height stretches the preview to fill the target
        ' without keeping its aspect ratio. PictureBox2.Image must already hold the picture loaded
        ' by ChooseBMP_Click.
        Dim imgTemp As New System.Drawing.Bitmap(default_width, default_height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        Using objGraphics As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(imgTemp)
            objGraphics.DrawImage(PictureBox2.Image, 0, 0, imgTemp.Width, imgTemp.Height)
        End Using

        ' The preview is replaced by the scaled copy, so converting again starts from this image
        ' rather than the original file.
        PictureBox2.Image = imgTemp

        ' This relative path resolves against the application's current directory, which has to
        ' match the console's tools working directory for the commands below to find Custom.bmp.
        imgTemp.Save("tools/Custom.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        ' ffmpeg is used when it is chosen in BoxffORnb, and it is forced for indices 6 and 7 (the
        ' 720x1280 and 800x1280 entries).
        If BoxffORnb.SelectedIndex = 1 Or ResBox.SelectedIndex = 6 Or ResBox.SelectedIndex = 7 Then

            If Dir("tools\ffmpeg.exe") <> "" Then

                TextBox2.Text = (TextBox2.Text & "Converting..." & vbNewLine)
                TextBox2.Text = ("Resizing Image" & vbNewLine)
                ConvertBMP.Text = "Converting..."
                TextBox2.Text = (TextBox2.Text & "Starting ffmpeg..." & vbNewLine)
                ' Raw RGB565 output has 2 bytes per pixel, so a 720x1280 image gives 1,843,200
                ' bytes. TextChanged's "muxing" branch finishes the run when "splash.img" appears
                ' in the output.
                SW.WriteLine("ffmpeg -y -i Custom.bmp -f rawvideo -pix_fmt rgb565 Custom_splash.img")

                SW.WriteLine("del Custom.bmp")

            Else
                ' If ffmpeg.exe is missing, no command is sent and the Convert caption is left
                ' unchanged.
                MessageBox.Show("You need to download ffmpeg.exe and place it in tools folder." & vbNewLine & "Clicking on 'Help' will take you to the download page.It is must for HD resolutions", "ffmpeg.exe needed", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign, "http://downloads.example/ffmpeg.html")
            End If

        Else

            TextBox2.Text = (TextBox2.Text & "Converting..." & vbNewLine)
            TextBox2.Text = ("Resizing Image" & vbNewLine)
            ConvertBMP.Text = "Converting..."
            TextBox2.Text = (TextBox2.Text & "Starting nbimg...") & vbNewLine
            ' For index 3, this sends "nbimg -F Custom.bmp -w 480 -h 800". Its Custom.bmp.nb
            ' output is copied to Custom_splash.img, and then both temporary files are deleted.
            SW.WriteLine("nbimg -F Custom.bmp -w " & default_width & " -h " & default_height)
            SW.WriteLine("copy /Y Custom.bmp.nb Custom_splash.img")
            SW.WriteLine("del Custom.bmp.nb")
            SW.WriteLine("del Custom.bmp")
        End If
        ' Clearing the buffer means the phrases TextChanged looks for can only match output from
        ' this run.
        Textbox1.Text = ""
    End Sub

    Private Sub help_conv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles help_conv.Click
        MessageBox.Show("nbimg-This is suitable for almost all HTC phones,K-touch and some ZTE mobiles,Others are not tested by me (it may work)." & vbNewLine & vbNewLine & "ffmpeg-will work on most Androids.Must for high resolution (HD)")

    End Sub

    Private Sub FlashSplash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlashSplash.Click
        FlashSplash.Text = ("Flashing...")
        ' The checkbox chooses fastboot or the adb flash_image route. The blocking message box
        ' gives the user time to connect the phone in the right mode before any command is sent.
        If CheckBox1.Checked Then
            MessageBox.Show("Please connect your Android in Fastboot mode and press OK to continue.")
            Textbox1.Text = ""
            SW.WriteLine("fastboot flash splash Custom_splash.img" & vbNewLine)
        Else
            MessageBox.Show("Please connect your Android in USB debugging and press OK to continue.")
            ProgressBarsplash.Visible = True
            Textbox1.Text = ""
            ' TextChanged's splash block keys on this exact status text, so changing it disables
            ' that tracking.
            TextBox2.Text = ("Pushing Custom_splash to sdcard...")
            ProgressBarsplash.Value = (20)
            Dim tempfile As String
            tempfile = " /sdcard/temp/splash.img"
            SW.WriteLine("adb push Custom_splash.img " & tempfile & vbNewLine)
            SW.WriteLine("adb shell" & vbNewLine)
            SW.WriteLine("su" & vbNewLine)
            SW.WriteLine("#!/system/bin/sh" & vbNewLine)
            ' Uses the same script shape as Flash2_Click, but with the partition fixed to splash.
            SW.WriteLine("flash_image splash " & tempfile & vbNewLine)
            SW.WriteLine("exit" & vbNewLine)
            SW.WriteLine("exit" & vbNewLine)
        End If

    End Sub

    Private Sub OpenBuildProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBuildProp.Click
        OpenBuildProp.Text = ("Importing...")
        RichTextBox1.Text = ("")
        ' Index 0 pulls build.prop from the device into tools; any other index copies a chosen
        ' local file over tools\build.prop, and a cancelled dialog sends nothing.
        If BuildImportBox.SelectedIndex = 0 Then
            BuildLog.Text = ("Importing...") & vbNewLine
            SW.WriteLine("adb shell su -c " & Chr(34) & "busybox mount -o remount,rw /system" & Chr(34) & vbNewLine)
            SW.WriteLine("adb pull /system/build.prop build.prop" & vbNewLine)
        Else
            If OpenFileDialog6.ShowDialog() = DialogResult.OK Then
                BuildLog.Text = ("Importing...") & vbNewLine
                SW.WriteLine("copy /Y " & Chr(34) & OpenFileDialog6.FileName & Chr(34) & " build.prop" & vbNewLine)
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Textbox1.Text = ("")
        If Dir("tools\build.prop") <> "" Then
            ' Reads the copy that was imported into tools. SaveBuildProp is enabled only after
            ' this read succeeds.
            Dim SR As New StreamReader("tools\build.prop")
            RichTextBox1.Text = (SR.ReadToEnd)
            SR.Close()
            SaveBuildProp.Enabled = True
        Else
            MessageBox.Show("Probably the Build.prop file is not imported!")
        End If
    End Sub

    Private Sub SaveBuildProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBuildProp.Click
        ' False means overwrite, so tools\build.prop is replaced by the editor's contents, and
        ' FlashBuildProp is enabled only after that save.
        Dim objWriter As New System.IO.StreamWriter("tools\build.prop", False)
        objWriter.Write(RichTextBox1.Text)
        objWriter.Close()
        FlashBuildProp.Enabled = True
        BuildLog.Text &= ("Saved.") & vbNewLine
    End Sub

    Private Sub FlashBuildProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlashBuildProp.Click
        FlashBuildProp.Text = ("Flashing...")
        BuildLog.Text &= ("Flashing...") & vbNewLine
        SW.WriteLine("adb shell su -c " & Chr(34) & "busybox mount -o remount,rw /system" & Chr(34) & vbNewLine)
        SW.WriteLine("adb remount" & vbNewLine)
        SW.WriteLine("adb push build.prop /system/build.prop" & vbNewLine)
        ' TextChanged restores this button's caption when the chmod command is echoed.
        SW.WriteLine("adb shell su -c " & Chr(34) & "chmod 777 /system/build.prop" & Chr(34) & vbNewLine)
    End Sub

    Private Sub RebootBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RebootBtn.Click
        SW.WriteLine("adb reboot" & vbNewLine)
    End Sub

    Private Sub AdbBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdbBackup.Click
        MessageBox.Show("This is for Android 4.0+ Devices only.As you start it,your device will prompt you to allow system backup,choose Backup my data." & vbNewLine & vbNewLine & "There seems to be a bug in which backup and restore operations will fail unless a desktop backup password is set under Developer Options. It will not work with a blank password.")
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' abfile is shared with AdbRestore_Click, so a restore uses whichever file a backup or
            ' a browse set last.
            abfile = Chr(34) & SaveFileDialog1.FileName & Chr(34)
            Dim option1, option2 As String
            ' With index 1 selected and system unchecked, this builds adb backup -apk -nosystem
            ' -all -f "D:\b.ab", where -all includes every installed app.
            If ApknoApk.SelectedIndex = 1 Then
                option1 = " -apk"
            Else
                option1 = " -noapk"
            End If

            If IncSystem.Checked Then
                option2 = " -system"
            Else
                option2 = " -nosystem"
            End If
            SW.WriteLine("adb backup" & option1 & option2 & " -all -f " & abfile)
        End If
    End Sub

    Private Sub BrowseAdbBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseAdbBackup.Click
        If OpenFileDialog7.ShowDialog = DialogResult.OK Then
            abfile = Chr(34) & OpenFileDialog7.FileName & Chr(34)
            AdbFilename.Text = abfile
            ' The restore button is enabled only here, once a backup file has been picked.
            AdbRestore.Enabled = True
        End If
    End Sub

    Private Sub AdbRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdbRestore.Click
        SW.WriteLine("adb restore " & abfile)
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox3.Text = ("Pushing Romdump...") & vbNewLine
        SW.WriteLine("adb shell su -c " & Chr(34) & "busybox mount -o remount,rw /system" & Chr(34) & vbNewLine)
        SW.WriteLine("adb remount" & vbNewLine)
        ' Installs romdump into /system/bin and marks it executable. TextChanged reports
        ' "Installed." when the push output names romdump.
        SW.WriteLine("adb push romdump /system/bin/romdump" & vbNewLine)
        SW.WriteLine("adb shell su -c " & Chr(34) & "chmod 755 /system/bin/romdump" & Chr(34) & vbNewLine)
    End Sub


End Class
