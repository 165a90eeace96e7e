' Declares the form's designer-created controls and a set of private fields that hold shared state
' for the form, such as a Process object, a StreamWriter and several strings. The constructor
' builds the controls through InitializeComponent, and Dispose releases the designer's component
' container before handing off to the base Form. Everything here belongs to one partial Form1
' class, so these fields are visible to the class's other parts.
Imports System
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to one
    ''' of these fields moves the bound handlers to the new instance. Friend makes them reachable
    ''' from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents OpenBuildProp As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RebootBtn As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog6 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Radioimg As System.Windows.Forms.RadioButton
    Friend WithEvents mtdinfo As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ApkCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents ApknoApk As System.Windows.Forms.ComboBox
    Friend WithEvents AdbBackup As System.Windows.Forms.Button
    Friend WithEvents IncSystem As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents AdbRestore As System.Windows.Forms.Button
    Friend WithEvents BrowseAdbBackup As System.Windows.Forms.Button
    Friend WithEvents AdbFilename As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog7 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ddpathbox As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents DDDump As System.Windows.Forms.Button
    Friend WithEvents outfilebox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents DumpCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Nandroid As System.Windows.Forms.Button
    Friend WithEvents Yaffs2img As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarDump As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonhelpNAn As System.Windows.Forms.Button
    Friend WithEvents screenshot As System.Windows.Forms.Button

    ''' <summary>
    ''' This single Process instance is created with the form, since VB runs field initializers in
    ''' the constructor before the body's InitializeComponent call.
    ''' </summary>
    Dim P As New Process
    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until assigned, and using it earlier
    ''' would throw a NullReferenceException.
    ''' </summary>
    Dim SW As StreamWriter
    ''' <summary>
    ''' These String fields start as Nothing, not as empty strings, so reading one before it is
    ''' assigned yields Nothing.
    ''' </summary>
    Dim file1 As String
    Dim file2 As String
    Dim file3 As String
    Dim bmpfile As String
    Dim apkfile As String
    Dim abfile As String
    Dim filetype As String
    Dim filetype2 As String
    Dim fileext As String
    Dim sync4 As String
    Dim dumplogging As String
    ''' <summary>
    ''' Typed as Object rather than String, and given a string value at construction, unlike the
    ''' String fields above, which start as Nothing.
    ''' </summary>
    Dim erasecmd As Object = ""

    ''' <summary>
    ''' Field initializers such as the Process above run before InitializeComponent, so every
    ''' control field is Nothing until that call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only when disposing is True, meaning an explicit
            ' Dispose call, and only when the container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call receives the same disposing flag and is left to release the form's
            ' window and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
