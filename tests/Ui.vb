Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One thread for the forms, as the program has, that runs each test's body in turn; a working
''' folder whose tools/ holds stubs/tools, with stubs/ on PATH and AIO_PHONE naming the phone.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Public ReadOnly Root As String
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "aio-tests-" & Process.GetCurrentProcess().Id)
    Public ReadOnly PhoneFolder As String = Path.Combine(Folder, "phone")
    Private ReadOnly Answers As New Queue(Of String)
    ''' <summary>The captions of the boxes answered, in turn.</summary>
    Public ReadOnly Answered As New List(Of String)
    Private Presser As System.Windows.Forms.Timer

    Sub New()
        Root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Root, "stubs"))
            Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
        Loop
        Directory.CreateDirectory(Folder)
        Sh("cp -r ""$0/stubs/tools"" . && ln -s ""$(command -v ffmpeg)"" tools/ffmpeg.exe", Root)
        Environment.SetEnvironmentVariable("AIO_PHONE", PhoneFolder)
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.CurrentDirectory = Folder
        Dim t As New Thread(Sub()
                                For Each a In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>Runs a shell command in the working folder, with one argument.</summary>
    Function Sh(command As String, Optional arg As String = "") As String
        Dim si As New ProcessStartInfo("bash", "-c '" & command.Replace("'", "'\''") & "' """ & arg & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Folder}
        Using p = Process.Start(si)
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out
        End Using
    End Function

    ''' <summary>Runs body on the forms' thread, with a new phone and Form1 shown.</summary>
    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         NewPhone()
                         Form.Show()
                         Answers.Clear()
                         Answered.Clear()
                         Form.Textbox1.Text = ""
                         body()
                         Assert.DoesNotContain(Answered, Function(a) a.StartsWith("unexpected"))
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>Makes a new phone in the phone folder with the stubs' script.</summary>
    Sub NewPhone()
        Sh("""$0/stubs/makephone"" phone", Root)
    End Sub

    ''' <summary>Chooses a boot animation; returns its path.</summary>
    Function ChooseAnimation() As String
        Form.OpenFileDialog3.FileName = Image("anim.zip")
        Click(Form.Choose3, "Open")
        Return Form.OpenFileDialog3.FileName
    End Function

    ''' <summary>DD-dumps a partition to /sdcard/name.img with the method at index; checks the copy, that it was sent once and that the console takes the next command.</summary>
    Sub DdDump(partition As String, name As String, index As Integer)
        Form.ddpathbox.Text = "/dev/block/" & partition
        Form.outfilebox.Text = name
        Form.DumpCombo.SelectedIndex = index
        Click(Form.DDDump, "OK")
        Dim dump = Phone("/sdcard/" & name & ".img")
        WaitFor(Function() File.Exists(dump) AndAlso New FileInfo(dump).Length = 65536, "the dump")
        Assert.Equal(File.ReadAllBytes(Phone("/dev/block/" & partition)), File.ReadAllBytes(dump))
        Click(Form.mtdinfo)
        WaitFor(Function() Form.Textbox1.Text.Contains("""radio"""), "the console back")
        Assert.Single(Form.Textbox1.Lines.Where(Function(l) l.Contains("/sdcard/" & name & ".img")))
    End Sub

    ''' <summary>Makes a file of 3000 bytes in the working folder.</summary>
    Function Image(name As String) As String
        Dim p = Path.Combine(Folder, name)
        File.WriteAllBytes(p, Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray())
        Return p
    End Function

    ''' <summary>Converts a 100x150 picture in the Splash Image Maker at the resolution and with the converter chosen by index, answering its boxes.</summary>
    Sub ConvertSplash(resolution As Integer, converter As Integer, ParamArray answers() As String)
        File.Delete("tools/Custom_splash.img")
        Sh("ffmpeg -loglevel error -y -f lavfi -i testsrc=size=100x150 -frames:v 1 pic.bmp < /dev/null")
        Form.OpenFileDialog5.FileName = Path.Combine(Folder, "pic.bmp")
        Click(Form.ChooseBMP, "Open")
        Form.ResBox.SelectedIndex = resolution
        Form.BoxffORnb.SelectedIndex = converter
        Click(Form.ConvertBMP, answers)
        WaitFor(Function() Form.ConvertBMP.Text = "Convert", "the conversion")
    End Sub

    ''' <summary>Backs the phone up with the Backup tab's options; returns the archive's listing once it ends in last.</summary>
    Function Backup(ab As String, apkIndex As Integer, system As Boolean, last As String) As String
        Form.ApknoApk.SelectedIndex = apkIndex
        Form.IncSystem.Checked = system
        Form.SaveFileDialog1.FileName = ab
        Click(Form.AdbBackup, "OK", "Save")
        WaitFor(Function() File.Exists(ab) AndAlso Sh("tar -tf ""$0""", ab).TrimEnd().EndsWith(last), "the backup")
        Return Sh("tar -tf ""$0""", ab)
    End Function

    ''' <summary>Waits until every box named to Click has been answered.</summary>
    Sub WaitAnswered()
        WaitFor(Function() Answers.Count = 0, "a box to answer")
    End Sub

    ReadOnly Property Form As Android_AIO_Flasher.Form1
        Get
            Return Android_AIO_Flasher.My.MyProject.Forms.Form1
        End Get
    End Property

    Function Phone(p As String) As String
        Return Path.Combine(PhoneFolder, p.TrimStart("/"c))
    End Function

    ''' <summary>Waits, with the forms running, until cond holds; fails after the time-out.</summary>
    Sub WaitFor(cond As Func(Of Boolean), what As String, Optional seconds As Integer = 20)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do Until cond()
            If DateTime.Now > until Then Throw New Exception("timed out waiting for " & what & "; boxes answered: " & String.Join("|", Answered) & "; console: " & Form.Textbox1.Text)
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Lets the forms run for a while, for what must not happen.</summary>
    Sub Idle(seconds As Double)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Clicks c; each modal box that opens then is answered with the next button named.</summary>
    Sub Click(c As Button, ParamArray buttons() As String)
        For Each b In buttons
            Answers.Enqueue(b)
        Next
        If Presser Is Nothing Then
            Presser = New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler Presser.Tick, AddressOf Press
            Presser.Start()
        End If
        ' As a user does, the tab that holds c is brought up first: a hidden button takes no click.
        Dim tab = c.Parent
        Do Until TypeOf tab Is TabPage
            tab = tab.Parent
        Loop
        Form.TabControl1.SelectedTab = DirectCast(tab, TabPage)
        c.PerformClick()
    End Sub

    Private Sub Press(sender As Object, e As EventArgs)
        ' The box opened last is the one that takes input.
        For Each f In Application.OpenForms.Cast(Of Form).Reverse()
            If f Is Form OrElse Not f.Visible Then Continue For
            If Answers.Count = 0 Then
                ' A box that no test expected is closed, so that the test fails on it and does not hang.
                If f.Modal Then
                    Answered.Add("unexpected: " & f.Text)
                    f.Close()
                End If
                Return
            End If
            For Each b In Buttons(f)
                If b.Text.Replace("&", "") = Answers.Peek() Then
                    Answers.Dequeue()
                    Answered.Add(f.Text)
                    b.PerformClick()
                    Return
                End If
            Next
        Next
    End Sub

    Private Iterator Function Buttons(c As Control) As IEnumerable(Of Button)
        For Each child As Control In c.Controls
            If TypeOf child Is Button Then Yield DirectCast(child, Button)
            For Each b In Buttons(child)
                Yield b
            Next
        Next
    End Function
End Module
