Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Outlook
Imports C1.Win.C1Spell
Imports DigitalDocumentCreation

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents Listall As System.Windows.Forms.ListView
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents taxLabel As System.Windows.Forms.Label
    Friend WithEvents perLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Shows the whole-list totals held in listper, listtax and listtot, on a green background, so
    ''' the footer no longer reflects only the tagged rows.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nottagbut.Click
        perLabel.BackColor() = Color.Honeydew
        taxLabel.BackColor() = Color.Honeydew
        totLabel.BackColor() = Color.Honeydew
        perLabel.Text = Format(listper, "currency")
        taxLabel.Text = Format(listtax, "currency")
        totLabel.Text = Format(listtot, "currency")
        Listall.Focus()
    End Sub
    ''' <summary>
    ''' Adds up RecTot0, tax0 and RecPer0 over the selected rows only, and shows them in yellow to
    ''' mark a partial total. The sublist totals are zeroed first because PayBut_Click also
    ''' accumulates into them.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles taggedbut.Click

        perLabel.BackColor() = Color.Yellow
        taxLabel.BackColor() = Color.Yellow
        totLabel.BackColor() = Color.Yellow
        I = 0
        sublisttot = 0 :  sublisttax = 0 :  sublistper = 0

        ' A ListView index of 0 is the first row, which is temp0(1).
        For Each I In Listall.SelectedIndices
            sublisttot += CDec(Val(temp0(I + 1).RecTot0))
            sublisttax += CDec(Val(temp0(I + 1).tax0))
            sublistper += CDec(Val(temp0(I + 1).RecPer0))
        Next
        perLabel.Text = Format(sublistper, "currency")
        taxLabel.Text = Format(sublisttax, "currency")
        totLabel.Text = Format(sublisttot, "currency")
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Any plain click reverts the footer to whole-list totals, so yellow totals last only until
    ''' the next click.
    ''' </summary>
    Private Sub Listall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.Click
        nottagbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' A double-click pays the clicked row, but only when fewer than two rows are selected. This
    ''' stops a double-click from starting a multi-row payment by accident.
    ''' </summary>
    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.DoubleClick
        nottagbut_Click(0, e)
        If Listall.SelectedIndices.Count < 2 Then
            PayBut_Click(0, e)
        End If
    End Sub

    ''' <summary>
    ''' Every key press resets the footer, and Enter starts a payment for the current selection,
    ''' which may be one row or several.
    ''' </summary>
    Private Sub Listall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then
            PayBut_Click(0, e)
        End If
    End Sub
    ''' <summary>
    ''' Opens the customer form for the last remembered row, listallnum, rather than the current
    ''' selection, and hides this list until that form brings it back.
    ''' </summary>
    Private Sub addbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        CT = 0
        multiOnly = 0
        recnum = Val(temp0(listallnum).recnum0)
        custForm.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Edits one unpaid transaction. The focused row must also be the only selected row, so the
    ''' record being edited is unambiguous.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changebut.Click
        multiOnly = 0
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected")
            Exit Sub
        End If
        listallindex = Listall.FocusedItem.Index
        If Listall.Items(listallindex).Selected = False Or Listall.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        listallnum = listallindex + 1
        If Trim(temp0(listallnum).Age0) = "Paid" Then
            MsgBox("The Selected record is PAID and can not be Changed!")
            Exit Sub
        End If
        recnum = Val(temp0(listallnum).recnum0)
        custrecnum = Val(temp0(listallnum).supplier0)
        ' Loads the supplier into custrec0 and the transaction into temprec0. Both are read from
        ' disk, so another user's recent changes are seen.
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        loadone("credrec.led", 0, recnum, 1, RCln)
        ' A lock tag of 1 only produces a warning; the edit still goes ahead.
        If Val(temprec0.locktag0) = 1 Then
            MsgBox("The selected Transactions may be open by anther user please check if so press exit when input box shows!", MsgBoxStyle.Critical)
        End If
        rec0(recnum) = temprec0
        temp0(listallnum) = temprec0
        ' The tag is set after the cache copies are made and then saved to disk, marking the
        ' record as open to other users.
        temprec0.locktag0 = "1"
        saveone("credrec.led", 0, recnum, 1, RCln)
        catnum = Val(rec0(recnum).cat0)
        CredNew = 0
        listreturn = 1
        ' The modal dialog blocks here, so the refresh runs only after input finishes.
        inputform.ShowDialog()
        Listall.Focus()
        RefreshBut_Click(e, Nothing)
    End Sub

    ''' <summary>
    ''' Starts a payment for one row or for several rows of the same supplier. The focused row must
    ''' be among the selected rows, and it decides which supplier receives the remittance.
    ''' </summary>
    Private Sub PayBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayBut.Click
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Record Was Not Selected")
            Exit Sub
        End If
        sublisttot = 0 :  sublisttax = 0 :  sublistper = 0
        multiOnly = 0
        If Listall.FocusedItem Is Nothing Then Beep() : Exit Sub
        listallindex = Listall.FocusedItem.Index
        If Listall.SelectedIndices.Count > 0 And Listall.Items(listallindex).Selected = False Then
            MsgBox("The Select Transaction is not Highlighted please reselect!")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        listallnum = listallindex + 1
        recnum = Val(temp0(listallnum).recnum0)
        custrecnum = Val(temp0(listallnum).supplier0)
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        ' When the focused row is flagged to pay a linked account, the link number replaces the
        ' supplier number, and the user may cancel. For example, supplier 12 with supplink0 30 and
        ' SupPay0 1 pays account 30.
        If CInt(Val(temp0(listallnum).supplink0)) > 0 And Val(temp0(listallnum).SupPay0) = 1 Then
            custrecnum = Val(temp0(listallnum).supplink0)
            If MsgBox("The Linked Supplier Account " + custrecnum.ToString + " will be used for the Remittance. " + vbCr + " As per the last transaction highlighted!", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else : custrecnum = Val(temp0(listallnum).supplier0)
        End If
        If Trim(temp0(listallnum).Age0) = "Paid" Then
            MsgBox("The Selected record is already PAID and can not be Changed!")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        multiOnly = 0
        ' Each selected row must be unpaid and belong to the chosen account, either as its own
        ' supplier or through its link. A row matched only through its link must also be flagged
        ' to pay linked.
        If Listall.SelectedIndices.Count > 1 Then
            For Each I In Listall.SelectedIndices
                If Trim(temp0(I + 1).Age0) = "Paid" Then
                    MsgBox("One of the Selected records is PAID and can not be Changed!")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                ElseIf custrecnum = Val(temp0(I + 1).supplier0) Or custrecnum = Val(temp0(I + 1).supplink0) Then
                    If custrecnum = Val(temp0(I + 1).supplink0) And Val(temp0(I + 1).SupPay0) = 0 Then
                        MsgBox("One of the selected records from a linked account was not tagged as pay linked!")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Else
                    MsgBox("One of the selected records was NOT from the same supplier!")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Unless the company setup pays wages as one total, any WAGE, WAGETAX, SUPER or
                ' DEDDUCTION row sets multiOnly to 1 for the input form.
                If Val(CompSetup0.PayTotWageAsOne0) = 0 Then
                    If UCase(Trim(temp0(I + 1).order0)) = "WAGE" Then : multiOnly = 1 : End If
                    If UCase(Trim(temp0(I + 1).order0)) = "WAGETAX" Then : multiOnly = 1 : End If
                    If UCase(Trim(temp0(I + 1).order0)) = "SUPER" Then : multiOnly = 1 : End If
                    If UCase(Trim(temp0(I + 1).order0)) = "DEDDUCTION" Then : multiOnly = 1 : End If
                End If
            Next
            CredNew = 5
            payendi = Listall.SelectedIndices.Count
            I = 0 :  J = 1 :  CNT = 0
            ' paynum has room for count + 2 entries. The focused record goes in slot 1 and the
            ' others fill slots 2 onward, because J starts at 1 and is incremented before each
            ' store. For example, with focused record 40 and others 12 and 55 in list order,
            ' paynum becomes (–, 40, 12, 55, –).
            ReDim paynum(payendi + 1)
            For Each I In Listall.SelectedIndices
                K = Val(temp0(I + 1).recnum0)
                loadone("credrec.led", 0, K, 1, RCln)
                ' CNT makes the lock warning appear at most once, however many selected records
                ' are already tagged.
                If Val(temprec0.locktag0) = 1 And CNT = 0 Then
                    CNT = 1
                    MsgBox("One of the Transactions may be open by anther user please check!." + vbCr + "( If so ) press exit when input box shows!" + vbCr + "Or Just continue if not. ", MsgBoxStyle.Critical)
                End If
                rec0(K) = temprec0
                temp0(I + 1) = temprec0
                temprec0.locktag0 = "1"
                saveone("credrec.led", 0, K, 1, RCln)
                If Val(temp0(I + 1).recnum0) = recnum Then
                    paynum(1) = recnum
                    sublisttot += CDec(Val(temp0(I + 1).RecTot0))
                    sublisttax += CDec(Val(temp0(I + 1).tax0))
                    sublistper += CDec(Val(temp0(I + 1).RecPer0))
                Else
                    J += 1
                    paynum(J) = Val(temp0(I + 1).recnum0)
                    sublisttot += CDec(Val(temp0(I + 1).RecTot0))
                    sublisttax += CDec(Val(temp0(I + 1).tax0))
                    sublistper += CDec(Val(temp0(I + 1).RecPer0))
                End If
            Next
        Else
            ' A single-row payment uses mode 4 instead of 5 and locks just that record. paynum and
            ' the sublist totals are not filled here.
            CredNew = 4
            loadone("credrec.led", 0, recnum, 1, RCln)
            If Val(temprec0.locktag0) = 1 Then
                MsgBox("The selected Transactions may be open by anther user please check!." + vbCr + "( If so ) press exit when input box shows!" + vbCr + "Or Just continue if not. ", MsgBoxStyle.Critical)
            End If
            rec0(recnum) = temprec0
            temp0(listallnum) = temprec0
            temprec0.locktag0 = "1"
            saveone("credrec.led", 0, recnum, 1, RCln)
        End If
        Listall.Focus()
        Me.Cursor = Cursors.Default

        listreturn = 1
        inputform.ShowDialog()
        RefreshBut_Click(e, Nothing)
    End Sub

    ''' <summary>
    ''' Deletes one unpaid transaction, keeps a copy for undelete, and removes its total from the
    ''' supplier's balance.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles deletebut.Click
        ' H starts at 0 so that, when no lock prompt is shown, the cancel test that follows cannot
        ' match.
        H = 0
        Listall.Focus()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected")
            Exit Sub
        End If

        listallindex = Listall.FocusedItem.Index
        If Listall.Items(listallindex).Selected = False Or Listall.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        listallnum = listallindex + 1
        If Trim(temp0(listallnum).Age0) = "Paid" Then
            MsgBox("The Selected record is PAID and can not be Deleted!")
            Exit Sub
        End If
        recnum = Val(temp0(listallnum).recnum0)
        loadone("credrec.led", 0, recnum, 1, RCln)
        If Val(temprec0.locktag0) = 1 Then H = MsgBox("This Transactions may be open by anther user please check? if not press OK to Delete!", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
        If H = vbCancel Then Exit Sub
        rec0(recnum) = temprec0
        ' The lock tag is cleared only in the cache copy, which is what UNDELETE0 keeps.
        rec0(recnum).locktag0 = "0"
        H = MsgBox("Do you wish to delete " + Trim(rec0(recnum).nam0) + vbCr + Format(rec0(recnum).RecTot0, "currency"), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, " DELETE TRANSACTION ")
        If H = vbCancel Then Exit Sub
        delnum = recnum
        UNDELETE0 = rec0(recnum)
        ' The cleared record is written to the same slot on disk. The cache entry is then marked
        ' with category "-1", and this mark is not saved.
        ClearcredRecord(recnum)
        temprec0 = rec0(recnum)
        saveone("credrec.led", 0, recnum, 1, RCln)
        rec0(recnum).cat0 = "-1"
        H = Val(UNDELETE0.supplier0)
        loadone("Snamedata.bw3", 0, H, 10, custln)
        ' Wage rows and employee suppliers do not affect the balance. For others, the total is
        ' subtracted and stored with at least ten integer digits, so 1500.00 less 250.50 is stored
        ' as "0000001249.50".
        If UCase(Trim(UNDELETE0.order0)) <> "WAGE" And custrec0.employtag0 <> "E" Then
            custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) - Val(UNDELETE0.RecTot0), "#0000000000.00")
        End If
        ' The supplier file is written only when the loaded supplier has a name, but the in-memory
        ' balance is updated either way.
        If Trim(custrec0.name0) <> "" Then
            saveone("Snamedata.bw3", 0, H, 10, custln)
        End If
        custaray0(H).pointBAL0 = custrec0.pointBAL0
        ' When the last row is deleted, recnum moves to the row above, so the reloaded list has an
        ' existing record to return to.
        If listallindex + 1 = Listall.Items.Count Then
            recnum = Val(temp0(listallnum - 1).recnum0)
        End If
        listForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Restores the last deleted transaction, but only if its slot on disk is still empty.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles undeletebut.Click
        Listall.Focus()
        ' A delnum of 0 means nothing is waiting to be restored.
        If delnum = 0 Then
            Beep()
            Exit Sub
        End If
        recnum = delnum
        loadone("credrec.led", 0, recnum, 1, RCln)
        ' A non-blank name means a new record has taken the slot, so restoring would overwrite it.
        ' The pending undelete is dropped.
        If Trim(temprec0.nam0) <> "" Then
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", MsgBoxStyle.Critical)
            delnum = 0
            Exit Sub
        End If
        rec0(recnum) = UNDELETE0
        temprec0 = rec0(recnum)
        saveone("credrec.led", 0, recnum, 1, RCln)
        H = Val(temprec0.supplier0)
        loadone("Snamedata.bw3", 0, H, 10, custln)
        ' Reverses the balance change made by delete, under the same wage and employee rules, by
        ' adding the total back.
        If UCase(Trim(temprec0.order0)) <> "WAGE" And custrec0.employtag0 <> "E" Then
            custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + Val(temprec0.RecTot0), "#0000000000.00")
        End If
        If Trim(custrec0.name0) <> "" Then
            saveone("Snamedata.bw3", 0, H, 10, custln)
        End If
        custaray0(H).pointBAL0 = custrec0.pointBAL0
        ' Recomputes the age of the restored record before the list is reloaded.
        AgeRecord(recnum)
        listForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Asks for a search category in catform. If the user does not exit, the find panel is shown
    ''' and the list and total panels are locked while searching.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBut.Click
        CredNew = 2
        listreturn = 1
        catform.ShowDialog()
        listreturn = 0
        Me.BringToFront()
        If catexit = 1 Then
            Exit Sub
        End If
        ' An empty search string is replaced by one space in both finddata and A.
        If finddata = "" Then
            finddata = " " : A = finddata
        End If
        findPanel.Visible = True
        listPanel.Enabled = False
        totalPanel.Enabled = False
    End Sub

    ''' <summary>
    ''' Prints the list as document type 4. With several rows selected, CNT becomes the Yes result
    ''' to print only those rows, or 0 to print every row, and the footer switches to the selected
    ''' totals.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printBut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" + vbCr + "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
            If CNT <> vbYes Then CNT = 0
            taggedbut_Click(0, e)
        End If

        doctype = 4
        printtype()
        Me.Activate()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Moves the sort marker "*" from the current column header to column 3, reloads every row, and
    ''' prints as document type 5.
    ''' </summary>
    Sub spreadbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spreadbut.Click
        Listall.Select()
        ' Drops the first character of the old sort column's header, which is expected to be the
        ' "*" added here.
        Listall.Columns(sort).Text = Mid$(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        sort = 3
        Listall.Columns(sort).Text = "*" + Listall.Columns(sort).Text
        ' The focused record is remembered before reloading, so the reload can find it again.
        If Listall.FocusedItem IsNot Nothing Then
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).recnum0)
        End If
        allbut_Click(sender, e)
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        doctype = 5
        printtype()
        Me.Activate()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Minimizes the list window without closing or hiding it.
    ''' </summary>
    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub


End Class
