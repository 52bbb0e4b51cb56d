' Partial form class holding public state fields and disposing its designer component container
' before the base form cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainWindow
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public VScrollStop As Integer
    Public dsort As Integer
    Public findstr As String
    Public repeat As Integer
    Dim Hgt, topp As Integer
    Dim wt As Integer = 1024
    Dim Ht As Integer = 720
    Public listChanged As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, and only if a container was
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form's resources are released even when no container
        ' exists.
        MyBase.Dispose(disposing)
    End Sub
End Class
