' Gives the viewer form keyboard shortcuts and hover help: Escape runs the exit handler, F1 opens
' the viewer help page, and pointing at a listed control shows its Tag in the help box.
Option Explicit On
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports RareFind.DigitalDocumentCreation


Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    Private Sub viewform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Reuses the exit button's handler so Escape acts like a click, then suppresses the
            ' key press.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        ledgermodule.loadhelp("Viewer.htm")
    End Sub

    Private Sub printreportbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.MouseEnter, Tminbut.MouseEnter, helpBut.MouseEnter, helpbox.MouseEnter, toplabel.MouseEnter, PrintPreviewControl1.MouseEnter, texitbut.MouseEnter, stylebut.MouseEnter, pdfbut.MouseEnter, printreportbut.MouseEnter, butPrint.MouseEnter, NumericUpDown1.Enter
        ' One handler serves every listed control, reading the Tag of whichever raised it;
        ' NumericUpDown1 fires on Enter, not MouseEnter.
        helpbox.Text = sender.tag
    End Sub
End Class
End Namespace
