' Prints supplier records onto a print page through the shared helpers PrintText, PrintLine and
' TextLongprint, which use shared pen and font state (PFontSize, PFontName, PFontBold,
' PFontItalic, PDrawWidth) that is set before each call. Printcust lays out one supplier's detail
' sheet from custrec0, with its contact slots from contactaray0 and its memo and notes. printlist
' prints one page of a columned supplier list from custtemparay0 and calls PrintListLine once per
' entry. J (the next 1-based record) and pageNum are shared and persist between calls, so the next
' call carries on where the last page stopped. P chooses between two layouts, and prContact = 1
' adds each supplier's contact lines.
Imports System.Math
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Runtime.InteropServices

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

#Region "print"
    ''' <summary>
    ''' The vertical position T starts at 30 and grows as each row is printed, while x positions 30,
    ''' 300, 630 and 760 act as fixed columns. Each row's font settings must be set before its
    ''' PrintText call.
    ''' </summary>
    Public Sub Printcust(ByVal e As Object)
        Dim L, T As Integer
        Dim tempfield As String
        ' Any runtime error jumps to err_Renamed and skips the font and pen reset at the end, so
        ' the shared print state is left as it was at the failing line.
        On Error GoTo err_Renamed
        L = 5
        T = 30

        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True

        ' Val followed by Format "0" prints the number as a whole number, for example "00123"
        ' becomes "123". Text that does not start with digits prints as "0".
        tempfield = "Supplier No: " & Format(Val(custrec0.custnum0), "0")
        PrintText(e, tempfield, 30, T)
        PFontItalic = False
        T = T + 17
        PFontSize = 10

        tempfield = UCase(Trim(custrec0.name0)) & "  " & Trim(custrec0.first0)
        PrintText(e, tempfield, 30, T)
        tempfield = Trim(custrec0.contact0)
        PrintText(e, tempfield, 760, T, False)
        PFontSize = 9
        PFontBold = False
        T = T + 17
        tempfield = Trim(custrec0.add0) & "   " & Trim(custrec0.city0) & "   " & Trim(custrec0.post0)
        PrintText(e, tempfield, 30, T)
        ' The "Ph" caption and the number are both printed only when a phone value exists, so an
        ' empty phone leaves that column blank.
        If Trim(custrec0.ph0) <> "" Then
            tempfield = "Ph "
            PrintText(e, tempfield, 630, T)
        End If
        If Trim(custrec0.ph0) <> "" Then
            tempfield = Trim(custrec0.ph0)
            PrintText(e, tempfield, 760, T, False)
        End If
        T = T + 15
        ' The second (D) address is printed only when it differs from the first. Both sides are
        ' joined with the same separator, so only the field values decide the result. T still
        ' advances below, so the row is kept even when this address is left out.
        If Trim(custrec0.add0) & "  " & Trim(custrec0.city0) & "  " & Trim(custrec0.post0) <> Trim(custrec0.Dadd0) & "  " & Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0) Then
            tempfield = Trim(custrec0.Dadd0) & "   " & Trim(custrec0.Dcity0) & "   " & Trim(custrec0.Dpost0)
            PrintText(e, tempfield, 30, T)
        End If
        If Trim(custrec0.fax0) <> "" Then
            tempfield = "Fax "
            PrintText(e, tempfield, 630, T)
        End If
        If Trim(custrec0.fax0) <> "" Then
            tempfield = Trim(custrec0.fax0)
            PrintText(e, tempfield, 760, T, False)
        End If
        T = T + 15
        ' The mobile number shares a row with the email address, which is printed on the left
        ' whether or not it is empty.
        If Trim(custrec0.MOB0) <> "" Then
            tempfield = "Mob "
            PrintText(e, tempfield, 630, T)
        End If
        If Trim(custrec0.MOB0) <> "" Then
            tempfield = Trim(custrec0.MOB0)
            PrintText(e, tempfield, 760, T, False)
        End If
        tempfield = Trim(custrec0.email0)
        PrintText(e, tempfield, 30, T)
        ' The extra row is added only when at least one of code, spare or tax number has a value.
        ' Captions come from the CodeLabel and spareLabel texts, so they follow what the form
        ' shows.
        If Trim(custrec0.code0) = "" And Trim(custrec0.spare10) = "" And Trim(custrec0.taxnum0) = "" Then
            ' no printing
        Else
            T = T + 15
            If Trim(custrec0.code0) <> "" Then
                tempfield = Trim(CodeLabel.Text) & " = " & Trim(custrec0.code0)
                PrintText(e, tempfield, 30, T)
            End If
            If Trim(custrec0.spare10) <> "" Then
                tempfield = Trim(spareLabel.Text) & " = " & Trim(custrec0.spare10)
                PrintText(e, tempfield, 300, T)
            End If

            If Trim(custrec0.taxnum0) <> "" Then
                tempfield = "ABN "
                PrintText(e, tempfield, 630, T)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                tempfield = Trim(custrec0.taxnum0)
                PrintText(e, tempfield, 760, T, False)
            End If
        End If
        T = T + 10
        PrintLine(e, 30, T + 10, 765, T + 10)

        'contacts
        I = 0
Cont_Renamed:


        ' Skips the slot whose 1-based number equals contactNum0. For example, contactNum0 = 2
        ' skips index 1.
        If Val(custrec0.contactNum0) <> I + 1 Then
            ' A slot is printed only if its name or email has text, or its phone, mobile or fax
            ' reads as a nonzero number. A number that starts with a non-digit counts as zero
            ' here.
            If Trim(contactaray0.cLine0(I).contactname0) <> "" Or Val(contactaray0.cLine0(I).cph0) <> 0 Or Val(contactaray0.cLine0(I).cMOB0) <> 0 Or Trim(contactaray0.cLine0(I).cemail0) <> "" Or Val(contactaray0.cLine0(I).cfax0) <> 0 Then

                T = T + 15
                tempfield = (I + 1).ToString & " - " & Trim(contactaray0.cLine0(I).cposition0)
                PrintText(e, tempfield, 30, T)

                If Val(contactaray0.cLine0(I).cph0) <> 0 Then
                    tempfield = "Ph "
                    PrintText(e, tempfield, 630, T)
                End If
                ' Only the caption depends on the Val test. The phone text itself is printed
                ' whatever it holds.
                tempfield = Trim(contactaray0.cLine0(I).cph0)
                PrintText(e, tempfield, 760, T, False)

                T = T + 15
                tempfield = Trim(contactaray0.cLine0(I).contactname0)
                PrintText(e, tempfield, 30, T)
                If Val(contactaray0.cLine0(I).cfax0) <> 0 Then
                    tempfield = "Fax "
                    PrintText(e, tempfield, 630, T)
                End If
                tempfield = Trim(contactaray0.cLine0(I).cfax0)
                PrintText(e, tempfield, 760, T, False)
                T = T + 15
                tempfield = Trim(contactaray0.cLine0(I).cemail0)
                PrintText(e, tempfield, 30, T)
                If Val(contactaray0.cLine0(I).cMOB0) <> 0 Then
                    tempfield = "Mob "
                    PrintText(e, tempfield, 630, T)
                End If
                tempfield = Trim(contactaray0.cLine0(I).cMOB0)
                PrintText(e, tempfield, 760, T, False)
                T = T + 5
                PrintLine(e, 30, T + 10, 765, T + 10)


            End If
        End If

        I = I + 1
        If I <= 4 Then
            GoTo Cont_Renamed
        End If

        ' The test skips the memo's first character, so a memo holding only one character counts
        ' as empty. When the test passes, the whole trimmed memo is printed.
        If Trim(Mid(memo0.TextMemo0, 2, 255)) <> "" Then
            T = T + 20
            PFontBold = True
            tempfield = "MEMO : "
            PrintText(e, tempfield, 30, T)
            PFontBold = False
            T = T + 15
            TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, T, 5, 14)
        End If
        ' Notes are printed only in the P = 0 layout and use Courier New, which is set back to
        ' Arial further down.
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, T + 10, 765, T + 10)

                T = T + 20
                PFontBold = True
                tempfield = "NOTES : "
                PrintText(e, tempfield, 30, T)
                PFontName = "Courier New"
                T = T + 15
                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, T, 100, 14)
                PFontBold = False

            End If

        End If
        ' Puts the shared font and pen back to list defaults so the next print call starts from
        ' known settings. pageNum = 0 tells the caller that no further page is needed.
        T = T + 15
        PDrawWidth = 1
        PrintLine(e, 30, T, 765, T)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25
        pageNum = 0
        custlist.Focus()

        Exit Sub
err_Renamed:
        ' Reports J, which is the list's record counter, not a position within this sheet.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
    End Sub

    ''' <summary>
    ''' Prints one page of the list. Because J carries over between calls, repeated calls continue
    ''' the list until pageNum comes back as 0.
    ''' </summary>
    Public Sub printlist(ByVal e As Object)
        Dim tempfield As String
        ' A J of 0 means a fresh list. Entries are 1-based, so printing starts at 1.
        If J = 0 Then
            J = 1
        End If

        On Error GoTo err_Renamed
        listForm.PrintTopBox(e, "Selected Suppliers", 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim L, T As Integer
        L = 5
        T = 70

        tempfield = "Name"
        PrintText(e, tempfield, 40, T)
        tempfield = "Address"
        PrintText(e, tempfield, 250, T)
        ' The column headings match the layout that PrintListLine uses for the same value of P.
        If P = 0 Then
            tempfield = "Contact / Email / Mobile "
            PrintText(e, tempfield, 500, T)
            tempfield = "Numbers"
            PrintText(e, tempfield, 680, T)
        Else
            tempfield = "Contact"
            PrintText(e, tempfield, 480, T)
            tempfield = "Mobile"
            PrintText(e, tempfield, 585, T)
            tempfield = "Phone / Fax"
            PrintText(e, tempfield, 670, T)
        End If
        T = T + 20

        PDrawWidth = 1.5
        PrintLine(e, 30, T, 765, T)
        PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        T = T + 5
        PFontSize = 8

        ' With CNT = 6, only entries selected in custlist are printed. List item J - 1 matches
        ' custtemparay0(J), so the list and the array must stay in the same order.
        If CNT = 6 Then

            While J <= custtempendi
                If custlist.Items(J - 1).Selected = True Then
                    PrintListLine(e, T, J)
                    ' When an entry ends below y = 1050 and entries remain, the page stops. J has
                    ' already moved past the printed entry, so the next page resumes with the next
                    ' one. For example, with custtempendi = 40, if entry 25 ends at T = 1060, J
                    ' becomes 26 and pageNum goes up by 1.
                    If T > 1050 And J < custtempendi Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo exit2
                    End If
                End If
                J = J + 1
            End While
        Else
            While J <= custtempendi
                PrintListLine(e, T, J)
                J = J + 1
                ' J has already been incremented here, so J <= custtempendi tests the same thing
                ' as J < custtempendi does in the selected branch.
                If T > 1050 And J <= custtempendi Then
                    pageNum = pageNum + 1
                    GoTo exit2

                End If
            End While
        End If
        ' Reaching this line means every entry was printed, so the list is marked complete.
        pageNum = 0
exit2:
        ' Draws the column separators from just under the heading rule down to the last printed
        ' row. The one at 565 appears only in the P <> 0 layout.
        PDrawWidth = 0.25
        If P <> 0 Then
            PrintLine(e, 565, 90, 565, T)
        End If
        PrintLine(e, 660, 90, 660, T)

        T = T - 2
        PDrawWidth = 1
        PrintLine(e, 30, T, 765, T)
        PDrawWidth = 0.25
        ' A page that is not the last gets a continuation note and returns without a total.
        If pageNum > 0 Then
            T = T + 10
            tempfield = "*** MORE ON NEXT PAGE ***"
            PrintText(e, tempfield, 5, T)
            Exit Sub
        Else
            T = T + 10
            PFontBold = True
            If CNT = 6 Then
                ' The selected-only mode counts custlist selections. The full mode reports
                ' custtempendi, which is the number of entries.
                tempfield = "Total Listed =" & Str(custlist.SelectedIndices.Count)
                PrintText(e, tempfield, 300, T, False)
            Else
                tempfield = "Total Listed =" & Str(custtempendi)
                PrintText(e, tempfield, 300, T, False)
            End If
            PFontBold = False
        End If
        custlist.Focus()

        Exit Sub
err_Renamed:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        ' Resetting pageNum after an error stops any further pages from being requested.
        pageNum = 0

    End Sub



    ''' <summary>
    ''' Prints one supplier entry, where AC is its 1-based index in custtemparay0. T is passed
    ''' ByRef, so printlist sees the new position for its page-break test. The two layout blocks are
    ''' exclusive because P is not changed between them.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)

        Dim tempfield As String
        Dim i As Integer

        If P <> 0 Then

            PFontBold = True


            tempfield = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, tempfield, 30, T)
            ' With prContact = 0, the record's own contact, mobile and phone go on the name row.
            ' With prContact = 1, those columns are left out here and the per-contact lines are
            ' printed below.
            If prContact = 0 Then
                tempfield = Trim(custtemparay0(AC).contact0)
                PrintText(e, tempfield, 560, T, False)
            End If
            PFontBold = False


            If prContact = 0 Then
                If Trim(custtemparay0(AC).MOB0) <> "" Then
                    tempfield = "M " & Trim(custtemparay0(AC).MOB0)
                    PrintText(e, tempfield, 655, T, False)
                End If
                If Trim(custtemparay0(AC).ph0) <> "" Then
                    tempfield = "P " & Trim(custtemparay0(AC).ph0)
                    PrintText(e, tempfield, 665, T)
                End If
            End If
            T = T + 13
            tempfield = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, tempfield, 90, T)

            tempfield = "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, tempfield, 570, T)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                tempfield = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, tempfield, 665, T)
            End If
        End If

        If P = 0 Then
            PFontBold = True

            tempfield = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, tempfield, 30, T)
            PFontBold = False
            tempfield = Trim(custtemparay0(AC).email0)
            PrintText(e, tempfield, 655, T, False)


            T = T + 13
            ' As on the detail sheet, the D address row is filled only when it differs from the
            ' main address. T still advances, so the row is kept either way.
            If Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0) <> Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0) Then
                tempfield = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
                PrintText(e, tempfield, 90, T)
            End If


            PFontBold = True

            tempfield = Trim(custtemparay0(AC).contact0)
            PrintText(e, tempfield, 560, T, False)
            PFontBold = False
            If Trim(custtemparay0(AC).MOB0) <> "" Then
                tempfield = "M " & Trim(custtemparay0(AC).MOB0)
                PrintText(e, tempfield, 655, T, False)
            End If
            If Trim(custtemparay0(AC).ph0) <> "" Then
                tempfield = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, tempfield, 665, T)
            End If


            T = T + 13
            tempfield = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, tempfield, 90, T)

            tempfield = "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, tempfield, 570, T)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                tempfield = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, tempfield, 665, T)
            End If
        End If
        If prContact = 1 Then

            ' ReDim without Preserve resets all five slots, so contacts from the previous supplier
            ' cannot carry over if the load fills fewer slots.
            ReDim contactaray0.cLine0(4)

            ' Loads this supplier's contacts by supplier number into contactaray0 before the slots
            ' are read.
            rwmod.loadone("SNamecont.bw1", 0, Val(custtemparay0(AC).custnum0), 13, 750)
            I = 0
            Do While I <= 4

                If P = 0 Then

                    ' Only the P = 0 layout skips the slot matching contactNum0 and adds a fax
                    ' row. The other layout prints every slot that passes the content test.
                    If Val(custtemparay0(AC).contactNum0) <> I + 1 Then

                        If Trim(contactaray0.cLine0(I).contactname0) <> "" Or Val(contactaray0.cLine0(I).cph0) <> 0 Or Trim(contactaray0.cLine0(I).cemail0) <> "" Or Val(contactaray0.cLine0(I).cMOB0) <> 0 Then
                            T = T + 13

                            PFontBold = True
                            tempfield = (I + 1).ToString & " - " & Trim(contactaray0.cLine0(I).contactname0)
                            PrintText(e, tempfield, 560, T, False)
                            PFontBold = False

                            ' The "P" and "M" captions are printed even when the number is empty,
                            ' unlike on the detail sheet.
                            tempfield = "P " & Trim(contactaray0.cLine0(I).cph0)
                            PrintText(e, tempfield, 665, T)


                            tempfield = Trim(contactaray0.cLine0(I).cemail0)
                            PrintText(e, tempfield, 90, T)


                            tempfield = "M " & Trim(contactaray0.cLine0(I).cMOB0)
                            PrintText(e, tempfield, 655, T, False)

                        End If

                        ' The fax row is added for any slot with a nonzero fax, even if the
                        ' content test above printed nothing for that slot. It puts the contact's
                        ' position beside the fax number.
                        If Val(contactaray0.cLine0(I).cfax0) <> 0 Then

                            T = T + 13
                            tempfield = Trim(contactaray0.cLine0(I).cposition0)
                            PrintText(e, tempfield, 655, T, False)
                            tempfield = "F " & Trim(contactaray0.cLine0(I).cfax0)
                            PrintText(e, tempfield, 665, T)
                        End If

                    End If
                Else

                    If Trim(contactaray0.cLine0(I).contactname0) <> "" Or Val(contactaray0.cLine0(I).cph0) <> 0 Or Trim(contactaray0.cLine0(I).cemail0) <> "" Or Val(contactaray0.cLine0(I).cMOB0) <> 0 Then

                        T = T + 13
                        PFontBold = True
                        tempfield = (I + 1).ToString & " - " & Trim(contactaray0.cLine0(I).contactname0)
                        PrintText(e, tempfield, 560, T, False)
                        PFontBold = False


                        tempfield = "P " & Trim(contactaray0.cLine0(I).cph0)
                        PrintText(e, tempfield, 665, T)


                        tempfield = Trim(contactaray0.cLine0(I).cemail0)
                        PrintText(e, tempfield, 90, T)


                        tempfield = "M " & Trim(contactaray0.cLine0(I).cMOB0)
                        PrintText(e, tempfield, 655, T, False)


                    End If

                End If
                I = I + 1
            Loop
        End If

        ' Each entry ends with a thin rule. T finishes 17 points below the entry's last row, which
        ' is where the next entry or the page-break test begins.
        T = T + 15
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T = T + 2


    End Sub
#End Region


    ''' <summary>
    ''' Minimizes the form without closing it.
    ''' </summary>
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized

    End Sub


End Class
