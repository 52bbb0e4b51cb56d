' Draws the printed pages behind the employee form: a title box, a letterhead built from HEAD0
' records and a logo, a paged employee list, and two empty ruled form layouts. Each routine passes
' the print argument e to drawing helpers and styles output by setting the form-level PFont, PDraw
' and PFore values first, so the order of assignments decides how each item looks. printEmploylist
' keeps its place in J and pageNum between calls, so each call prints the next page of the list.
' PrintListLine moves the caller's vertical position forward by reference.
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' w shifts the whole box sideways. The caption is centred on w+390; for w=0 and a caption 200
    ''' wide it starts at x 290.
    ''' </summary>
    Public Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle((e), w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        ' The width is measured after the 16pt bold font is set, so it matches the caption as
        ' drawn.
        Dim Y As Integer = TextWidth((e), captions)
        PrintText((e), captions, CInt(w + 390 - Y / 2), 18)
        PFontSize = 8
        PFontBold = False
        Dim a As String = Trim(HEAD0(1).textdata0)
        PrintText((e), a, w + 35, 42)
        a = Format(Now, "Long Date")
        PrintText((e), a, w + 735, 42, False)
        ' Str puts a space before a positive number, so page 2 prints as "PAGE 2".
        a = "PAGE" & Str(pageNum)
        PrintText((e), a, w + 35, 11)
    End Sub
    Public Sub PrintLetterhead(ByVal e)

        ' Any error shows a message and jumps to the colour reset, so later output is not left in
        ' a record's colour.
        On Error GoTo l0

        ' A width or height below 1 is written back into HEAD0(17) as "5", so the logo always gets
        ' a visible size and the fix stays for later prints.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"
        PrintImage((e), (LogoImage), Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        Dim StartCount As Integer
        ' Records 1 to 8 each describe one letterhead line: its font, style flags, colour, text
        ' and position. A flag counts as on only when its value is 1.
        For StartCount = 1 To 8
            PFontName = Trim(HEAD0(StartCount).fontname0)
            PFontSize = (Val(Trim(HEAD0(StartCount).sizenum0)))
            ' An empty or non-numeric size gives Val 0, which falls back to 8pt.
            If PFontSize = 0 Then PFontSize = 8
            PFontBold = (Val(Trim(HEAD0(StartCount).boldtype0)) = 1)
            PFontItalic = (Val(Trim(HEAD0(StartCount).ittype0)) = 1)
            PFontUnderline = (Val(Trim(HEAD0(StartCount).underline0)) = 1)
            PForeColor = Color.FromName(Trim(HEAD0(StartCount).colorname0))
            PrintText((e), Trim(HEAD0(StartCount).textdata0), CInt(Val(HEAD0(StartCount).leftpos0)), CInt(Val(HEAD0(StartCount).toppos0)),)
        Next
        PForeColor = Color.Black
        Exit Sub
l0:
        MsgBox(" Error in Letter Head " & Str(Err.Number) & Err.Description)
        PForeColor = Color.Black
    End Sub

    Public Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As Image, ByVal LeftPos As Integer, _
                          ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)

        ' Drawing errors, such as a missing image, are silently skipped.
        On Error Resume Next
        ' The alinex/aliney offsets are added, so images shift with the rest of the output.
        PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)
    End Sub

    ''' <summary>
    ''' Called once per page. J is the 1-based index of the next record in employtemparay0 and is
    ''' kept between calls, with 0 meaning start. pageNum above 0 on return means more pages follow;
    ''' it is set back to 0 once the list ends.
    ''' </summary>
    Public Sub printEmploylist(ByVal e)

        If J = 0 Then J = 1

        On Error GoTo L1
        If CNT = 6 Then
            PrintTopBox((e), "Selected " & BCaseF(LCase(toplabel.Text), 0), 0)
        Else
            PrintTopBox((e), BCaseF(LCase(toplabel.Text), 0), 0)
        End If
        PFontSize = 10 : PFontBold = True : PFontItalic = True
        Dim YSpace As Integer = 5
        Dim I As Integer = 70
        Dim aa As String = "Name"
        PrintText((e), aa, 40, I, True)
        aa = "Address" : PrintText((e), aa, 250, I, True)
        aa = "Email / N.O.Kin" : PrintText((e), aa, 655, I, False)
        aa = "Phone " : PrintText((e), aa, 675, I, True)
        I = I + 20 : PDrawWidth = 1.5 : PrintLine((e), 30, I, 765, I) : PDrawWidth = 1
        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False
        I = I + 5 : PFontSize = 8
        ' NB   "aray0"  is used for print
        ' here employtemparay0 'is printed from two different sources 
        '        first the searched index and second showing selected items 
        '        (NB flagged in employlist)

        If CNT = 6 Then  ' selected CNT =6 show all selected list
            Do Until J > employtempendi
                ' List items are 0-based while records are 1-based, hence J - 1.
                If employlist.Items(J - 1).Selected = True Then
                    PrintListLine((e), I, J)
                    ' J moves past the printed row before the jump, so the next page does not
                    ' repeat it. A break happens only when rows beyond J remain.
                    If I > 1050 And J < employtempendi Then J = J + 1 : pageNum = pageNum + 1 : GoTo l0
                End If
                J = J + 1
            Loop
        Else
            Do Until J > employtempendi
                PrintListLine((e), I, J)
                J = J + 1
                ' J is already advanced here, so the test uses <=. With 40 records, passing y 1050
                ' after row 30 leaves J at 31, which breaks the page.
                If I > 1050 And J <= employtempendi Then pageNum = pageNum + 1 : GoTo l0
            Loop
        End If
        ' Reaching this point means every row was printed, so no further page is requested.
        pageNum = 0
l0:
        PDrawWidth = 0.25
        ' Vertical divider from the header rule at y 90 down to the last row.
        PrintLine((e), 660, 90, 660, I)
        ' Moves up 2 so the heavy bottom rule covers the last row's thin separator.
        I = I - 2 : PDrawWidth = 1 : PrintLine((e), 30, I, 765, I) : PDrawWidth = 0.25
        ' On a continued page the totals are skipped and only the continuation note is printed.
        If pageNum > 0 Then
            I = I + 10
            aa = "*** MORE ON NEXT PAGE ***"
            PrintText((e), aa, 5, I)
            Exit Sub
        End If
        I = I + 10 : PFontBold = True
        If CNT = 6 Then
            ' Selected mode counts selected list items, not the records scanned.
            aa = "Total Listed =" & Str(employlist.SelectedIndices.Count)
            PrintText((e), aa, 300, I, False)
        Else
            aa = "Total Listed =" & Str(employtempendi)
            PrintText((e), aa, 300, I, False)
        End If

        PFontBold = False
        employlist.Focus()
        Exit Sub

' Resetting pageNum on error stops further pages, the same as a finished list.
L1:     MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' T is advanced by 13 + 15 + 2 = 30 per record, so a row starting at 95 leaves T at 125 for
    ''' the next.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        PFontBold = True
        TextLongprint(e, UCase(Trim(employtemparay0(AC).name0)) & "  " & Trim(employtemparay0(AC).first0) & "  " & Trim(employtemparay0(AC).middle0), 170, 30, T, 1, 0, 0)
        PFontBold = False
        Dim aa As String = Trim(employtemparay0(AC).add0) & "  " & Trim(employtemparay0(AC).city0) & " " & Trim(employtemparay0(AC).State0) & "  " & Trim(employtemparay0(AC).post0)
        PrintText(e, aa, 200, T)
        aa = Trim(employtemparay0(AC).email0)
        PrintText(e, aa, 660, T, False)
        PFontBold = True
        If Trim(employtemparay0(AC).ph0) <> "" Then
            aa = "Ph   " & Trim(employtemparay0(AC).ph0)
            PrintText((e), aa, 665, T, True)
        End If
        PFontBold = False
        T = T + 13
        ' Only "M" and "O" are mapped; any other code, including blank, prints as female.
        If employtemparay0(AC).sex0 = "M" Then A = "Male  " Else A = "female"
        If employtemparay0(AC).sex0 = "O" Then A = "Other "
        ' st and ptm are indexed by the numeric codes; a non-numeric code gives index 0.
        aa = A & " - " & st(Val(employtemparay0(AC).salarytype0)) & " - " & ptm(Val(employtemparay0(AC).payterm0)) & " -- " & Trim(employtemparay0(AC).jobtitle0)
        PrintText((e), aa, 100, T)
        PFontBold = True
        ' Spouse name and fax share the second line of the email column.
        aa = Trim(employtemparay0(AC).spousename0) & " " & Trim(employtemparay0(AC).fax0)
        PrintText((e), aa, 660, T, False)
        If Trim(employtemparay0(AC).MOB0) <> "" Then
            aa = "Mob " & Trim(employtemparay0(AC).MOB0)
            PrintText((e), aa, 665, T, True)
        End If
        PFontBold = False
        T = T + 15
        PDrawWidth = 0.25
        PrintLine((e), 30, T, 765, T)
        T = T + 2
    End Sub

    ''' <summary>
    ''' Draws the empty ruled long form. The first box's left and top come from HEAD0(1) width0 and
    ''' height0.
    ''' </summary>
    Public Sub PrintlongformBoxs(ByVal e)
        PDrawWidth = 0.8 : PrintRectangle((e), Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        PrintRectangle((e), 15, 225, 455, 100, 0, 5)
        PrintRectangle((e), 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        ' Five rules 25 apart split the 150-high box into six rows; the rule at x 630 splits it
        ' into two columns.
        PrintLine((e), 485, 225, 770, 225)
        PrintLine((e), 485, 250, 770, 250)
        PrintLine((e), 485, 275, 770, 275)
        PrintLine((e), 485, 300, 770, 300)
        PrintLine((e), 485, 325, 770, 325)
        PrintLine((e), 630, 200, 630, 350)
        ' The body runs from y 367 to 1000 (367 + 633), and the column rules below stop at 1000 to
        ' match.
        PDrawWidth = 0.8 : PrintRectangle((e), 15, 367, 755, 633, 0, 0)
        PDrawWidth = 0.4
        PrintLine((e), 75, 380, 75, 1000)
        PrintLine((e), 460, 380, 460, 1000)
        PrintLine((e), 550, 380, 550, 1000)
        PrintLine((e), 630, 380, 630, 1000)
        PrintLine((e), 675, 380, 675, 1000)
        PDrawWidth = 0.8
        ' Footer band from 1000 to 1110, split at x 460 with smaller cells on each side.
        PrintRectangle((e), 15, 1000, 755, 110, 0, 0)
        PrintLine((e), 460, 1000, 460, 1110)
        PDrawWidth = 0.4
        PrintLine((e), 15, 1040, 460, 1040)
        PrintLine((e), 166, 1000, 166, 1040)
        PrintLine((e), 311, 1000, 311, 1040)
        PrintLine((e), 460, 1085, 770, 1085)
        PrintLine((e), 630, 1000, 630, 1110)
        PDrawWidth = 0.8 : PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PDrawWidth = 0.5 : PFontSize = 5
        Dim c As String = "Copyright (2017) Example Corp 0000000000"
        PrintText((e), c, 15, 1110,)
        ' The ">" marks sit just past the left edge at y 370 and 780.
        PFontSize = 10 : c = ">" : PrintText((e), c, -4, 370) : c = ">" : PrintText((e), c, -4, 780)
        PFontName = "Times New Roman" : PForeColor = Color.Black
    End Sub


    ''' <summary>
    ''' Same header as the long form, but the body ends at 845 (367 + 478) to make room for a lower
    ''' grid.
    ''' </summary>
    Public Sub PrintSTDformBoxs(ByVal e)
        PDrawWidth = 0.8 : PrintRectangle((e), Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        PrintRectangle((e), 15, 225, 455, 100, 0, 5)
        PrintRectangle((e), 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        PrintLine((e), 485, 225, 770, 225)
        PrintLine((e), 485, 250, 770, 250)
        PrintLine((e), 485, 275, 770, 275)
        PrintLine((e), 485, 300, 770, 300)
        PrintLine((e), 485, 325, 770, 325)
        PrintLine((e), 630, 200, 630, 350)
        PDrawWidth = 0.8 : PrintRectangle((e), 15, 367, 755, 478, 0, 0)
        PDrawWidth = 0.4
        PrintLine((e), 75, 380, 75, 845)
        PrintLine((e), 460, 380, 460, 845)
        PrintLine((e), 550, 380, 550, 845)
        PrintLine((e), 630, 380, 630, 845)
        PrintLine((e), 675, 380, 675, 845)
        PDrawWidth = 0.8 : PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        ' Right-side grid from 845 to 975; four rules 26 apart give five rows.
        PrintRectangle((e), 460, 845, 310, 130, 0, 0)
        PDrawWidth = 0.4
        PrintLine((e), 460, 871, 770, 871)
        PrintLine((e), 460, 897, 770, 897)
        PrintLine((e), 460, 923, 770, 923)
        PrintLine((e), 460, 949, 770, 949)
        PrintLine((e), 630, 845, 630, 975)
        ' Left box from 855 to 972, with its top 40 units split into three cells.
        PDrawWidth = 0.8 : PrintRectangle(e, 15, 855, 430, 117, 0, 5)
        PDrawWidth = 0.4
        PrintLine((e), 15, 895, 445, 895)
        PrintLine((e), 166, 855, 166, 895)
        PrintLine((e), 301, 855, 301, 895)
        PDrawWidth = 0.5 : PFontSize = 5
        Dim c As String = "Copyright (2017) Example Corp 0000000000"
        PrintText((e), c, 0, 1095,)
        PFontSize = 10 : c = ">" : PrintText((e), c, -4, 370) : c = ">" : PrintText((e), c, -4, 780)
        PFontName = "Times New Roman" : PForeColor = Color.Black
        ' Leaves the font at 8pt; the long form does not reset the size.
        PFontSize = 8
    End Sub
End Class
