' Event handlers for the setup form: the retail checkbox gates the discount checkbox, and the font
' combo previews and saves the chosen print font.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports C1.C1Pdf
Imports C1.Win.C1Input
Imports System.Net.Mail
Imports System.Net.Configuration
Imports System.Drawing.Printing
Imports System.Math
Imports System.Management
Imports System.IO.Ports

Namespace Point
    Partial Public Class setupform
        Inherits System.Windows.Forms.Form

        Private Sub RetailCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetailCk.CheckedChanged
            If RetailCk.Checked = True Then
                discountChk.Enabled = True

            Else
                ' Unchecking retail also clears discount, so discount stays on only while retail
                ' is checked.
                discountChk.Enabled = False
                discountChk.Checked = False

            End If
        End Sub


        Private Sub FontCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontCombo.SelectedIndexChanged
            ' Set before the Try, so the in-memory font name changes even if the preview below
            ' fails.
            posCompSetup0.Printfont0 = Trim(FontCombo.Text)
            Try

                FontCombo.Font = New System.Drawing.Font(Trim(posCompSetup0.Printfont0), 11, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                ' Reached only once the font was built, so a font that can't load is never saved
                ' to the per-computer setup file.
                saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
            Catch ex As Exception
                MsgBox("Can't load Font Select Another" & vbCrLf & ex.Message)
            End Try
        End Sub
        Private Sub FontCombo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontCombo.MouseEnter
            ' Help text comes from the hovered control's Tag.
            helpbox.Text = sender.tag
        End Sub

    End Class
End Namespace
