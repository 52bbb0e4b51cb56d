Imports System.Drawing.Printing
''' <summary>
''' The Diary's pages, printed from the linked Phone book custForm: doctype 4 the diary list, 5 one
''' appointment, 6 the to-do list, 7 one to-do record. CNT 6 prints only the selected rows. They
''' have their own PrintDocument, so the Phone's own printing is untouched.
''' </summary>
Partial Public Class custForm
    Friend WithEvents DiaryPrintDoc As New PrintDocument
    Private diaryTitle As String
    Private diaryHeads() As String
    ''' <summary>
    ''' Holds one string array per printed row, either a list row's column texts or a label and
    ''' value pair for a single record.
    ''' </summary>
    Private diaryRows As New List(Of String())
    ''' <summary>
    ''' Index of the next row in diaryRows to print; it carries over between PrintPage calls so each
    ''' page resumes where the previous one stopped.
    ''' </summary>
    Private diaryRowNext As Integer
    ''' <summary>
    ''' Left offsets from the margin for up to six columns; cells past the sixth are never printed,
    ''' and the last column runs to the margin width.
    ''' </summary>
    Private ReadOnly diaryCols() As Integer = {0, 55, 140, 195, 340, 490}

    ' Under Mono a picker that only hides itself (Me.Hide() while Modal) never returns from
    ' ShowDialog; a DialogResult ends it as Windows does.
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        MyBase.SetVisibleCore(value)
        ' Only a hide with no result yet becomes Cancel, so a result the picker already set is
        ' kept.
        If Not value AndAlso Modal AndAlso DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
    End Sub

    ' The Diary sets DiaryModule.doctype; custForm's own doctype is the Phone's.
    Public Sub printtype()
        ' Clearing diaryHeads matters because PrintPage takes a Nothing heading as the sign to
        ' print label and value rows.
        diaryRows.Clear()
        diaryHeads = Nothing
        ' Mid from position 6 drops the first five characters of the sales combo text; the rest
        ' names the user in every title.
        Dim user As String = Trim(Mid(mainWindow.salesCombo.Text, 6))
        Select Case DiaryModule.doctype
            Case 4
                diaryTitle = "Diary " & user & "   " & Format(mainWindow.Calendar.SelectionStart, "dd-MM-yyyy")
                ' The end date is added only when the calendar selection spans more than one day.
                If mainWindow.Calendar.SelectionEnd.Date <> mainWindow.Calendar.SelectionStart.Date Then diaryTitle &= " to " & Format(mainWindow.Calendar.SelectionEnd, "dd-MM-yyyy")
                diaryListRows(mainWindow.diarylist, listEndi)
            Case 5
                diaryTitle = "Appointment " & user
                diaryRecordRows(listArray0(dyListIndex))
            Case 6
                diaryTitle = "To Do List " & user & "   " & Format(Now, "dd-MM-yyyy")
                ' DyFoundEndi gives the number of rows read from the to-do list, as listEndi does
                ' for the diary list.
                diaryListRows(todoForm.ToDoList, DyFoundEndi)
            Case 7
                diaryTitle = "To Do " & user
                diaryRecordRows(diaryArray0(arrayrecnum))
            Case Else
                Exit Sub
        End Select
        ' A zero from PrinterSetup ends the job before anything is printed.
        If PrinterSetup(DiaryPrintDoc, True) = 0 Then Exit Sub
        If paperbin IsNot Nothing Then DiaryPrintDoc.DefaultPageSettings.PaperSource = paperbin
        ' Both counters are reset before Print, so each job starts at row 0 and page 1.
        diaryRowNext = 0 : pageNum = 1
        DiaryPrintDoc.Print()
    End Sub

    ' The list's own column texts, as it shows them: every row, or with CNT 6 the selected ones.
    Private Sub diaryListRows(ByVal list As ListView, ByVal endi As Integer)
        Dim c, n As Integer
        ReDim diaryHeads(list.Columns.Count - 1)
        For c = 0 To list.Columns.Count - 1
            diaryHeads(c) = Trim(Replace(list.Columns(c).Text, "*", ""))
        Next
        For n = 0 To endi - 1
            ' Rows are read by 0-based index up to endi - 1, so endi must not exceed the list's
            ' item count.
            If CNT <> 6 OrElse list.SelectedIndices.Contains(n) Then
                Dim item As ListViewItem = list.Items(n)
                ' SubItems(0) is the item's own text, so cells hold every column in display order.
                Dim cells(item.SubItems.Count - 1) As String
                For c = 0 To item.SubItems.Count - 1
                    cells(c) = Trim(item.SubItems(c).Text)
                Next
                diaryRows.Add(cells)
            End If
        Next
    End Sub

    ' One record: every field of the appointment form, as label and value.
    Private Sub diaryRecordRows(ByVal rec As DiaryModule.diaryRec)
        Dim add = Sub(label As String, value As String) diaryRows.Add(New String() {label, Trim(value)})
        add("Date", Trim(rec.day0) & "-" & Trim(rec.month0) & "-" & Trim(rec.year0))
        add("Time", rec.time0)
        add("Duration", Trim(rec.min0) & " min")
        add("Name", rec.name0)
        add("First Name", rec.first0)
        add("Contact", rec.contact0)
        add("Address", rec.address0)
        add("City", Trim(rec.city0) & "  " & Trim(rec.postCode0))
        add("Phone", rec.phone0)
        add("Mobile", rec.mob0)
        add("Account", rec.custNo0)
        add("Last Invoice", rec.LastInvNo0)
        ' An alarm0 value of 1 prints the alarm time; any other value prints Off.
        If Val(rec.alarm0) = 1 Then add("Alarm", rec.alarmtime0) Else add("Alarm", "Off")
        If Val(rec.todo0) = 1 Then
            add("To Do", "Priority " & Trim(rec.priority0))
            add("Do By", Trim(rec.todoDay0) & "-" & Trim(rec.todoMonth0) & "-" & Trim(rec.todoYear0))
        Else
            add("To Do", "No")
        End If
        add("Description", rec.description0)
    End Sub

    Private Sub DiaryPrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles DiaryPrintDoc.PrintPage
        Dim x As Integer = e.MarginBounds.Left
        Dim y As Integer = e.MarginBounds.Top
        Dim wide As Integer = e.MarginBounds.Width
        Dim c As Integer
        ' The shared font settings are set again on every page, because the loop below changes
        ' them.
        PFontName = "Arial" : PFontBold = True : PFontSize = 12 : PForeColor = Color.Black : PDrawWidth = 0.5
        PrintText(e, diaryTitle, x, y)
        PFontSize = 8 : PFontBold = False
        ' Placed at x + wide, the right edge of the margin bounds.
        PrintText(e, bizName & "   Page " & pageNum.ToString, x + wide, y + 4, False)
        y = y + 30
        PFontSize = 9
        If diaryHeads IsNot Nothing Then
            PFontBold = True
            For c = 0 To diaryHeads.Length - 1
                If c < diaryCols.Length Then PrintText(e, diaryFit(e, diaryHeads(c), c, wide), x + diaryCols(c), y)
            Next
            PFontBold = False
            y = y + 18
            ' The underline sits 3 points above where the first row starts.
            PrintLine(e, x, y - 3, x + wide, y - 3)
        End If
        Do While diaryRowNext < diaryRows.Count
            Dim cells() As String = diaryRows(diaryRowNext)
            If diaryHeads Is Nothing Then
                PFontBold = True : PrintText(e, cells(0), x, y) : PFontBold = False
                ' The value is printed 130 points right of the bold label, in the remaining width.
                TextLongprint(e, cells(1), wide - 130, x + 130, y, 20, 16)
            Else
                For c = 0 To cells.Length - 1
                    If c < diaryCols.Length Then PrintText(e, diaryFit(e, cells(c), c, wide), x + diaryCols(c), y)
                Next
                y = y + 16
            End If
            diaryRowNext = diaryRowNext + 1
            ' diaryRowNext has already moved past the row just printed, so the next page starts
            ' with the following row.
            If y > e.MarginBounds.Bottom - 16 Then Exit Do
        Loop
        e.HasMorePages = diaryRowNext < diaryRows.Count
        pageNum = pageNum + 1
    End Sub

    ' Cuts a cell to its column's width.
    Private Function diaryFit(ByVal e As PrintPageEventArgs, ByVal text As String, ByVal col As Integer, ByVal wide As Integer) As String
        ' For example, column 1 gets 140 - 55 - 6 = 79 points; the last column runs to wide.
        Dim room As Integer = If(col < diaryCols.Length - 1, diaryCols(col + 1), wide) - diaryCols(col) - 6
        ' One character is cut per pass until the text fits or is empty.
        Do While Len(text) > 0 AndAlso TextWidth(e, text) > room
            text = Strings.Left(text, Len(text) - 1)
        Loop
        Return text
    End Function
End Class
