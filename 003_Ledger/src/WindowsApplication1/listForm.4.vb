' Drives a virtual-mode transaction list and the buttons around it. Listall_RetrieveVirtualItem
' builds each row on demand from the 1-based temp0 array, and a category above 100 decides both
' the row colour and whether the deposit or remit amount is shown. The month buttons and the date
' label change datemonth0/dateyear0 and call TaxYearSet, calling loadYearFile only when taxyear
' differs from loadedyear, then refresh through listForm_VisibleChanged. The tagged/untagged
' buttons switch the total labels between the stored list totals and sums over the selected rows.
' Add and change load from a month file named month, dash, year plus ".led", set the shared flags
' newrec and listreturn, then hand off to catform or inputform and hide this form.
Imports System
Imports RareFind.DigitalDocumentCreation
Imports System.Security.Permissions

Namespace WindowsApplication1
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

#Region " LIST ALL TRANSACTIONS SETUP"

    ''' <summary>
    ''' e.ItemIndex is zero-based but temp0 is read at e.ItemIndex + 1, so row 0 shows temp0(1).
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        e.Item = New ListViewItem(temp0(e.ItemIndex + 1).araynum0)

        ' Categories above 100 get blue shades and the rest green; the lighter shade is used only
        ' when bkrec0 is 1 and bankcolor is 1.
        If Val(temp0(e.ItemIndex + 1).cat0) > 100 Then
            If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 And bankcolor = 1 Then
                e.Item.ForeColor = Color.DodgerBlue
            Else
                e.Item.ForeColor = Color.MediumBlue
            End If
        Else : If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 And bankcolor = 1 Then
                e.Item.ForeColor = Color.LimeGreen
            Else
                e.Item.ForeColor = Color.DarkGreen
            End If
        End If

        ' The stripe follows the 1-based position, so row 0 (position 1) is grey 240 and row 1 is
        ' white.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(240, 240, 240)
        End If
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).mon0 & "-" & temp0(e.ItemIndex + 1).day0))
        ' The category number is shown with the name looked up in cat0 by that same numeric value,
        ' giving a cell such as "105-" followed by the name.
        e.Item.SubItems.Add((Val(temp0(e.ItemIndex + 1).cat0)).ToString & "-" & Trim(cat0(Val(temp0(e.ItemIndex + 1).cat0)).catnam0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).nam0))
        ' crdate0 is split into characters 1–4 and 5–6, joined by a dash.
        e.Item.SubItems.Add(Mid(temp0(e.ItemIndex + 1).crdate0, 1, 4) & "-" & Mid(temp0(e.ItemIndex + 1).crdate0, 5, 2))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).inv0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).chk0))
        ' Uses the same above-100 test as the colour, so blue rows show deposit0 and green rows
        ' show remit0.
        If Val(temp0(e.ItemIndex + 1).cat0) > 100 Then
            e.Item.SubItems.Add(temp0(e.ItemIndex + 1).deposit0)
        Else : e.Item.SubItems.Add(temp0(e.ItemIndex + 1).remit0)
        End If
        ' Rub is a shared field that is overwritten for every row; it only supplies the Y/N
        ' reconciled flag after the bank code.
        If Val(temp0(e.ItemIndex + 1).bkrec0) = 1 Then
            Rub = "Y"
        Else
            Rub = "N"
        End If
        e.Item.SubItems.Add(temp0(e.ItemIndex + 1).BANK0 & "-" & Rub)
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).RecPer0, "currency"))
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).tax0, "currency"))
        e.Item.SubItems.Add(Format(temp0(e.ItemIndex + 1).RecTot0, "currency"))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).dis0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).bankname0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).branchdep0))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).accountdep0))

    End Sub

    ''' <summary>
    ''' The first character of the previous sort column's header is dropped, which removes the "*"
    ''' added on an earlier click, before the new column is marked.
    ''' </summary>
    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then : Exit Sub : End If
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)

        sort = e.Column
        ' Column 3's header is rewritten with the tempENDI count before the star is added, so it
        ' still gets the star when it is the sort column.
        Listall.Columns(3).Text = "   Name   ( " & tempENDI.ToString & " Loaded )"
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text

        If (Listall.Items.Count < 1) Then
            Beep()
        Else
            ' The focused row, or row 0 when none is focused, is stored as the 1-based listallnum,
            ' and its araynum0 is stored in recnum before resetlistall runs.
            If Listall.FocusedItem Is Nothing Then listallindex = 0 Else listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).araynum0)
            resetlistall()
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so its fields and list state survive until it is shown
    ''' again.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        abkform.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Maximized restores to 1020x718; a smaller normal window is set to that size; otherwise the
    ''' window maximizes. For example, 800x600 becomes 1020x718, and the next click maximizes
    ''' because a height of 718 is not below 710.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal : Height = 718 : Width = 1020 : Listall.Focus() : Exit Sub
        End If
        If Height < 710 And Width < 1010 Then
            Height = 718 : Width = 1020
        Else
            WindowState = FormWindowState.Maximized
        End If
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Both exit buttons reuse the title-bar exit path.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click, exitbut2.Click
        texitbut_Click(0, e)
        Exit Sub

    End Sub
#End Region
#Region "datelabel_Click"
    Private Sub dateMupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMupbut.Click
        Cursor = Cursors.WaitCursor
        ' Str puts a leading space before positive numbers, which LTrim removes. "12" becomes
        ' "13", fails the test of 12 or less, and rolls to "01" of the next year.
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) + 1)), 2)
        If Val(datemonth0) > 12 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
            datemonth0 = "01"
        End If
        TaxYearSet()
        datelabelset()
        ' loadedyear is updated before loadYearFile, so repeated clicks within one tax year do not
        ' reload the file.
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            loadYearFile()
        End If
        Listall.Focus()
        ' The VisibleChanged handler is called directly to rebuild the list for the new month.
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub
    Private Sub dateMdnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMdnbut.Click
        Cursor = Cursors.WaitCursor
        ' "01" becomes "00", which is below 1, so the month rolls to "12" and the year drops by
        ' one.
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) - 1)), 2)
        If Val(datemonth0) < 1 Then
            dateyear0 = LTrim(Str(Val(dateyear0) - 1))
            datemonth0 = "12"
        End If
        TaxYearSet()
        datelabelset()
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            loadYearFile()
        End If
        Listall.Focus()
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub
    Private Sub datelabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datelabel.Click
        Cursor = Cursors.WaitCursor
        ' Str of the year has a leading space, so Mid from position 2 takes the four digits.
        dateday0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Day(Microsoft.VisualBasic.DateAndTime.Now))), 2)
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Month(Microsoft.VisualBasic.DateAndTime.Now))), 2)
        dateyear0 = Mid(Str(Microsoft.VisualBasic.DateAndTime.Year(Microsoft.VisualBasic.DateAndTime.Now)), 2, 4)
        TaxYearSet()
        datelabelset()
        If Val(taxyear) <> loadedyear Then
            loadedyear = Val(taxyear)
            loadYearFile()
        End If
        Listall.Focus()
        listForm_VisibleChanged(0, e)
        Cursor = Cursors.Arrow
    End Sub
    Sub datelabelset()
        datelabel.Text = datemonth0 & datedash0 & dateyear0
        ' Yellow flags that the displayed month is not todayDate0, the current month.
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then : datelabel.BackColor = Color.Yellow : Else : datelabel.BackColor = Color.White : End If
    End Sub
#End Region
#Region " LISTBUTS TagS AND TOTALS CATS"

    ''' <summary>
    ''' Lavender labels show the whole-list totals listper, listtax and listtot, which are computed
    ''' elsewhere.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click

        perLabel.BackColor = Color.Lavender
        taxLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        perLabel.Text = Format(listper, "currency")
        taxLabel.Text = Format(listtax, "currency")
        totLabel.Text = Format(listtot, "currency")
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Yellow labels mark totals over the selected rows only; SelectedIndices are zero-based, hence
    ''' I + 1 into temp0.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        perLabel.BackColor = Color.Yellow
        taxLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        I = 0
        sublisttot = 0
        sublisttax = 0
        sublistper = 0
        sublistTotLessPerTax = 0
        For Each I In Listall.SelectedIndices
            ' tax is first the ratio RecTot0/tax0 and then (RecTot0 − RecPer0) divided by that
            ' ratio. For example, RecTot0 110, tax0 10 and RecPer0 0 give a ratio of 11.0000, a
            ' tax of 10.0000 and a taxxper of 100.00.
            If Val(temp0(I + 1).tax0) <> 0 And Val(temp0(I + 1).RecTot0) <> 0 Then
                tax = Format(Val(temp0(I + 1).RecTot0) / Val(temp0(I + 1).tax0), "0.0000")
                tax = Format((Val(temp0(I + 1).RecTot0) - Val(temp0(I + 1).RecPer0)) / CDec(tax), "0.0000")
            Else
                tax = 0
            End If

            taxxper = Format((Val(temp0(I + 1).RecTot0) - Val(temp0(I + 1).RecPer0)) - CDec(tax), "0.00")
            ' When listtype is above 1, every selected row adds. Otherwise categories of 100 or
            ' less subtract and higher categories add, so the result is a net figure.
            If listtype > 1 Then
                sublisttot = sublisttot + CDec(Val(temp0(I + 1).RecTot0))
                sublisttax = sublisttax + CDec(Val(temp0(I + 1).tax0))
                sublistper = sublistper + CDec(Val(temp0(I + 1).RecPer0))
                sublistTotLessPerTax = sublistTotLessPerTax + taxxper
            Else
                If Val(temp0(I + 1).cat0) < 101 Then
                    sublisttot = sublisttot - CDec(Val(temp0(I + 1).RecTot0))
                    sublistper = sublistper - CDec(Val(temp0(I + 1).RecPer0))
                    sublisttax = sublisttax - CDec(Val(temp0(I + 1).tax0))
                    sublistTotLessPerTax = sublistTotLessPerTax - taxxper
                Else
                    sublisttot = sublisttot + CDec(Val(temp0(I + 1).RecTot0))
                    sublistper = sublistper + CDec(Val(temp0(I + 1).RecPer0))
                    sublisttax = sublisttax + CDec(Val(temp0(I + 1).tax0))
                    sublistTotLessPerTax = sublistTotLessPerTax + taxxper
                End If
            End If
        Next I
        ' Only the per, tax and total sums are shown.
        perLabel.Text = Format(sublistper, "currency")
        taxLabel.Text = Format(sublisttax, "currency")
        totLabel.Text = Format(sublisttot, "currency")

        Listall.Focus()
    End Sub
#End Region
#Region "preview"

    ''' <summary>
    ''' Any click on the list reverts the labels to the whole-list totals.
    ''' </summary>
    Private Sub Listall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listall.Click
        nottagbut_Click(0, e)
    End Sub

    Private Sub Listall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown
        ' Enter runs reconcile only while reconcileBut is visible, and SuppressKeyPress stops the
        ' ListView from also handling the key; any other key resets the totals.
        If reconcileBut.Visible = True And e.KeyData = Keys.Enter Then : e.SuppressKeyPress = True : reconcileBut_Click(" ", e)
        Else : nottagbut_Click(0, e)
        End If
    End Sub
#End Region
#Region "add new Record"
    ''' <summary>
    ''' Runtime errors from here on are ignored, and execution continues with the next statement.
    ''' </summary>
    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click, addbut2.Click

        On Error Resume Next
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then
            ' Yes keeps the displayed month, No switches to the current month through
            ' datelabel_Click, and Cancel aborts the add.
            H = MsgBox("PLEASE CHECK Press YES to add to " & datemonth0 & datedash0 & dateyear0 & " Or  NO For current month " & todayDate0, MsgBoxStyle.Critical + MsgBoxStyle.YesNoCancel, " ADD NEW RECORD")
            If H = MsgBoxResult.Cancel Then : Exit Sub
            Else : If H = MsgBoxResult.No Then
                    datelabel_Click(0, e)
                    Application.DoEvents()
                End If
            End If
        End If

        filedate0 = datemonth0 & datedash0 & dateyear0
        ' H is passed in the second argument position; if it comes back above zero, it is passed
        ' in the third position with 1 to load that record into temprec0, which then supplies
        ' lastrecin.
        loadone(filedate0 & ".led", H, 0, 0, RCln)

        If H > 0 Then
            loadone(filedate0 & ".led", 0, H, 1, RCln)
            lastrecin = Trim(cat0(Val(temprec0.cat0)).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            recnum = Val(temp0(listallnum).araynum0)
        End If

        ' recnum falls back to 1 so that later code has a nonzero index.
        If recnum = 0 Then : recnum = 1 : End If
        ' newrec = 1 and listreturn = 1 are shared flags read after this form hands off.
        newrec = 1
        listreturn = 1
        catform.ShowDialog()
        Me.BringToFront()
        ' catform leaves catnum at zero when no category is chosen; newrec is then cleared and
        ' this form stays visible.
        If catnum > 0 Then
            inputform.Show() : Me.Hide()
        Else
            newrec = 0

        End If
    End Sub
#End Region
#Region "change record"
    ''' <summary>
    ''' Editing needs exactly one selected row, and that row must also be the focused one.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click, changebut2.Click
        If (Listall.Items.Count < 1) Then : Beep() : Exit Sub : End If
        If Listall.FocusedItem Is Nothing Then listallindex = -1 Else listallindex = Listall.FocusedItem.Index
        If listallindex < 0 OrElse (Listall.Items(listallindex).Selected = 0 Or Listall.SelectedIndices.Count > 1) Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        listallnum = listallindex + 1

        recnum = Val(temp0(listallnum).araynum0)
        If recnum = 0 Then : recnum = 1 : End If
        ' The lock is checked here against the in-memory rec0 and again below against temprec0
        ' loaded from the file, so a record marked reconciled in either copy is refused.
        If Val(bank0(Val(rec0(recnum).BANK0)).reconlock0) = 1 And Val(rec0(recnum).bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to change is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & _
            " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " CHANGE TRANSACTION ") : Exit Sub
        End If
        FILErecnum = Val(rec0(recnum).recnum0)
        catnum = Val(rec0(recnum).cat0)
        ' When the record's year and month differ from the displayed ones, the displayed month is
        ' switched so that filedate0 names the record's own month file.
        If Val(rec0(recnum).year0 & rec0(recnum).mon0) <> Val(dateyear0 & datemonth0) Then
            MsgBox(" The Default Month has been changed to " & rec0(recnum).mon0 & datedash0 & rec0(recnum).year0 & " to Edit this record ", MsgBoxStyle.Information, " CHANGE TRANSACTION ")
            datemonth0 = rec0(recnum).mon0
            dateyear0 = rec0(recnum).year0
        End If
        filedate0 = datemonth0 & datedash0 & dateyear0

        loadone(filedate0 & ".led", 0, FILErecnum, 1, RCln)

        ' A locktag0 of "1" means the record is already marked in use; OK proceeds anyway and
        ' Cancel aborts.
        If temprec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information) : If I = MsgBoxResult.Cancel Then : Exit Sub
            End If
        End If

        If Val(bank0(Val(temprec0.BANK0)).reconlock0) = 1 And Val(temprec0.bkrec0) = 1 Then
            MsgBox(" The Transaction you wish to change is reconciled locked for " & Trim(rec0(recnum).nam0) & vbCr & _
            " You must unlock and be careful with bank totals.", MsgBoxStyle.Critical, " CHANGE TRANSACTION ") : Exit Sub
        End If

        ' The record is marked in use and written back to its month file before inputform opens.
        temprec0.locktag0 = "1"
        saveone(filedate0 & ".led", 0, FILErecnum, 1, RCln)
        newrec = 0
        listreturn = 1


        inputform.Show()
        Listall.Select()
        Me.Hide()
    End Sub
#End Region
#Region "MOVEING"
    ''' <summary>
    ''' The other panels are disabled while movePanel is open, and movem/movey start at the
    ''' displayed month.
    ''' </summary>
    Private Sub movebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles movebut.Click
        movePanel.Visible = True
        movePanel.BringToFront()
        listPanel.Enabled = False
        totalPanel.Enabled = False
        Listall.Enabled = False
        toppanel.Enabled = False

        moveLabel.Text = datemonth0 & datedash0 & dateyear0
        movem = Val(datemonth0)
        movey = Val(dateyear0)
    End Sub

    ''' <summary>
    ''' Re-enables exactly the panels that movebut_Click disabled.
    ''' </summary>
    Private Sub moveexitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveexitbut.Click
        movePanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        Listall.Enabled = True
        toppanel.Enabled = True
    End Sub

#End Region

End Class
End Namespace
