' Sizes and places the list window on load, then sets its checkboxes, grid lines, year and month
' selectors and panel positions from setup values held outside the form. Width comes from wt and
' is centred on abkform. Height and top come from the primary screen's working area unless a setup
' flag maximizes the window.
Imports System.Windows.Forms.Form
Imports System.Data.OleDb

Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' wt is capped here because both the left edge and the width below use it.
        If wt > 1185 Then wt = 1184
        ' Centres the form on a point 366 pixels right of abkform's left edge; for example, wt
        ' 1000 gives Left = abkform.Left - 134.
        Me.Left = abkform.Left + 366 - CInt(wt / 2)
        Me.Width = wt
        Me.Text = CurDir() + "\ Ledger - " + bizName

        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        topp = (Hgt - Ht) / 2
        ' On working areas under 780 pixels high, the top is pinned near the screen edge instead
        ' of centred.
        If Hgt < 780 Then topp = 5
        ' MaxList0 takes precedence, so Maxheight0 is consulted only when MaxList0 is not "1".
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
            Else
                Me.Top = topp
                Me.Height = Ht
            End If
        End If

        lastck = 1

        ' Val reads a non-numeric setting as 0, which leaves the box unchecked.
        If Val(AllSetup0.DeposCashCk0) = 1 Then CashCK.Checked = True Else CashCK.Checked = False
        If Val(AllSetup0.DeposChqCk0) = 1 Then ChequeCK.Checked = True Else ChequeCK.Checked = False
        If Val(AllSetup0.DeposOtherCk0) = 1 Then OtherCK.Checked = True Else OtherCK.Checked = False

        If Utilfile0.windowsXP0 = "1" Then
            deposlist.GridLines = False
        Else
            deposlist.GridLines = True
        End If
        ' Fills ten entries from taxyear + 1 down to taxyear - 8 before the text is set to
        ' taxyear.
        J = 1
        Do While J < 11
            createCombo.Items.Add((Val(taxyear) + 2 - J).ToString)
            J = J + 1
        Loop
        createCombo.Text = taxyear
        ' The month is the first two characters of filedate0.
        monCombo.Text = Mid(filedate0, 1, 2)
        ' Any value other than "0", including an empty one, checks the box.
        If pinSetup0.AcctCk0 = "0" Then AcctCk.Checked = False Else AcctCk.Checked = True
        If pinSetup0.NameCk0 = "0" Then NameCk.Checked = False Else NameCk.Checked = True
        If pinSetup0.InvoiceCk0 = "0" Then InvoiceCk.Checked = False Else InvoiceCk.Checked = True
        If pinSetup0.chekCk0 = "0" Then chekCk.Checked = False Else chekCk.Checked = True
        If pinSetup0.DesCk0 = "0" Then DesCk.Checked = False Else DesCk.Checked = True
        If pinSetup0.OrderCk0 = "0" Then OrderCk.Checked = False Else OrderCk.Checked = True
        If pinSetup0.RemitCk0 = "0" Then RemitCk.Checked = False Else RemitCk.Checked = True
        If pinSetup0.DepositCk0 = "0" Then DepositCk.Checked = False Else DepositCk.Checked = True
        If pinSetup0.bknamCk0 = "0" Then bknamCk.Checked = False Else bknamCk.Checked = True
        If pinSetup0.AccNamCk0 = "0" Then AccNamCk.Checked = False Else AccNamCk.Checked = True
        If pinSetup0.BranchCk0 = "0" Then BranchCk.Checked = False Else BranchCk.Checked = True
        If pinSetup0.bulkdepCk0 = "0" Then bulkdepCk.Checked = False Else bulkdepCk.Checked = True
        If pinSetup0.AmountCk0 = "0" Then AmountCk.Checked = False Else AmountCk.Checked = True

        findPanel.Top = 136
        findPanel.Left = 250
        multiChangePanel.Top = 104
        multiChangePanel.Left = 301
        ' The scroll panel is shown only when scrollbut0 is "1"; otherwise both controls keep
        ' their designed visibility.
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

End Class
End Namespace
