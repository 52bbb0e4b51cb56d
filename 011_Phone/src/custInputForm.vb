Imports RareFind.DigitalDocumentCreation

Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a web search URL from the name, address, city and postcode boxes and passes it on to
    ''' be opened, and separately shows a notice about where accounts are activated.
    ''' </summary>
    Private Sub findBut_Click(sender As Object, e As EventArgs) Handles findBut.Click
        ' Empty fields still add a "+", giving only extra spaces in the search.
        Rub = Uri.EscapeDataString(Trim(namebox.Text)) + "+" + Uri.EscapeDataString(Trim(Addressbox1.Text)) + "+" + Uri.EscapeDataString(Trim(citybox1.Text)) + "+" + Uri.EscapeDataString(Trim(Pcodebox1.Text))
        ' Each field is percent-encoded on its own, so a space inside a field becomes %20 while
        ' the joining "+" signs read as spaces.
        loadprogramNoDir("https://www.google.com/search?q=" + Rub)
    End Sub
    Private Sub LabelDeact_Click(sender As Object, e As EventArgs)
        ' The vbCr breaks put each option on its own line, and MsgBoxSetForeground keeps the
        ' notice in front.
        MsgBox("To Activate and Deactivate an account can only be done from " + vbCr + _
               "Invoicing if a Customer" + vbCr + "  OR " + vbCr + _
               "Orders / Creditors if a Supplier", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Please Note")
    End Sub

End Class
