' Maps keyboard shortcuts and option-button choices on the import form: Escape and F1 reuse the
' exit and help button handlers, and picking the supplier or customer option writes a one-letter
' code into DiscountDfBox.
Imports RareFind.DigitalDocumentCreation

Partial Public Class Importform
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents DiscountDfBox As System.Windows.Forms.TextBox
#End Region

    Private Sub Importform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' KeyData includes modifier keys, so Shift+Escape or Ctrl+F1 will not match.
        If e.KeyData = Keys.Escape Then

            texitbut_Click(0, e)
            e.SuppressKeyPress = True

        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True

        End If
    End Sub

    Private Sub AddSupplierOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddSupplierOpt.CheckedChanged
        ' CheckedChanged also fires on the option being unchecked, so only the newly checked
        ' option writes its code.
        If AddSupplierOpt.Checked = True Then
            DiscountDfBox.Text = "C"
        End If
    End Sub

    Private Sub AddcustomerOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddcustomerOpt.CheckedChanged
        If AddcustomerOpt.Checked = True Then
            DiscountDfBox.Text = "R"
        End If
    End Sub

End Class
