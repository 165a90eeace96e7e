' Runs the form's dump, backup and screenshot buttons. Each handler checks or resets form
' controls, then passes adb command lines to SW.WriteLine, so the device work finishes outside
' these methods and shows up in console output rather than as return values. The handlers share
' the ProgressBarDump bar, the status text boxes and the dumplogging string flag. Nandroid
' installs and runs a backup binary, and Yaffs2img installs only the image tool that the help text
' says non-Cyanogenmod ROMs need. Screenshot pulls the framebuffer, converts it with ffmpeg and
' shows loadingscreen.
Imports System.IO
Imports System.Text.Encoding
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private savedText As String

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MessageBox.Show("Process is long and will take some minutes.Have Patience.")
        ProgressBarDump.Visible = True
        ' The progress value is fixed at 10 here and nothing in this handler moves it further.
        ProgressBarDump.Value = 10
        Button3.Text = "Dumping..." & vbCrLf
        Textbox1.Text = ""
        TextBox3.Text = "Starting ROM Dumper..."
        ' The whole remote command is quoted so su -c receives the binary path as one argument.
        SW.WriteLine("adb shell su -c ""/system/bin/romdump""" & vbCrLf)

    End Sub
    Private Sub DDDump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DDDump.Click
        MessageBox.Show("This is for testing purposes only!" & vbCrLf & "The log will be on main page(aio flasher) -console output." & vbCrLf & "If it fails or hangs for some reason,please restart the application.") 'warning
        Dim ddpath As String
        Dim outfilename As String
        ddpath = ddpathbox.Text
        outfilename = outfilebox.Text

        ' The text boxes are checked, not the locals; an empty source or output name exits before
        ' any command is sent.
        If ddpathbox.Text = "" Then
            MessageBox.Show("Error:No path specified.")
            Exit Sub
        ElseIf outfilebox.Text = "" Then
            MessageBox.Show("Error:No path specified.")
            Exit Sub
        ElseIf DumpCombo.SelectedIndex = 0 Then

            ' Index 0 copies with dd in 4096-byte blocks, e.g. source /dev/block/mmcblk0p1 and
            ' name boot give "dd if=/dev/block/mmcblk0p1 of=/sdcard/boot.img bs=4096"; any other
            ' index uses a cat redirect instead.
            TextBox3.Text = "Log is running on main window in output console."
            SW.WriteLine("adb shell" & vbCrLf)
            ' Lines after su run as root, so the order matters; the two exits leave the root shell
            ' and then the adb shell, and dropping one would leave a shell open for later
            ' commands.
            SW.WriteLine("su" & vbCrLf)
            SW.WriteLine("dd if=" & ddpath & " of=/sdcard/" & outfilename & ".img  bs=4096" & vbCrLf)
            SW.WriteLine("exit" & vbCrLf)
            SW.WriteLine("exit" & vbCrLf)

        Else
            TextBox3.Text = "Log is running on main window in output console."
            SW.WriteLine("adb shell" & vbCrLf)
            SW.WriteLine("su" & vbCrLf)
            SW.WriteLine("cat " & ddpath & " > /sdcard/" & outfilename & ".img" & vbCrLf)
            SW.WriteLine("exit" & vbCrLf)
            SW.WriteLine("exit" & vbCrLf)
        End If
    End Sub

    Private Sub Nandroid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nandroid.Click
        ProgressBarDump.Visible = True
        ProgressBarDump.Value = 10
        Textbox1.Text = ""
        dumplogging = "True"
        TextBox4.Text = "Installing/Updating Nandroid Binary... Please wait....."
        ' /system is remounted read-write both through busybox and adb remount before the push,
        ' since writing to /system/bin needs it.
        SW.WriteLine("adb shell su -c ""busybox mount -o remount,rw /system""" & vbCrLf)
        SW.WriteLine("adb remount" & vbCrLf)
        ' The local file nandroid is stored under the name onandroid, and it must get mode 755
        ' before the next line can run it.
        SW.WriteLine("adb push nandroid /system/bin/onandroid" & vbCrLf)
        SW.WriteLine("adb shell su -c ""chmod 755 /system/bin/onandroid""" & vbCrLf)
        SW.WriteLine("adb shell su -c ""/system/bin/onandroid""" & vbCrLf)
    End Sub

    Private Sub Yaffs2img_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yaffs2img.Click
        ' The install steps match Nandroid, but the binary is not run and the progress bar is not
        ' touched.
        Textbox1.Text = ""
        dumplogging = "True"
        TextBox4.Text = "Installing Yaffs2Img Binary... Please wait....."
        SW.WriteLine("adb shell su -c ""busybox mount -o remount,rw /system""" & vbCrLf)
        SW.WriteLine("adb remount" & vbCrLf)
        SW.WriteLine("adb push yaffs2img /system/bin/mkyaffs2image" & vbCrLf)
        SW.WriteLine("adb shell su -c ""chmod 755 /system/bin/mkyaffs2image""" & vbCrLf)
    End Sub

    Private Sub ButtonhelpNAn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonhelpNAn.Click
        MessageBox.Show("This Will make a full CWM compatible Nandroid Backup of your Android Device." & vbCrLf & "The backup will be stored in /sdcard/clockworkmod/backup/" & vbCrLf & "->If you don't have a Cyanogenmod ROM,then you need to install 'Yaffs2img' binary,You can install it by clicking 'Install Yaffs2img' button.")
    End Sub

    Private Sub screenshot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screenshot.Click
        ' Dir$ returns an empty string when the relative path does not exist, so this depends on
        ' the working directory.
        If Dir$("tools\ffmpeg.exe") <> "" Then
            SW.WriteLine("adb pull /dev/graphics/fb0" & vbCrLf)
            ' The raw framebuffer is read as 480x800 rgb32; a device with another size or format
            ' gives a distorted image.
            SW.WriteLine("ffmpeg -y -f rawvideo -pix_fmt rgb32 -s 480x800 -i fb0 -vframes 1 fb0.png" & vbCrLf)
            loadingscreen.Show()

        Else
            ' This overload adds a Help button that opens the given page.
            MessageBox.Show("You need to download ffmpeg.exe and place it in tools folder." & vbCrLf & "Clicking on 'Help' will take you to the download page.It is must for Screenshots", "ffmpeg.exe needed", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign, "http://www.4shared.com/archive/0wKm1az1/ffmpeg.html")
        End If
    End Sub

End Class
