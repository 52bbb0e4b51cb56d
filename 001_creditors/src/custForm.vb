<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls and their event wiring exist only after InitializeComponent, so any setup that
    ''' touches these fields belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when called from a finalizer, where other managed objects
        ' may already be finalized, so the container is released only on an explicit Dispose. The
        ' Nothing check covers a container that was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs last so the window is torn down only after the owned components are
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents recentBut As System.Windows.Forms.Button
    Friend WithEvents recentList As System.Windows.Forms.ComboBox
    Friend WithEvents HideCk As System.Windows.Forms.CheckBox
    Friend WithEvents DeactivateCK As System.Windows.Forms.CheckBox

    Dim prContact As Integer = 0                    'variable to store the rowindex of the card in the contact list
    ''' <summary>
    ''' lastselected starts at 0, which is also a valid first index, so a value of 0 alone does not
    ''' show that a card was selected.
    ''' </summary>
    Dim lastselected As Integer                     'variable to hold the custlist index of the last selected card
    Dim rf As Integer                               'variable used in selection of window prior to maximise
    Dim repeat As Integer                           'Variable to prevent needless window update code 
    ''' <summary>
    ''' keyPressed starts as Nothing. VB's = operator treats Nothing as equal to "", but calling a
    ''' String method on it before it is assigned throws a NullReferenceException.
    ''' </summary>
    Dim keyPressed As String
    Dim starttag As Integer
    Dim pag As Integer
    Dim start As Integer
    ''' <summary>
    ''' New on the Color structure gives Color.Empty, whose IsEmpty is True, so comparing it with a
    ''' named color such as Color.Black gives False.
    ''' </summary>
    Dim z As New Color
    ''' <summary>
    ''' In VB.NET "Dim Hgt, topp As Integer" makes both variables Integer, not just topp. Both start
    ''' at 0, and only wt and Ht get initial values here.
    ''' </summary>
    Dim Hgt, topp As Integer, wt As Integer = 1024, Ht As Integer = 730
End Class
