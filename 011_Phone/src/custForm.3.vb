' Prints customer and supplier listings and address stickers onto a print page. PrintListLine
' draws one record from custtemparay0 at vertical position T, using a layout chosen by P. When
' prContact is 1 it also loads that account's extra contacts into contactaray0 and prints them. It
' then draws a rule and moves T down so the caller can print the next record below. stickerprint
' fills one page with a grid of sticker cells from Sticker0, taking fonts and visibility from
' Stickerform. It keeps its place across pages through J and pageNum, and J must be 0 to start a
' fresh run.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' T is passed ByRef, so each record adds its own height and the caller's cursor ends up just
    ''' below this record's separator line; AC indexes custtemparay0.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim Wi, ct As Integer
        Dim Rub As String
        If P = 1 Then 'Workers List
            PFontBold = False
            Rub = Trim(custtemparay0(AC).fax0)
            Wi = TextWidth(e, Rub)
            ' The name line's width is whatever room is left beside the fax text. For example, a
            ' fax 60 units wide leaves 470 units for the name text starting at x 30.
            Wi = 530 - Wi
            TextLongprint(e, Trim(custtemparay0(AC).name0) & "  " & Trim(custtemparay0(AC).first0) & " -  " & Trim(custtemparay0(AC).contact0) & "  -  " & custtemparay0(AC).email0, Wi, 30, T, 1, 0, 0)

            Rub = Trim(custtemparay0(AC).fax0)
            PrintText(e, Rub, 565, T, False)
            PFontBold = False
            Rub = Trim(custtemparay0(AC).MOB0)
            PrintText(e, Rub, 660, T, False)
            If Trim(custtemparay0(AC).ph0) <> "" Then
                Rub = Trim(custtemparay0(AC).ph0)
                PrintText(e, Rub, 665, T, True)
            End If
        End If

        ' This layout sizes the name line against the contact's width instead of the fax, and adds
        ' the address to that same line.
        If P = 2 Then 'Workers List
            PFontBold = False
            Rub = Trim(custtemparay0(AC).contact0)
            Wi = TextWidth(e, Rub)
            Wi = 530 - Wi
            TextLongprint(e, Trim(custtemparay0(AC).name0) & "  " & Trim(custtemparay0(AC).first0) & " - " & Trim(custtemparay0(AC).contact0) & " - " & Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0), Wi, 30, T, 1, 0, 0)
            PFontBold = False
            Rub = Trim(custtemparay0(AC).MOB0)
            PrintText(e, Rub, 660, T, False)
            If Trim(custtemparay0(AC).ph0) <> "" Then
                Rub = Trim(custtemparay0(AC).ph0)
                PrintText(e, Rub, 665, T, True)
            End If
        End If
        ' A two-line supplier block. Contact and phones go on the first line only when prContact
        ' is 0; with prContact = 1, the contacts are printed from the loaded contact file further
        ' down.
        If P = 3 Then 'Supplier List
            PFontBold = True
            Rub = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, Rub, 30, T, True)
            If prContact = 0 Then
                Rub = Trim(custtemparay0(AC).contact0)
                PrintText(e, Rub, 560, T, False)
            End If
            PFontBold = False
            If prContact = 0 Then
                If Trim(custtemparay0(AC).MOB0) <> "" Then
                    Rub = "M " & Trim(custtemparay0(AC).MOB0)
                    PrintText(e, Rub, 655, T, False)
                End If

                If Trim(custtemparay0(AC).ph0) <> "" Then
                    Rub = "P " & Trim(custtemparay0(AC).ph0)
                    PrintText(e, Rub, 665, T, True)
                End If
            End If
            T = T + 13
            Rub = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)

            PrintText(e, Rub, 90, T, True)
            ' Val then Format "0" prints the number as a whole number. "12abc" gives 12, text with
            ' no leading digits gives 0, and a fractional value such as 12.6 is rounded to 13.
            Rub = "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, Rub, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                Rub = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, Rub, 665, T, True)
            End If
        End If

        ' Prints up to three lines. The first holds the bold name and email. The second holds the
        ' delivery address (when it differs), the contact and the phones. The last holds the main
        ' address, the supplier number and the fax.
        If P = 0 Then 'Supplier Additinal List
            PFontBold = True
            Rub = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, Rub, 30, T, True)
            PFontBold = False
            Rub = Trim(custtemparay0(AC).email0)
            PrintText(e, Rub, 655, T, False)
            T = T + 13
            ' The delivery address is printed only when its joined, trimmed text differs from the
            ' main address. The contact and phones use this same line either way.
            If Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0) <> Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0) Then
                Rub = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
                PrintText(e, Rub, 90, T, True)
            End If

            PFontBold = True
            Rub = Trim(custtemparay0(AC).contact0)
            PrintText(e, Rub, 560, T, False)
            PFontBold = False

            If Trim(custtemparay0(AC).MOB0) <> "" Then
                Rub = "M " & Trim(custtemparay0(AC).MOB0)
                PrintText(e, Rub, 655, T, False)
            End If

            If Trim(custtemparay0(AC).ph0) <> "" Then
                Rub = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, Rub, 665, T, True)
            End If
            T = T + 13
            Rub = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)

            PrintText(e, Rub, 90, T, True)
            Rub = "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, Rub, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                Rub = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, Rub, 665, T, True)
            End If
        End If

        ' The contact file is chosen by ActType0: "0" reads one file and any other value reads the
        ' other. In both cases the record is looked up by Val(custnum0).
        If prContact = 1 Then
            ' ReDim without Preserve replaces the array with five empty entries (indices 0 to 4),
            ' so nothing from the previous record remains before loading.
            ReDim contactaray0.cLine0(4)
            If custtemparay0(AC).ActType0 = "0" Then
                loadone("ANamecont.bw1", 0, Val(custtemparay0(AC).custnum0), 13, 750)
            Else
                loadone("SNamecont.bw1", 0, Val(custtemparay0(AC).custnum0), 13, 750)
            End If
            For ct = 0 To 4
                If P = 0 Or P = 3 Then
                    ' contactNum0 is 1-based, so a value of 1 matches ct = 0. The matching entry
                    ' is skipped in these two layouts.
                    If Val(custtemparay0(AC).contactNum0) <> ct + 1 Then
                        ' An entry prints if it has a name, email, phone or mobile. Phones are
                        ' tested with Val, so a number that starts with a non-digit counts as
                        ' empty here.
                        If Trim(contactaray0.cLine0(ct).contactname0) <> "" Or Val(contactaray0.cLine0(ct).cph0) <> 0 Or Trim(contactaray0.cLine0(ct).cemail0) <> "" Or Val(contactaray0.cLine0(ct).cMOB0) <> 0 Then
                            T = T + 13
                            PFontBold = True
                            Rub = CStr(ct + 1) & " - " & Trim(contactaray0.cLine0(ct).contactname0)
                            PrintText(e, Rub, 560, T, False)
                            PFontBold = False
                            Rub = "P " & Trim(contactaray0.cLine0(ct).cph0)
                            PrintText(e, Rub, 665, T, True)
                            Rub = Trim(contactaray0.cLine0(ct).cemail0)
                            PrintText(e, Rub, 90, T, True)

                            Rub = "M " & Trim(contactaray0.cLine0(ct).cMOB0)
                            PrintText(e, Rub, 655, T, False)
                        End If
                        ' The position and fax line depends only on the fax value, so it can
                        ' appear even when the line above was not printed.
                        If Val(contactaray0.cLine0(ct).cfax0) <> 0 Then
                            T = T + 13
                            Rub = Trim(contactaray0.cLine0(ct).cposition0)
                            PrintText(e, Rub, 655, T, False)
                            Rub = "F " & Trim(contactaray0.cLine0(ct).cfax0)
                            PrintText(e, Rub, 665, T, True)
                        End If

                    End If
                Else
                    ' Other layouts print one line per contact, with the email and fax joined
                    ' together, and do not skip the account's own contact number.
                    If Trim(contactaray0.cLine0(ct).contactname0) <> "" Or Val(contactaray0.cLine0(ct).cph0) <> 0 Or Trim(contactaray0.cLine0(ct).cemail0) <> "" Or Val(contactaray0.cLine0(ct).cMOB0) <> 0 Then
                        T = T + 13
                        PFontBold = True
                        Rub = CStr(ct + 1) & " - " & Trim(contactaray0.cLine0(ct).contactname0)
                        PrintText(e, Rub, 120, T, True)
                        PFontBold = False
                        Rub = Trim(contactaray0.cLine0(ct).cemail0) & "  -  F " & Trim(contactaray0.cLine0(ct).cfax0)
                        PrintText(e, Rub, 560, T, False)

                        Rub = "P " & Trim(contactaray0.cLine0(ct).cph0)
                        PrintText(e, Rub, 665, T, True)

                        Rub = "M " & Trim(contactaray0.cLine0(ct).cMOB0)
                        PrintText(e, Rub, 655, T, False)
                    End If
                End If
            Next
        End If
        ' Each record ends 15 units below its last text line with a thin rule from x 30 to 765,
        ' plus 2 units of gap before the next record.
        T = T + 15
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T = T + 2
    End Sub
    ''' <summary>
    ''' Draws one page of stickers. If stickers remain when the page fills, it adds 1 to pageNum and
    ''' exits so printing can continue on the next page from the J it reached.
    ''' </summary>
    Public Sub stickerprint(ByVal e As Object)
        Dim X, Y, r As Integer
        Dim c, Col, lnTop As Integer
        Col = 0
        ' When J is 0 the run starts fresh at Sticker0(1), on row startrow - 1: startrow 3 gives r
        ' = 2, so Y = stkPageTop + 2 * stkHeight. On later pages r keeps its default of 0, so
        ' printing resumes at the top row.
        If J = 0 Then J = 1 : r = startrow - 1
        On Error GoTo errtrap
        PFontItalic = False
        Rub = UCase(Trim(HEAD0(1).textdata0))
        Dim HeadName As String = Rub
        Do While J <= stickercount
            Y = stkPageTop + stkHeight * r
            X = stkPageLeft + stkWidth * Col
            ' If the postcode box is unchecked, the postcode prints on its own at PcodeTop. If it
            ' is checked, the postcode is added to the city line instead.
            If Stickerform.PcodeCk.Checked = False Then
                PFontItalic = False
                PFontBold = True
                PFontName = "Arial"
                PFontSize = Val(Stickerform.PcodeCombo.Text)

                If Stickerform.PcodeRightJustCk.Checked Then
                    ' Right-justified postcodes are anchored rightMargin units in from the cell's
                    ' right edge.
                    PrintText(e, Sticker0(J).post0, X + stkWidth - rightMargin, Y + PcodeTop, False)
                Else
                    PrintText(e, Sticker0(J).post0, X + LeftMargin, Y + PcodeTop, True)
                End If
            End If
            ' When the heading matches this fixed name, spare10 is printed in size 6 near the
            ' cell's top-right corner.
            If HeadName = "VELRAVAN CYNEFEN SOFTWARE" Then
                PFontName = "Arial"
                PFontItalic = False
                PFontBold = False
                PFontSize = 6
                PrintText(e, Sticker0(J).spare10, X + stkWidth - rightMargin, Y + 5, False)
            End If
            ' With an empty contact, the name moves down by the address font size; for example,
            ' size 10 shifts it 10 units. Otherwise there is no shift.
            If Trim(Sticker0(J).contact0) = "" Then
                c = Val(Stickerform.AddressCombo.Text)
            Else
                c = 0
            End If

            PFontBold = Stickerform.fontTextBox.Font.Bold
            PFontItalic = Stickerform.fontTextBox.Font.Italic
            ' Errors are ignored only while the font name is set, so an unusable name from the
            ' text box does not jump to errtrap.
            On Error Resume Next
            PFontName = Trim(Stickerform.fontTextBox.Text)
            On Error GoTo errtrap

            If Stickerform.nameck.Checked = False Then
                PFontSize = Val(Stickerform.NameCombo.Text)
                If Trim(Sticker0(J).first0) = "" Then
                    Rub = Sticker0(J).name0
                Else
                    Rub = Trim(Sticker0(J).first0) & " " & Sticker0(J).name0
                End If
                ' lnTop carries the running line position through each TextLongprint call of the
                ' block.
                lnTop = Y + BusNameTop + c
                TextLongprint(e, Rub, stkWidth - LeftMargin, X + LeftMargin, lnTop, 1, 0, 0)
            End If
            If Stickerform.AddressCk.Checked = False Then
                c = Val(Stickerform.AddressCombo.Text)
                PFontSize = c
                lnTop = Y + AddressTop
                ' The line step is CInt(c + c / 2). Size 10 gives 15, and size 11 gives 16.5,
                ' which CInt rounds to the even value 16.
                TextLongprint(e, Sticker0(J).contact0, stkWidth - LeftMargin, X + LeftMargin, lnTop, 1, CInt(c + c / 2), 0)
                TextLongprint(e, Sticker0(J).add0, stkWidth - LeftMargin, X + LeftMargin, lnTop, 1, CInt(c + c / 2), 0)
                Rub = Trim(Sticker0(J).city0)
                If Stickerform.PcodeCk.Checked Then Rub = Rub & "  " & Trim(Sticker0(J).post0)
                TextLongprint(e, Rub, stkWidth - LeftMargin, X + LeftMargin, lnTop, 1, CInt(c + c / 2), 0)
            End If

            If Stickerform.NoteCk.Checked = False Then
                c = Val(Stickerform.NoteCombo.Text)
                PFontSize = c
                Rub = Sticker0(J).Note0
                lnTop = Y + NoteTop
                TextLongprint(e, Rub, stkWidth - LeftMargin, X + LeftMargin, lnTop, 3, CInt(c + c / 2), 0)
            End If

            If Stickerform.showboxCk.Checked Then
                ' A new pen is created and disposed for each sticker whose box is shown.
                Dim newpen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2)
                e.Graphics.DrawRectangle(newpen, X + alinex, Y + aliney, stkWidth, stkHeight)
                newpen.Dispose()
            End If

            Col = Col + 1
            J = J + 1
            ' After NumColumns stickers the row advances and the column goes back to 0. The
            ' page-full check runs only at the end of a row.
            If Col = NumColumns Then
                r = r + 1
                Col = 0
                If PrintDocument1.DefaultPageSettings.Landscape Then
                    ' The page breaks when two more row heights from the row just filled would
                    ' pass 40 units above pagelenth. For example, Y 800, a step of 100 and
                    ' pagelenth 1000 gives 1000 > 960. Landscape uses stkWidth as the step, and
                    ' the break happens only if stickers remain.
                    If Y + stkWidth * 2 > pagelenth - 40 And J <= stickercount Then pageNum = pageNum + 1 : Exit Sub
                Else
                    If Y + stkHeight * 2 > pagelenth - 40 And J <= stickercount Then pageNum = pageNum + 1 : Exit Sub
                End If
            End If
        Loop
        ' Every sticker is done, so pageNum goes back to 0.
        pageNum = 0
        Exit Sub

errtrap:
        ' Reports the sticker index and error, and resets pageNum; J keeps the index where the
        ' error happened.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

End Class
