Imports System.Windows.Forms
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents terminationBut As Button
    Friend WithEvents DeactivateCk As CheckBox
    Friend WithEvents Label38 As Label
    Friend WithEvents SaveAdjBut As Button
    Friend WithEvents allowtablebut As Button
    Friend WithEvents But2173 As Button
    Friend WithEvents copydate As Button
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label

    ''' <summary>
    ''' Class-level Dim fields are Private and start at 0. 0 is also the index of the first ListView
    ''' row, so a 0 here cannot by itself mean that nothing is selected.
    ''' </summary>
    Dim adjustmentListnum As Integer
    Dim adjustmentListindex As Integer
    Dim AdjRecnum As Integer
    ''' <summary>
    ''' Decimal keeps sums of fractional amounts exact in base 10. For example, 0.1 + 0.2 gives
    ''' exactly 0.3, where Double would give 0.30000000000000004.
    ''' </summary>
    Dim lsltot As Decimal
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
