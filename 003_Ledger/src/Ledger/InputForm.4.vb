' Event handlers for a ledger transaction entry form. They pick a customer or supplier account and
' copy its name and description in, save a description back, toggle the reconciliation date
' controls, work out tax and personal portions of an amount, and prune a quick list of names.
' Records pass through shared buffers: loadone fills custrec0, custbank0 or nameXinput0, and
' saveone writes that buffer back, so each save here follows a load of the same record. Several
' buttons set a shared flag (printrec, delcoll, reconcilColl) and then call okbut_Click or
' fundsbut_Click, so the flag is already set when that handler runs.
Namespace Ledger
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub listcustBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listcustBut.Click
        ' custnum is shared with CustSuppform. It is seeded from AccountBox before the dialog and
        ' read again after it. A 0 afterwards sends focus to namebox and skips any loading.
        custnum = Val(AccountBox.Text)
        CustSuppform.ShowDialog()
        Activate()
        If custnum = 0 Then
            namebox.Select()
            BringToFront()
            Exit Sub
        End If
        ' Only accounts above 1 are loaded. For account 1 or below the form is left as it is.
        If custnum > 1 Then
            If Val(catnumlabel.Text) > 100 Then
                loadone("ANamebank.bw1", 0, custnum, 24, 128)
            Else
                loadone("SNamebank.bw1", 0, custnum, 24, 128)
            End If
            'input existing record if namebox is empty else new name
            If Trim(namebox.Text) = "" Then
                AccountBox.Text = custnum.ToString
                namebox.Text = Trim(custrec0.name0)
                If Trim(desbox.Text) = "" Then desbox.Text = Trim(custbank0.description0)
            Else
                ' The name is compared after trimming and upper-casing. A different name or
                ' account number asks before overwriting typed text. Yes replaces the description
                ' too, while the empty-name path only fills a blank description.
                If UCase(Trim(namebox.Text)) <> UCase(Trim(custrec0.name0)) Or Val(AccountBox.Text) <> custnum Then
                    If MsgBox("Do you wish to change Name and Description details.", vbQuestion + vbYesNo, "Change") = vbYes Then
                        If custnum > 1 Then
                            AccountBox.Text = custnum.ToString
                            namebox.Text = Trim(custrec0.name0)
                            desbox.Text = Trim(custbank0.description0)
                        ElseIf custnum = 1 Then  'Holding tank with custnum=1 reserved for incomplete Transactions
                            AccountBox.Text = custnum.ToString
                            namebox.Text = ""
                            desbox.Text = ""
                        End If
                    End If
                End If

            End If
        End If
        Me.BringToFront()
    End Sub

    Private Sub saveDesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveDesBut.Click
        custnum = Val(AccountBox.Text)
        ' The record is loaded first so that only description0 changes when it is written back,
        ' and the other fields keep the values read from the file.
        If Val(catnumlabel.Text) > 100 Then loadone("ANamebank.bw1", 0, custnum, 24, 128) Else loadone("SNamebank.bw1", 0, custnum, 24, 128) 'Description & bank
        ' The first character is upper-cased and the rest lower-cased, padded to 30 characters in
        ' all. For example, "bank FEES" becomes "Bank fees" followed by 21 spaces.
        custbank0.description0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
        ' Account 1 and below is never saved. A category number above 100 saves to ANamebank and 1
        ' to 100 to SNamebank; the record is loaded from the file it is saved to.
        If custnum > 1 Then
            If Val(catnumlabel.Text) > 100 Then
                saveone("ANamebank.bw1", 0, custnum, 24, 128)
            Else
                If Val(catnumlabel.Text) > 0 Then saveone("SNamebank.bw1", 0, custnum, 24, 128)
            End If
        End If
    End Sub

    Private Sub reconDatebox_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles reconDatebox.CloseUp
        ' A "0" is prefixed and only the rightmost 10 characters are kept. A 9-character date
        ' gains a leading zero, and a 10-character one is unchanged.
        recdateBox.Text = Microsoft.VisualBasic.Right("0" & reconDatebox.Text, 10)
    End Sub

    Private Sub recyesbut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recyesbut.CheckedChanged
        If recyesbut.Checked = False Then
            Label26.Enabled = False
            recdateBox.Enabled = False
            reconDatebox.Enabled = False
            cleardatebut.Visible = True
        Else
            Label26.Enabled = True
            recdateBox.Enabled = True
            reconDatebox.Enabled = True
            cleardatebut.Visible = False
            ' The box is refilled from the statement date stored for the bank number in bankbox.
            ' Non-numeric text there gives index 0.
            recdateBox.Text = statementDateAray(Val(bankbox.Text)).Trim
        End If
    End Sub

    Private Sub reconDatebox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reconDatebox.Enter
        ' Assigning unparseable text to the picker's Text raises an error. On Error Resume Next
        ' ignores it, so the picker keeps its previous value.
        On Error Resume Next
        If Trim(recdateBox.Text) <> "" Then reconDatebox.Text = Trim(recdateBox.Text)
    End Sub

    Private Sub bankbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.MouseEnter
        helpbox.Text = "Bank number must be between 1 and 40. " & vbCr & "Default Bank for this Category is " & cat0(catnum).defBank0
    End Sub

    Private Sub cleardate_Click(sender As Object, e As EventArgs) Handles cleardatebut.Click
        recdateBox.Text = ""
    End Sub

    Private Sub printBut_Click(sender As Object, e As EventArgs) Handles printBut.Click
        ' printrec is set before okbut_Click runs, and doctype before listForm.printtype, so each
        ' call sees its flag.
        printrec = 1
        okbut_Click(sender, e)
        doctype = 5
        listForm.printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub bulkDepBox_Leave(sender As Object, e As EventArgs) Handles bulkDepBox.Leave
        ' The warning appears only when a bulk deposit was already stored and the box now differs
        ' from it.
        If Trim(bulkDepBox.Text) <> Trim(temprec0.bulkdep0) And Trim(temprec0.bulkdep0) <> "" Then
            MsgBox("Any Changers to the Bulk Deposit amount should be done to all transactions in the Bulk Deposit manually")
        End If
    End Sub

    Private Sub tCalcBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCalcBut.Click
        If Val(amtbox.Text) = 0 Then Exit Sub
        ' Extracts the tax from a tax-inclusive amount as amount / (100 + rate) * rate. With rate
        ' 10 and amount 110, this gives 110 / 110 * 10 = 10.00.
        taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
    End Sub

    Private Sub pCalcBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pCalcBut.Click
        If Val(amtbox.Text) <> 0 Then
            ' The personal share is amount * catper0 / 100. For example, 200 at 25 gives 50.00.
            ' The code checks below run whenever personbox is non-zero, even if the amount is 0.
            I = Val(cat0(catnum).catper0)
            personbox.Text = Format(Val(amtbox.Text) * (I / 100.0), "0.00")
        End If
        If Val(personbox.Text) <> 0 Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G15") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
                End If
            End If
            ' The trailing space in "G1 " keeps G10, G11 and G15 from matching as G1.
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then
                MsgBox("Personal Injection Income should be entered separately with No BAS Codes -OR- Have a G7 code")
            End If
        End If
    End Sub

    Private Sub tZeroBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tZeroBut.Click
        taxbox.Text = "0.00"
    End Sub

    Private Sub pZeroBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pZeroBut.Click
        personbox.Text = "0.00"
    End Sub

    Private Sub tCalcBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tCalcBut.MouseEnter, tZeroBut.MouseEnter, pCalcBut.MouseEnter, pZeroBut.MouseEnter
        ' One handler serves all four buttons and shows the hovered button's Tag text.
        helpbox.Text = sender.tag
    End Sub

    Private Sub collDelBut_Click(sender As Object, e As EventArgs) Handles collDelBut.Click
        CollPanel.Visible = False
        mainpanel.Enabled = True
        ' delcoll is set after the panel closes and before okbut_Click runs.
        delcoll = 1
        okbut_Click(sender, e)
    End Sub

    Private Sub delBut_Click(sender As Object, e As EventArgs) Handles delBut.Click
        Dim newrec As Integer
        loadone("LedName.bw1", Xnameendi, 0, 0, xnLN)
        newrec = 0
        ' Walks records 1 to Xnameendi, skipping blank names, and shows each name for a decision.
        Do
            newrec = newrec + 1
            If newrec > Xnameendi Then Exit Do
            loadone("LedName.bw1", 0, newrec, 14, xnLN)
            If Trim(nameXinput0.name0) = "" Then Continue Do
            ' vbOKCancel Or vbAbortRetryIgnore equals vbYesNoCancel, so the buttons are Yes, No
            ' and Cancel, with No as the default.
            I = MsgBox("Press [NO] untill you find the Quick list Name to Delete" & Chr(13) &
                "Then " & Chr(13) & "Press [YES] to Delete it from the Quick list." & Chr(13) &
                "_______________________________________________________ " &
                Chr(13) & Chr(13) & UCase(Mid(nameXinput0.name0 & Space(30), 1, 30)),
            vbOKCancel Or vbAbortRetryIgnore Or vbQuestion Or vbDefaultButton2 Or vbMsgBoxSetForeground, "PICK A QUICK LIST NAME TO DELETE")
            If I = vbCancel Then
                ' vbOKCancel Or vbYesNo equals vbRetryCancel, with Cancel as the default.
                I = MsgBox("Press [CANCEL] to cancel " & Chr(13) &
                     "OR " & Chr(13) &
                     "Press [RETRY] to go back 4 Names ",
                     vbOKCancel Or vbYesNo Or vbQuestion Or vbDefaultButton2 Or vbMsgBoxSetForeground, "QUICK LIST OPTIONS")
                ' Retry becomes No so the loop continues. Because the loop adds 1 before reading,
                ' stepping back 4 from record 10 next shows record 7. The clamp to 1 means the
                ' earliest record shown next is 2.
                If I = vbRetry Then
                    I = vbNo
                    newrec = newrec - 4
                    If newrec < 1 Then newrec = 1
                End If
                If I = vbCancel Then Exit Do
            End If
            If I = vbYes Then
                ' Yes overwrites the name with 60 spaces and saves it, which counts as blank on
                ' later passes. The walk then moves on to the next name.
                nameXinput0.name0 = Space(30) & Space(30)
                saveone("LedName.bw1", 0, newrec, 14, xnLN)
            End If
            ' Any answer other than Yes or No, such as Cancel, ends the walk.
            If Not (I = vbNo Or I = vbYes) Then Exit Do
        Loop

        savename = 0
        newrec = 0
        ' The quick list is reloaded from the file after any deletions.
        nameXinput("LedName.bw1", Xnameendi, xnLN)
    End Sub

    Private Sub collFundsBut_Click(sender As Object, e As EventArgs) Handles collFundsBut.Click
        CollPanel.Visible = False
        mainpanel.Enabled = True
        ' Yes is the default button. reconcilColl is set from the answer before fundsbut_Click
        ' runs.
        If MsgBox("Do you wish to Reconcile the Neg.total and collation Transactions Totaling = $0 " &
                  Chr(13) & "YES is Recommended ", vbMsgBoxSetForeground Or vbDefaultButton1 Or vbYesNo Or vbQuestion) = vbYes Then
            reconcilColl = 1
        Else
            reconcilColl = 0
        End If
        fundsbut_Click(sender, e)
    End Sub
End Class
End Namespace
