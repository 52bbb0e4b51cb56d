' Declares the main menu form's controls and a handful of form-level state fields, then supplies
' its constructor and disposal. The constructor calls InitializeComponent, so controls exist only
' after construction completes. Dispose releases the components container before handing off to
' the base Form. Together these set the form's lifetime: build everything on creation, release
' container-held components on disposal, then let the base class release the rest.
Imports System.Security
Imports Microsoft.Win32.Registry
Imports Microsoft.Office.Interop
Imports System.Globalization.CultureInfo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is held in a WithEvents field, so any method in the class can bind to its
    ''' events with a Handles clause. If one of these fields is assigned a different control, those
    ''' bindings move to the new instance.
    ''' </summary>
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents Spare2Label As System.Windows.Forms.Label
    Friend WithEvents Spare1Label As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents ABNLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents CityPostLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents BizPic As System.Windows.Forms.PictureBox
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents HelpBut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents ToolbarChange As System.Windows.Forms.CheckBox
    Friend WithEvents ToolbarCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents verLabel As System.Windows.Forms.Label
    Friend WithEvents SendPanel As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents computerBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents maxallCk As System.Windows.Forms.CheckBox
    Friend WithEvents BuzCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents addCompanyBut As System.Windows.Forms.Button
    Friend WithEvents pathlabel As System.Windows.Forms.Label
    Friend WithEvents swapBut As System.Windows.Forms.Button
    Friend WithEvents ooffBut As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents wagesBut As System.Windows.Forms.Button
    Friend WithEvents emailbut As System.Windows.Forms.Button
    Friend WithEvents mailMemoBut As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers may touch the controls
    ''' directly but will block the window while they run.
    ''' </summary>
    Friend WithEvents mainTimer As System.Windows.Forms.Timer
    Friend WithEvents UserChangeBut As System.Windows.Forms.Button
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch these controls directly.
    ''' ProgressChanged and RunWorkerCompleted come back on the UI thread when the worker is started
    ''' from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents LoginBut As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents compChgBut As System.Windows.Forms.Button
    Friend WithEvents maxheightCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents helptag As System.Windows.Forms.Label
    Friend WithEvents scrollbutCk As System.Windows.Forms.CheckBox
    Friend WithEvents autohideoffCk As System.Windows.Forms.CheckBox
    Friend WithEvents PurchaseBut As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PurchaseButPanel As System.Windows.Forms.Panel
    Friend WithEvents PurchaseBut2 As System.Windows.Forms.Button
    Friend WithEvents GoogleBut As System.Windows.Forms.Button
    Friend WithEvents swapPanel As System.Windows.Forms.Panel
    Friend WithEvents swapBut4 As System.Windows.Forms.Button
    Friend WithEvents swapBut3 As System.Windows.Forms.Button
    Friend WithEvents swapBut2 As System.Windows.Forms.Button
    Friend WithEvents swapBut1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents swapPictBox As System.Windows.Forms.PictureBox
    Friend WithEvents abortBut As System.Windows.Forms.Button
    Friend WithEvents dessignbut2 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents whtBut As System.Windows.Forms.Button
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' These String fields start as Nothing rather than an empty string, so any comparison or
    ''' method call on them must allow for that.
    ''' </summary>
    Dim currentdirectory, newfile As String
    ''' <summary>
    ''' These Integer fields start at zero until some method assigns them.
    ''' </summary>
    Dim Xpos, Ypos As Integer
    Dim FormHide As String
    Dim unlockTag As Integer
    Dim keysfind As String

    ''' <summary>
    ''' Every control field above stays Nothing until InitializeComponent returns. Any code added
    ''' here that touches a control must come after that call, or it throws NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from the finalizer, where managed objects may already be
        ' gone, so the container is released only on the True path. The Nothing check covers a
        ' form whose container was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs last, so the base Form releases its window handle and child controls only after the
        ' container's components have been disposed.
        MyBase.Dispose(disposing)
    End Sub

End Class
