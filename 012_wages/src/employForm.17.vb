' Runs the older navigation and tax-helper controls of the employee form. The arrow and page
' buttons drive employlist by focusing it and calling keyRepeat with a key name on mouse-down;
' keyrept is set to 0 on release or leave. The tax and super text boxes recolour their matching
' labels to show whether a typed amount differs from the shown value, and their clear buttons
' empty the box and then run TextBoxTax_Leave. The pay-run delete clears each employee's pay
' record and the stored run date, then rebuilds the pay list, while the remaining buttons pass
' fixed tax reference addresses to loadprogram.
Imports System.Math
Imports System.IO
Imports C1.Win.C1Spell
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

#Region "Older Controls"


    Private Sub PBotBut_Click(sender As Object, e As EventArgs) Handles PBotBut.Click

        ' Focus has to move to employlist first because SendKeys goes to whichever control has
        ' focus; True waits for the END key to be processed, which moves the list to its last row.
        employlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub
    Private Sub upBut_MouseDown(sender As Object, e As MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", employlist)
    End Sub
    Private Sub DnBut_MouseDown(sender As Object, e As MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", employlist)
    End Sub
    Private Sub PUpBut_MouseDown(sender As Object, e As EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", employlist)
    End Sub
    Private Sub PDnBut_MouseDown(sender As Object, e As EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", employlist)
    End Sub


    ''' <summary>
    ''' One handler serves all six scroll buttons, so releasing any of them sets keyrept to 0 and
    ''' gives focus back to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(sender As Object, e As MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp, PDnBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        keyrept = 0
        employlist.Focus()
    End Sub

    ''' <summary>
    ''' Moving the pointer off any of the six buttons sets keyrept to 0 and refocuses the list, just
    ''' as a release does.
    ''' </summary>
    Private Sub upBut_MouseLeave(sender As Object, e As EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0

        employlist.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(sender As Object, e As MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", employlist)
    End Sub

    Private Sub RighBut_MouseDown(sender As Object, e As MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", employlist)
    End Sub


    Private Sub TextBoxTax_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTax.TextChanged
        ' Val reads leading numbers only. For example, a box of "120.50" and a label of "118"
        ' differ by 2.5, so the label turns gray; equal values keep it dark green.
        If Val(TextBoxTax.Text) - Val(LabelWIncTax.Text) <> 0 Then
            LabelWIncTax.ForeColor = Color.Gray
        Else
            LabelWIncTax.ForeColor = RGB(0, 64, 0)
        End If

        ' A zero, blank or non-numeric box counts as 0, so the label stays dark green even when
        ' the label itself holds a non-zero amount.
        If Val(TextBoxTax.Text) = 0 Then
            LabelWIncTax.ForeColor = RGB(0, 64, 0)
        End If


    End Sub

    Private Sub tottaxBox_TextChanged(sender As Object, e As EventArgs) Handles tottaxBox.TextChanged
        ' Same rule as the tax box, comparing the total tax box with LabelTotTax.
        If Val(tottaxBox.Text) - Val(LabelTotTax.Text) <> 0 Then
            LabelTotTax.ForeColor = Color.Gray
        Else
            LabelTotTax.ForeColor = RGB(0, 64, 0)
        End If

        If Val(tottaxBox.Text) = 0 Then
            LabelTotTax.ForeColor = RGB(0, 64, 0)
        End If
    End Sub

    Private Sub TextBoxsuper_TextChanged(sender As Object, e As EventArgs) Handles TextBoxsuper.TextChanged
        ' Same rule again, comparing the super box with LabelSupperCon.
        If Val(TextBoxsuper.Text) - Val(LabelSupperCon.Text) <> 0 Then
            LabelSupperCon.ForeColor = Color.Gray
        Else
            LabelSupperCon.ForeColor = RGB(0, 64, 0)
        End If
        If Val(TextBoxsuper.Text) = 0 Then
            LabelSupperCon.ForeColor = RGB(0, 64, 0)
        End If


    End Sub


    'reset
    Private Sub clearBut1_Click(sender As Object, e As EventArgs) Handles clearBut1.Click
        ' Emptying the box raises its TextChanged handler, and Val("") is 0, so the label returns
        ' to dark green before TextBoxTax_Leave runs with no sender.
        TextBoxTax.Text = ""

        TextBoxTax_Leave(Nothing, e)

    End Sub

    Private Sub taxtotbut_Click(sender As Object, e As EventArgs) Handles taxtotbut.Click
        tottaxBox.Text = ""

        TextBoxTax_Leave(Nothing, e)

    End Sub


    Private Sub clearBut2_Click(sender As Object, e As EventArgs) Handles clearBut2.Click
        TextBoxsuper.Text = ""
        TextBoxTax_Leave(Nothing, e)

    End Sub

    Private Sub chDateBut_Click(sender As Object, e As EventArgs) Handles chDateBut.Click


        ' Reads record 1 of AllSetup.fil into AllSetup0 so the current pay run date can be
        ' checked.
        loadone("AllSetup.fil", 0, 1, 6, SUln)

        If Trim(AllSetup0.PayRunDate0) = "" Then
            ' When there is no run date, choosing OK still goes on to clear the records; only
            ' Cancel stops.
            If MsgBox("NO PAY RUN FOUND", vbCritical + vbOKCancel, "NO FILE") = vbCancel Then Exit Sub
        Else
            ' vbDefaultButton2 makes No the default button, so pressing Enter does not delete.
            If MsgBox("You are about to Delete the Current Pay Run " & vbCr _
                      & "For " & AllSetup0.PayRunDate0 & vbCr &
                      "All Tagged setting will revert back to default Hours" & vbCr _
                       & "To Continue Deleting this File press Yes", vbCritical + vbYesNo + vbDefaultButton2, " DELETE FILE ") <> vbYes Then Exit Sub
        End If


        Cursor = Cursors.WaitCursor
        For I = 1 To employendi

            'delete the paydata1.dbf 
            If Len(Trim(paydata0(I).Paydate0)) <> 0 Or paydata0(I).Paydate0 = Nothing Then

                cleanPayData(paydataRec0)
                paydata0(I) = paydataRec0

                ' Each cleared record is written back to New.run at slot I, so the file matches
                ' paydata0.
                saveone("New.run", 0, I, 12, payLn)
            End If
        Next
        ' Ten spaces trim to empty, so the run date check at the top of this handler reports no
        ' pay run next time.
        AllSetup0.PayRunDate0 = Space(10)
        saveone("AllSetup.fil", 0, 1, 6, SUln)

        Cursor = Cursors.Default
        ' Reruns the pay list handler so the cleared run is shown again.
        paylistBut_Click(Nothing, e)


    End Sub


    Private Sub rdoacrueBox_Leave(sender As Object, e As EventArgs)

        Beep()

    End Sub


    Private Sub terminationBut_Click(sender As Object, e As EventArgs) Handles terminationBut.Click

        ' Each of these reference buttons passes a fixed tax-table web address to loadprogram,
        ' with the same 1 and single-space arguments.
        loadprogram("https://www.ato.gov.au/Rates/Schedule-7---Tax-table-for-unused-leave-payments-on-termination-of-employment/", 1, " ")

    End Sub

    Private Sub ButNat1013_Click(sender As Object, e As EventArgs) Handles ButNat1013.Click

        loadprogram("https://softwaredevelopers.ato.gov.au/sites/default/files/resource-attachments/NAT_1013.pdf", 1, " ")

    End Sub

    Private Sub ButNat1005_Click(sender As Object, e As EventArgs) Handles ButNat1005.Click

        loadprogram("https://www.ato.gov.au/Rates/Weekly-tax-table/?page=10#PAYG_withholding_publications", 1, " ")

    End Sub

    Private Sub alltablebut_Click_1(sender As Object, e As EventArgs) Handles alltablebut.Click

        loadprogram("https://www.ato.gov.au/rates/tax-tables/", 1, " ")

    End Sub

    Private Sub nat4466but_Click(sender As Object, e As EventArgs) Handles nat4466but.Click

        loadprogram("https://softwaredevelopers.ato.gov.au/sites/default/files/resource-attachments/NAT_4466.pdf", 1, " ")

    End Sub

    Private Sub WorkingHolBut_Click(sender As Object, e As EventArgs) Handles WorkingHolBut.Click

        loadprogram("https://www.ato.gov.au/Rates/Schedule-15---Tax-table-for-working-holiday-makers/", 1, " ")

    End Sub

    Private Sub but1004_Click(sender As Object, e As EventArgs) Handles but1004.Click

        loadprogram("https://www.ato.gov.au/Rates/Schedule-1---Statement-of-formulas-for-calculating-amounts-to-be-withheld/", 1, " ")


    End Sub

#End Region

End Class
