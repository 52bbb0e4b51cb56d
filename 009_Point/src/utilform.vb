''' <summary>
''' Point's print dialog: Print (K 1), Printer setup (2), View (4), Conditions page (5), E-mail (6),
''' Exit (0). Handlers end the dialog (a modal close keeps the form), so the ticks carry over to the next showing.
''' </summary>
Namespace Point
Public Class utilform
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintPanel As Panel
    Friend WithEvents Printbut As Button
    Friend WithEvents Printtobut As Button
    Friend WithEvents viewbut As Button
    Friend WithEvents condPrintbut As Button
    Friend WithEvents EmailBut As Button
    Friend WithEvents PExitbut As Button
    Friend WithEvents jobcardBut As Button
    Friend WithEvents estimBut As Button
    Friend WithEvents QuoteBut As Button
    Friend WithEvents ShowCk As CheckBox
    Friend WithEvents folderCk As CheckBox
    Friend WithEvents hidearowLabel As Label
    ''' <summary>
    ''' picked is set only by choose and read and cleared in FormClosing. It tells a button close
    ''' apart from a window close.
    ''' </summary>
    Private picked As Boolean

    Public Sub New()
        PrintPanel = New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.Beige}
        Dim y As Integer = 8
        ' The nine buttons are stacked 34 apart from y 8, giving 8, 42, 76 and so on.
        For Each b As Button In New Button() {New Button, New Button, New Button, New Button, New Button, New Button, New Button, New Button, New Button}
            b.SetBounds(10, y, 200, 30) : y += 34
            PrintPanel.Controls.Add(b)
        Next
        ' Controls keeps the order the buttons were added in, so indexes 0 to 8 are the loop's
        ' buttons. The check boxes are added later and do not shift them.
        Printbut = PrintPanel.Controls(0) : Printbut.Text = "&Print"
        Printtobut = PrintPanel.Controls(1) : Printtobut.Text = "Print &to / Printer setup"
        viewbut = PrintPanel.Controls(2) : viewbut.Text = "&View"
        condPrintbut = PrintPanel.Controls(3) : condPrintbut.Text = "&Conditions page"
        EmailBut = PrintPanel.Controls(4) : EmailBut.Text = "&E-mail"
        jobcardBut = PrintPanel.Controls(5) : jobcardBut.Text = "Job card" : jobcardBut.Visible = False
        estimBut = PrintPanel.Controls(6) : estimBut.Text = "Estimate" : estimBut.Visible = False
        QuoteBut = PrintPanel.Controls(7) : QuoteBut.Text = "Quote" : QuoteBut.Visible = False
        ' Exit moves to y 178, which is 8 + 5 * 34, the slot of the hidden Job card button. This
        ' leaves no gap below E-mail.
        PExitbut = PrintPanel.Controls(8) : PExitbut.Text = "E&xit" : PExitbut.SetBounds(10, 178, 200, 30)
        ' The check boxes and label sit below Exit, whose bottom is at 178 + 30 = 208.
        ShowCk = New CheckBox With {.Text = "Show the PDF", .Left = 10, .Top = 214, .Width = 200}
        folderCk = New CheckBox With {.Text = "Open its folder", .Left = 10, .Top = 238, .Width = 200}
        hidearowLabel = New Label With {.Text = "Paid at the till", .Left = 10, .Top = 262, .Width = 200, .Visible = False}
        PrintPanel.Controls.AddRange(New Control() {ShowCk, folderCk, hidearowLabel})
        Controls.Add(PrintPanel)
        ClientSize = New Size(220, 290)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        Text = "Print"
    End Sub

    ''' <summary>
    ''' Only these six buttons are wired. Each sets the shared K that the form leaves behind for
    ''' whoever showed it.
    ''' </summary>
    Private Sub choose(ByVal sender As Object, ByVal e As EventArgs) Handles Printbut.Click, Printtobut.Click, viewbut.Click, condPrintbut.Click, EmailBut.Click, PExitbut.Click
        If sender Is Printbut Then K = 1
        If sender Is Printtobut Then K = 2
        If sender Is viewbut Then K = 4
        If sender Is condPrintbut Then K = 5
        If sender Is EmailBut Then K = 6
        If sender Is PExitbut Then K = 0
        ' Ends the dialog as a close: under Mono a modal form that is only hidden leaves the forms
        ' behind it disabled.
        picked = True
        ' Setting DialogResult on a modal form closes it, and FormClosing then runs with picked
        ' already True.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub utilform_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window is Exit; a button's close keeps its K.
        If Not picked Then K = 0
        ' For example, Print sets K to 1 and picked to True, so the close keeps 1. Closing the
        ' window later then finds picked False and sets K to 0.
        picked = False
    End Sub
End Class
End Namespace
