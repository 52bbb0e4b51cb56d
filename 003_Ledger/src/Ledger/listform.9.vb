' Two list-form handlers that act on the rows selected in Listall. Each row maps to temp0 at its
' index plus one, and through araynum0 to an entry in rec0 and a record number in a month .LG3
' file. RetCredBut_Click checks every selected expense first. It then copies each one into a
' creditor record saved to credrec.led and writes the ledger entry back to its month file after
' ClearABKRecord. collateBut_Click sums rows that share a bank and an income or expense type into
' one record edited in inputform. Once that dialog closes, it tags or clears each selected record
' depending on the shared flags delcoll and reconcilColl.
Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check runs over all selected rows before anything is written. Any row that fails
    ''' therefore stops the move with no record changed.
    ''' </summary>
    Private Sub RetCredBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RetCredBut.Click
        Dim k%, bankwarn%
        ' With no selection there is nothing to move, so the handler beeps and returns.
        If Listall.SelectedIndices.Count = 0 Then
            Beep()
            Exit Sub
        End If
        bankwarn = 0
        ' ListView indices start at zero and temp0 is read from one, which is why every access
        ' uses k + 1.
        For Each k In Listall.SelectedIndices
            If Val(temp0(k + 1).bkrec0) = 1 Then
                MsgBox("One of the Transactions you wish to Move to Creditors is reconciled. " & vbCr & Trim(temp0(k + 1).nam0) & vbCr & " You must unreconcile and check your bank totals before Moving.", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ")
                Exit Sub
            End If
            ' Categories above 100 are treated as income, so only rows with category 100 or below
            ' pass as expenses.
            If Val(temp0(k + 1).cat0) > 100 Then
                MsgBox("One of the Transactions you wish to Move to Creditors " & vbCr & Trim(temp0(k + 1).nam0) & "- is not an Expense. ", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ")
                Exit Sub
            End If
            ' A supplier account number below 2 is rejected because the creditor record needs
            ' credcustnum0 from this field.
            If Val(temp0(k + 1).AcctSuppNum0) < 2 Then
                MsgBox("One of the Transactions you wish to Move to Creditors " & vbCr & Trim(temp0(k + 1).nam0) & "- has no Supplier Account Number. ", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ")
                Exit Sub
            End If
            If Trim(UCase(temp0(k + 1).chk0)) = "COLLATED" Then
                ' This box shows only an OK button, and answering OK ends the handler before any
                ' record is written.
                If MsgBox("One of the Transactions you wish to un-pay to Creditors " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & vbCr & "Is multiple Creditors, Collated Transaction. " & vbCr & "Press OK to stop and Un-Pay Manually", MsgBoxStyle.Critical, " MULTI-UN-PAY TRANSACTION ") = vbOK Then
                    Exit Sub
                End If
            End If
            If Val(temp0(k + 1).pay1tag0) = 2 Then
                If MsgBox("One of the Transactions you wish to un-pay to Creditors " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & vbCr & "Is part of multiple Bills Collated. " & vbCr & "You may need to ajust the collated totals" & vbCr & "Press OK To Continue  " & vbCr & "Or CANCEL To Un-Pay Manually", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " MULTI-UN-PAY TRANSACTION ") = vbCancel Then
                    Exit Sub
                End If
            End If
            ' A description starting with "#" marks a collated total, as collateBut_Click sets it.
            ' That row is treated the same as pay1tag0 = 1.
            If Mid(temp0(k + 1).dis0, 1, 1) = "#" Or Val(temp0(k + 1).pay1tag0) = 1 Then
                If MsgBox("One of the Transactions you wish to un-pay to Creditors " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & vbCr & "Is multiple Bills, paid as one total & will return as one. " & vbCr & "Press OK To Continue  " & vbCr & "Or CANCEL To fix Manually", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " MULTI-UN-PAY TRANSACTION ") = vbCancel Then
                    Exit Sub
                End If
            End If
            ' bankwarn limits the bulk-deposit warning to the first row that has one. It is set to
            ' 1 after the user accepts.
            If Trim(temp0(k + 1).bulkdep0) <> "" And bankwarn = 0 Then
                If MsgBox("Any Bulk Deposit amount or Tags will be lost!." & vbCr & "Should another transactions be part of the Bulk Deposit the amount may have to be changed manually.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground) = vbCancel Then
                    Exit Sub
                End If
                bankwarn = 1
            End If
        Next k

        '///now move
        bankwarn = 0
        ' The second pass builds one creditor record per row in credrec0 and saves it, then
        ' rewrites the source ledger record.
        For Each k In Listall.SelectedIndices
            credrec0.credcatnum0 = Trim(Format(Val(temp0(k + 1).cat0), "#000"))
            ' The invoice day is preferred. If it is zero or blank, the transaction day is used
            ' instead, for example 7 becomes "07".
            credrec0.credday0 = Trim(Format(Val(temp0(k + 1).ivDaydate0), "#00"))
            If Val(credrec0.credday0) = 0 Then
                credrec0.credday0 = Trim(Format(Val(temp0(k + 1).day0), "#00"))
            End If
            ' crdate0 is read with the year in characters 1 to 4 and the month in characters 5 and
            ' 6.
            credrec0.credmonth0 = Mid(temp0(k + 1).crdate0, 5, 2)
            credrec0.credyear0 = Mid(temp0(k + 1).crdate0, 1, 4)
            ' Invoice and order numbers are padded with spaces and cut to exactly 12 characters,
            ' so the creditor fields have a fixed width.
            credrec0.credINV0 = Mid(UCase(temp0(k + 1).inv0) & Space(12), 1, 12)
            credrec0.credord0 = Mid(UCase(temp0(k + 1).order0) & Space(12), 1, 12)
            ' The first character is uppercased and the next 29 are lowercased and padded, which
            ' gives a 30-character description.
            credrec0.creddis0 = UCase(Mid(temp0(k + 1).dis0, 1, 1)) & LCase(Mid(temp0(k + 1).dis0 & Space(30), 2, 29))
            credrec0.crednam0 = BCaseF(LCase(temp0(k + 1).nam0)) & " "
            credrec0.credBANK0 = Trim(Format(Val(temp0(k + 1).BANK0), "00"))
            credrec0.credchk0 = Mid(temp0(k + 1).chk0 & Space(10), 1, 10)
            ' Amounts become fixed-width strings, for example 12.5 becomes "000000012.50" and a
            ' tax of 3.2 becomes "000003.20".
            credrec0.credprice0 = Trim(Format(Val(temp0(k + 1).RecTot0), "#00000000.00"))
            credrec0.credpricePA0 = Trim(Format(Val(temp0(k + 1).RecPer0), "#00000000.00"))
            credrec0.credtax0 = Trim(Format(Val(temp0(k + 1).tax0), "#000000.00"))
            ' The bank-side fields are reset to zeros or blanks because the creditor entry starts
            ' unpaid and unreconciled.
            credrec0.creddeposit0 = "00000000"
            credrec0.credremit0 = "0000-000"
            credrec0.credbkrec0 = "0"
            credrec0.credlocktag0 = "0"
            credrec0.creddate0 = temp0(k + 1).crdate0
            credrec0.credrepeat0 = "   "
            credrec0.credArayRecNum0 = " "
            credrec0.credcustnum0 = temp0(k + 1).AcctSuppNum0
            credrec0.credsupplink0 = "     "
            credrec0.PayReferance0 = Space(18)
            credrec0.credAutoDDuct0 = "0"
            credrec0.spare0 = " "

            SaveNewRec("credrec.led", H, recnum, credln, lastck)

            '//change orig rec here
            filedate0 = temp0(k + 1).mon0 & "-" & temp0(k + 1).year0
            ' recnum is reassigned here to the rec0 index, and FILErecnum is the record position
            ' inside the month file.
            recnum = Val(temp0(k + 1).araynum0)
            FILErecnum = Val(rec0(recnum).recnum0)
            loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
            ' loadone fills temprec0, which is why the lock tag is read from it. The box is
            ' informational only and the move continues whatever the answer.
            If temprec0.locktag0 = "1" Then
                I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & Trim(temp0(k + 1).nam0) & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to move only.", MsgBoxStyle.Information)
            End If
            ' The entry in rec0 after ClearABKRecord is copied into temprec0. saveone then writes
            ' it back to the same position in the month file.
            ClearABKRecord(recnum)
            temprec0 = rec0(recnum)
            saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        Next k
        ' Closing multi-select mode and re-running the visibility handler redraws the list from
        ' the changed records.
        exitMultiBut_Click(Nothing, e)
        listForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Both collateBut and Button2 run this handler.
    ''' </summary>
    Private Sub collateBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles collateBut.Click, Button2.Click
        If Listall.SelectedIndices.Count = 0 Then
            Beep()
            Exit Sub
        End If
        Dim k%, catcode%, watertax@, waterperson@, waterprice@, watercheckbank%

        ' The focused row must also be selected. Its index is kept in listallindex, which is
        ' shared with the rest of the form.
        listallindex = Listall.FocusedItem.Index
        If Listall.Items(listallindex).Selected = False Then
            MsgBox("Record is not selected with Focus.  Please Re-Select One of the highlighted items and give it focus", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        catcode = 0
        watertax = 0.0
        waterperson = 0.0
        waterprice = 0.0
        watercheckbank = 0
        ' delcoll is cleared before the dialog opens, so the final loop tags records unless the
        ' dialog sets it.
        delcoll = 0
        listcount = Listall.SelectedIndices.Count
        For Each k In Listall.SelectedIndices
            If Val(temp0(k + 1).bkrec0) = 1 Then
                MsgBox("One of the Transactions you wish to Collate is reconciled. " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & vbCr & " You must un-reconcile and check your bank totals before Collating.", MsgBoxStyle.Critical, " COLLATING TRANSACTION ")
                Exit Sub
            End If
            ' The first selected row's bank becomes the reference, and every later row must match
            ' it.
            If watercheckbank = 0 Then
                watercheckbank = Val(temp0(k + 1).BANK0)
            End If
            If watercheckbank <> CInt(Val(temp0(k + 1).BANK0)) Then
                MsgBox("One of the Transactions you wish to Collate " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & "- is not in same Bank Number as first selected transaction. " & vbCr & "Transactions must be all in the same bank", MsgBoxStyle.Critical, " COLLATING TRANSACTION ")
                Exit Sub
            End If
            ' The first row's category fixes the type. Above 100 every row must be income,
            ' otherwise every row must be an expense.
            If catcode = 0 Then
                catcode = Val(temp0(k + 1).cat0)
            End If
            If catcode > 100 Then
                If Val(temp0(k + 1).cat0) < 101 Then
                    MsgBox("One of the Transactions you wish to Collate " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & "- is not an Income. " & vbCr & "Transactions must be all Income or all Expense", MsgBoxStyle.Critical, " Category Type must be the same ")
                    Exit Sub
                End If
            Else
                If Val(temp0(k + 1).cat0) > 100 Then
                    MsgBox("One of the Transactions you wish to Collate " & vbCr & Trim(temp0(k + 1).inv0) & " " & Trim(temp0(k + 1).nam0) & "- is not an Expense. " & vbCr & "Transactions must be all Income or all Expense", MsgBoxStyle.Critical, " Category Type must be the same ")
                    Exit Sub
                End If
            End If
            ' The totals are kept as Decimal, for example taxes of 1.50 and 2.25 add up to 3.75
            ' with no floating-point drift.
            watertax = watertax + CDec(Val(temp0(k + 1).tax0))
            waterperson = waterperson + CDec(Val(temp0(k + 1).RecPer0))
            waterprice = waterprice + CDec(Val(temp0(k + 1).RecTot0))
        Next k

        ' After For Each ends, k still holds the last index visited, so the total is built on the
        ' last selected row.
        recnum = Val(temp0(k + 1).araynum0)
        FILErecnum = Val(rec0(recnum).recnum0)
        catnum = Val(rec0(recnum).cat0)
        ' Year and month are joined before comparing, for example "2023" and "04" give 202304. A
        ' different month switches the default month so the record can be edited.
        If Not Val(rec0(recnum).year0 & rec0(recnum).mon0) = Val(dateyear0 & datemonth0) Then
            MsgBox(" The Default Month has been changed to " & rec0(recnum).mon0 & datedash0 & rec0(recnum).year0 & " to Edit this record ", MsgBoxStyle.Information, " CHANGE TRANSACTION ")
            datemonth0 = rec0(recnum).mon0
            dateyear0 = rec0(recnum).year0
        End If
        filedate0 = datemonth0 & datedash0 & dateyear0
        loadone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)
        If temprec0.locktag0 = "1" Then
            ' Unlike the move handler, Cancel here stops the collation before anything is changed.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel)
            If I = vbCancel Then
                Exit Sub
            End If
        End If
        collrecnum = FILErecnum

        ' Invariant culture keeps the decimal point as "." whatever the regional settings are.
        temprec0.tax0 = watertax.ToString(System.Globalization.CultureInfo.InvariantCulture)
        temprec0.RecPer0 = waterperson.ToString(System.Globalization.CultureInfo.InvariantCulture)
        temprec0.RecTot0 = waterprice.ToString(System.Globalization.CultureInfo.InvariantCulture)
        ' The "#" prefix is toggled. It is added to a plain description and removed from one that
        ' already has it.
        If Mid(temprec0.dis0, 1, 1) = "#" Then
            temprec0.dis0 = Mid(temprec0.dis0, 2)
        Else
            temprec0.dis0 = "#" & temprec0.dis0
        End If
        temprec0.pay1tag0 = "2"
        ' colltotrecnum0 holds the total record's file position padded to five digits, for example
        ' 42 becomes "00042".
        temprec0.colltotrecnum0 = Format(collrecnum, "00000")
        newrec = 5
        listreturn = 1
        ' newrec = 5 and listreturn = 1 are set just before the modal dialog opens. The loop below
        ' runs only after the dialog closes, and it reads delcoll, reconcilColl and bulkDepBox as
        ' its results.
        inputform.ShowDialog()

        '//now load the zero rec and save the changes
        For Each k In Listall.SelectedIndices
            recnum = Val(temp0(k + 1).araynum0)
            FILErecnum = Val(rec0(recnum).recnum0)
            ' Each row is reloaded from its own month file, which may differ from the default
            ' month chosen above.
            Dim collfiledate As String = rec0(recnum).mon0 & datedash0 & rec0(recnum).year0
            loadone(collfiledate & ".LG3", 0, FILErecnum, 1, RCln)
            If delcoll = 0 Then
                ' Each collated row gets the dialog's bulk deposit text and today's reconcile
                ' date, and it points back to the total record.
                temprec0.bulkdep0 = inputform.bulkDepBox.Text
                If reconcilColl = 1 Then
                    temprec0.bkrec0 = "1"
                End If
                temprec0.reconDate0 = dateday0 & "/" & datemonth0 & "/" & dateyear0
                temprec0.pay1tag0 = "2"
                temprec0.colltotrecnum0 = Format(collrecnum, "00000")
                ' rec0 is updated as well as the file, so the list reflects the change without a
                ' reload.
                rec0(recnum) = temprec0
                saveone(collfiledate & ".LG3", 0, FILErecnum, 1, RCln)
            Else
                ClearABKRecord(recnum)
                temprec0 = rec0(recnum)
                saveone(collfiledate & ".LG3", 0, FILErecnum, 1, RCln)
                ' After the cleared record is saved, its month in rec0 is set to " 0".
                rec0(recnum).mon0 = " 0"
            End If
        Next k
        ' These flags are shared with inputform and reset here, so a later collation does not
        ' inherit them.
        reconcilColl = 0
        collrecnum = 0
        delcoll = 0

        ' After the refresh, the form is brought forward and focus goes back to the list.
        exitMultiBut_Click(Nothing, e)
        refreshBut_Click(Nothing, Nothing)
        Listall.Select()
        Me.Visible = True
        Me.BringToFront()
        Me.Activate()
    End Sub

End Class
End Namespace
