' Sets one bulk deposit amount on every transaction selected in the list. It refuses if any
' selected transaction is marked reconciled, then asks for the amount. For each row it rereads the
' record from that month's .LG3 file, changes the bulk deposit, updates the list and year arrays
' and writes the record back. Finally it reloads the year and refreshes the form.
Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub chBulkBut_Click(sender As System.Object, e As System.EventArgs) Handles chBulkBut.Click
        Dim b As Decimal
        Dim sFile As String
        Dim tempF As Integer
        Dim recnum As Integer

        If Listall.SelectedIndices.Count = 0 Then
            Beep()
        Else
            ' The multi-change panel is closed and the rest of the form is re-enabled before the
            ' checks, so every abort below also returns to the normal view.
            multiChangePanel.Visible = False
            listPanel.Enabled = True
            totalPanel.Enabled = True
            Listall.Enabled = True
            toppanel.Enabled = True
            For Each I In Listall.SelectedIndices
                ' List indices start at 0 while temp0 starts at 1, hence I + 1; a bkrec0 value of
                ' 1 marks a reconciled transaction.
                If Val(temp0(I + 1).bkrec0) = 1 Then
                    MsgBox(" One or more Transaction you wish to edit is reconciled. " & Chr(13) & " You must unreconciled and check your bank totals before editing.", MsgBoxStyle.Critical, " MULTI-CHANGE TRANSACTION ")
                    Exit Sub
                End If
            Next I

            Rub = InputBox("Type in new Bulk Deposit Amount")

            ' InputBox returns an empty string when cancelled, so both cancel and a blank entry
            ' abort.
            If Rub = "" Then
                MsgBox("Change Aborted", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The whole entry must read as a number, with "." as the decimal point.
            If Not Decimal.TryParse(Rub, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, b) Then
                MsgBox("Change Aborted", MsgBoxStyle.Critical)
                Exit Sub
            End If

            For Each I In Listall.SelectedIndices
                filedate0 = temp0(I + 1).mon0 & "-" & temp0(I + 1).year0
                H = Val(temp0(I + 1).araynum0)
                sFile = filedate0 & ".LG3"
                tempF = 0
                recnum = Val(temp0(I + 1).recnum0)
                ' temprec0 then holds the record reread by its stored record number, so only the
                ' bulk deposit changes before it is copied into temp0 and into rec0 at position
                ' araynum0 and then saved.
                loadone(sFile, tempF, recnum, 1, RCln)
                ' For example, an entry of "1,250.5" parses to 1250.5 and is stored as 1250.50.
                temprec0.bulkdep0 = Format(b, "0.00")
                temp0(I + 1) = temprec0
                rec0(H) = temprec0
                sFile = filedate0 & ".LG3"
                tempF = 0
                recnum = Val(temp0(I + 1).recnum0)
                saveone(sFile, tempF, recnum, 1, RCln)
            Next I
            ' Reloading the year and rerunning the visibility handler by hand makes the list show
            ' the saved values.
            loadYearFile()

            Call listForm_VisibleChanged(0, e)

        End If

    End Sub

End Class
End Namespace
