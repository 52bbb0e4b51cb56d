' Declares the controls of a Windows Forms window and its private paging and selection fields. The
' controls are navigation and search buttons, a scroll timer and panel, a recent-items combo box
' and check boxes. Because the controls are WithEvents, handlers can be bound to them through
' Handles clauses.
Namespace Point
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents KeyBdBut As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timerscroll As System.Windows.Forms.Timer
    Friend WithEvents finduntickBut As Button
    Friend WithEvents findtickBut As Button
    Friend WithEvents openSBarBut As Button
    Friend WithEvents scrollPanel As Panel
    Friend WithEvents openBut As Button
    Friend WithEvents LeftBut As Button
    Friend WithEvents PDnBut As Button
    Friend WithEvents RighBut As Button
    Friend WithEvents PUpBut As Button
    Friend WithEvents PBotBut As Button
    Friend WithEvents PTopBut As Button
    Friend WithEvents recentBut As Button
    Friend WithEvents recentList As ComboBox
    Friend WithEvents refreshBut As Button
    Friend WithEvents HideCk As CheckBox
    Friend WithEvents DeactivateCK As CheckBox
    Friend WithEvents otherCk As CheckBox
    Friend WithEvents noteCk As CheckBox

#Region " Windows definitions "
    ''' <summary>
    ''' Both string fields hold Nothing until the class assigns them.
    ''' </summary>
    Private pkey As String
    Private lastselected As Integer                 ' customer number of latest item selected on screen
    Private rf As Integer                           ' reference number for RareFind check, <> 0
    Private repeat As Integer                       ' time check while fault detected

    Private keyPressed As String

    ''' <summary>
    ''' These integer fields start at zero until assigned.
    ''' </summary>
    Private retotaltags As Integer
    Private starttag As Integer
    Private pag As Integer
    Private start As Integer
    Private Hgt As Integer
    Private topp As Integer


#End Region
End Class
End Namespace
