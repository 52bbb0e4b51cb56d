' Defines part of a Windows Forms window: the constructor runs the base Form setup and then
' InitializeComponent, and Dispose releases the component container. Fields hold a print document,
' buttons, labels and some integer, string and color values.
Imports System.Drawing.Printing


Namespace WindowsApplication1
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form must be built before InitializeComponent adds controls to it.
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container-managed components exist, so it is checked
        ' before disposing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the Form always releases its own handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers to these controls' events.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents dRefreshBut As System.Windows.Forms.Button
#End Region

    Private sort As Integer
    Private toptext As String
    Private bankcolor As Integer
    Private rf As Integer
    Dim pag As Integer
    Dim start As Integer
   Dim z As Color = New Color
   Dim movem, movey As Integer

End Class

End Namespace
