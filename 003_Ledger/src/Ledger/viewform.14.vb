' Prints two kinds of ledger report page: a single page that lists every income and expense
' category with its percentage, group and BAS codes, and a report of the records that carry one
' BAS code. The code report keeps its place between calls in shared fields: J holds the phase, H
' holds the next record index and pageNum shows whether more pages follow. Each call prints one
' page, and the next call resumes where the previous one stopped. Layout uses absolute x and y
' positions passed to shared print helpers, with the font fields assigned before the text that
' uses them.
Option Explicit On

#Region "Imports"
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports RareFind.DigitalDocumentCreation
Imports system
Imports System.IO.Path
Imports DataGridViewAutoFilter
Imports Microsoft.Office.Interop.Word
Imports IWshRuntimeLibrary
#End Region 'Imports

Imports System.Linq
Imports Microsoft.Office.Interop
Imports word = Microsoft.Office.Interop.Word
Imports Microsoft.VisualBasic
Imports System.Text.RegularExpressions

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints categories 1 to 150 on one page, two to a row. The odd number goes in the left column
    ''' and the even number in the right column, 390 further across. Rows 1 to 100 sit under the
    ''' Expense headings and rows 101 to 150 under the Income headings.
    ''' </summary>
    Sub categorycodes(e)

        On Error GoTo Printerr
        Dim xpos As Integer
        Dim ypos As Integer
        Rub = "Category BAS and Group codes"
        Call PrintTopBox(e, Rub, 0)

        xpos = 5
        ypos = 70

        PrintLine(e, 0, ypos, 775, ypos)
        ypos = ypos + 5

        PFontName = "times new roman"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Call PrintText(e, "Expense Categories", 35, ypos, True)

        Call PrintText(e, "Per%", 195, ypos, True)
        Call PrintText(e, "Group", 278, ypos, 0)
        Call PrintText(e, "BAS Codes", 300, ypos, True)

        Call PrintText(e, "Expense Categories", 425, ypos, True)

        Call PrintText(e, "Per%", 585, ypos, True)
        Call PrintText(e, "Group", 668, ypos, 0)
        Call PrintText(e, "BAS Codes", 690, ypos, True)
        PFontName = "Arial"
        ypos = ypos + 15

        PrintLine(e, 0, ypos, 775, ypos)
        PFontSize = 8
        PFontBold = 0
        PFontItalic = 0
        ypos = ypos + 5
        ' Fifty rows step through the pairs (1,2) to (99,100). Each row moves down 12, so starting
        ' at ypos 95 this section ends at 695. A name of "XXX" prints as a dotted blank. The group
        ' text comes from group0 indexed by the numeric value of catgroup0, and Val gives 0 for
        ' non-numeric text. The four BAS fields are joined with commas, so empty fields still
        ' leave their commas.
        For I = 1 To 100 Step 2
            Call PrintText(e, Trim(Str(I)), xpos, ypos, 1)
            If Trim(cat0(I).catnam0) <> "XXX" Then
                Call PrintText(e, cat0(I).catnam0, xpos + 20, ypos, 1)
            Else
                Call PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", xpos + 20, ypos, 1)
            End If
            Call PrintText(e, Trim(cat0(I).catper0) & "%", 229, ypos, 0)
            Call PrintText(e, group0(Val(cat0(I).catgroup0)), 278, ypos, 0)
            Call PrintText(e, Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40), 285, ypos, 1)

            Call PrintText(e, Trim(Str(I + 1)), xpos + 390, ypos, 1)
            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                Call PrintText(e, cat0(I + 1).catnam0, xpos + 410, ypos, 1)
            Else
                Call PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", xpos + 410, ypos, 1)
            End If
            Call PrintText(e, Trim(cat0(I + 1).catper0) & "%", 619, ypos, 0)
            Call PrintText(e, group0(Val(cat0(I + 1).catgroup0)), 668, ypos, 0)
            Call PrintText(e, Trim(cat0(I + 1).Field10) & "," & Trim(cat0(I + 1).Field20) & "," & Trim(cat0(I + 1).Field30) & "," & Trim(cat0(I + 1).Field40), 675, ypos, 1)

            ypos = ypos + 12
        Next
        ypos = ypos + 15
        PFontBold = True
        PrintLine(e, 0, ypos, 775, ypos)
        PFontName = "times new roman"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        PrintLine(e, 0, ypos, 775, ypos)
        ypos = ypos + 5
        Call PrintText(e, "Income Categories", 35, ypos, True)

        Call PrintText(e, "Per%", 195, ypos, True)
        Call PrintText(e, "Group", 278, ypos, 0)
        Call PrintText(e, "BAS Codes", 300, ypos, True)

        Call PrintText(e, "Income Categories", 425, ypos, True)
        Call PrintText(e, "Per%", 585, ypos, True)
        Call PrintText(e, "Group", 668, ypos, 0)

        Call PrintText(e, "BAS Codes", 690, ypos, True)
        PFontName = "Arial"
        ypos = ypos + 15
        PrintLine(e, 0, ypos, 775, ypos)

        ypos = ypos + 5
        PFontSize = 8
        PFontBold = 0
        PFontItalic = 0
        ' Twenty-five rows cover the pairs (101,102) to (149,150). After the income header this
        ' section starts at ypos 735 and ends at 1035.
        For I = 101 To 150 Step 2
            Call PrintText(e, Trim(Str(I)), xpos, ypos, 1)
            If Trim(cat0(I).catnam0) <> "XXX" Then
                Call PrintText(e, cat0(I).catnam0, xpos + 22, ypos, 1)
            Else
                Call PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", xpos + 20, ypos, 1)
            End If
            Call PrintText(e, Trim(cat0(I).catper0) & "%", 229, ypos, 0)
            Call PrintText(e, group0(Val(cat0(I).catgroup0)), 278, ypos, 0)
            Call PrintText(e, Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40), 285, ypos, 1)

            Call PrintText(e, Trim(Str(I + 1)), xpos + 390, ypos, 1)
            If Trim(cat0(I + 1).catnam0) <> "XXX" Then
                Call PrintText(e, cat0(I + 1).catnam0, xpos + 412, ypos, 1)
            Else
                Call PrintText(e, " . . . . . . . . . . . . . . . . . . . . . . . . . ", xpos + 410, ypos, 1)
            End If
            Call PrintText(e, Trim(cat0(I + 1).catper0) & "%", 619, ypos, 0)
            Call PrintText(e, group0(Val(cat0(I + 1).catgroup0)), 668, ypos, 0)
            Call PrintText(e, Trim(cat0(I + 1).Field10) & "," & Trim(cat0(I + 1).Field20) & "," & Trim(cat0(I + 1).Field30) & "," & Trim(cat0(I + 1).Field40), 675, ypos, 1)

            ypos = ypos + 12
        Next
        ypos = ypos + 15
        PFontBold = True
        PrintLine(e, 0, ypos, 775, ypos)
        ' The vertical rules run from the top rule at 70 down to the final ypos, which is 1050 for
        ' the fixed 150 categories. They are drawn last, once that height is known.
        PrintLine(e, 1, 70, 1, ypos)
        PrintLine(e, 193, 70, 193, ypos)
        PrintLine(e, 231, 70, 231, ypos)
        PrintLine(e, 280, 70, 280, ypos)
        'left line for rates and second colume
        PrintLine(e, 385, 70, 385, ypos)
        PrintLine(e, 390, 70, 390, ypos)
        PrintLine(e, 583, 70, 583, ypos)
        PrintLine(e, 621, 70, 621, ypos)
        PrintLine(e, 670, 70, 670, ypos)
        'right line for rates and second colume
        PrintLine(e, 775, 70, 775, ypos)
        ' The category list fits on one page, so pageNum is reset to 0 both here and in the error
        ' handler.
        pageNum = 0

        Exit Sub
Printerr:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Prints one page of the report for the BAS code held in C, then returns. It is called again
    ''' for each further page. J = 0 marks the first call and starts the report.
    ''' </summary>
    Sub BAScodeReport(e As Object)

        On Error GoTo Printerr
        Dim xpos As Integer
        Dim ypos As Integer
        Dim rep As Decimal

        ' Factor turning a GST amount into the gross amount: a rate of 10 gives 110 / 10 = 11. A
        ' zero rate leaves it at 0.
        If Val(AllSetup0.taxdefault0) <> 0 Then rep = (100 + Val(AllSetup0.taxdefault0)) / Val(AllSetup0.taxdefault0)

        Rub = "BAS Code " & C & " Report For "

        A = Trim(Str(StartDateNum))
        B = Trim(Str(EndDateNum))
        ' The title shows characters 5 to 6, then a dash, then characters 1 to 4 of each date
        ' number. For example, 12345678 is shown as 56-1234.
        Rub = Rub & Mid(A, 5, 2) & "-" & Mid(A, 1, 4) & " to " & Mid(B, 5, 2) & "-" & Mid(B, 1, 4)
        Call PrintTopBox(e, Rub, 0)

        PFontSize = 8
        PFontBold = False
        PFontItalic = True
        ypos = 70
        PFontBold = True
        ' The note printed above the headers depends on the code: one set of codes gets the
        ' personal-amount note and another set gets the pure-GST multiplier note.
        If C = "G13" Or C = "G14" Or C = "G3" Or C = "G4" Then
            Call PrintText(e, "This Code Total has a Personal amount remove from it = # ", 760, ypos, False)
        End If

        If C = "G18" Or C = "G7" Or C = "GST" Then
            Call PrintText(e, "If this Code Total has amounts of Pure GST the code amount will be times " & rep.ToString & " Shown with = # ", 560, ypos, False)

        End If

        PFontSize = 10

        xpos = 5
        ypos = 85

        Call PrintText(e, "Date", 5, ypos, True)
        Call PrintText(e, "Created", 50, ypos, True)

        Call PrintText(e, "Category", 120, ypos, True)
        Call PrintText(e, "Name", 270, ypos, True)
        Call PrintText(e, "Invoice", 408, ypos, True)
        Call PrintText(e, "Amount", 475, ypos, True)
        Call PrintText(e, "Tax", 620, ypos, True)
        Call PrintText(e, "Cheque", 545, ypos, True)
        Call PrintText(e, "Bk.", 660, ypos, True)
        Call PrintText(e, "Code Amt.", 695, ypos, True)


        ypos = ypos + 15


        PDrawWidth = 1.5
        PrintLine(e, 0, ypos, 770, ypos)
        PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = 0
        PFontItalic = 0
        ypos = ypos + 5
        ' First-call setup. It fills category entry 151 with codes G1, G4 and T1, starts H at the
        ' first record, enters phase 1 and clears tot and tax. Gtot and notincdTot are not cleared
        ' here.
        If J = 0 Then
            cat0(151).catper0 = "0"
            cat0(151).catgroup0 = "2"
            cat0(151).Field10 = "G1"
            cat0(151).Field20 = "G4"
            cat0(151).Field30 = "T1"
            cat0(151).Field40 = " "

            H = 1
            J = 1
            tot = Nothing
            tax = Nothing
        End If

        ' Accrual mode runs two phases. J = 1 walks temp20 up to temp2ENDI, and J = 2 walks temp0
        ' up to tempENDI.
        If AllSetup0.gstaccrual0 = "1" Then
            If J = 1 Then
SelectityI:  'temp2ENDI
                Do Until H > temp2ENDI
                    ' Testing Val greater than StartDateNum - 1 and less than EndDateNum + 1 makes
                    ' the range inclusive at both ends for whole numbers. A crdate equal to either
                    ' bound passes.
                    If Val(temp20(H).crdate0) > (StartDateNum - 1) And Val(temp20(H).crdate0) < EndDateNum + 1 Then

                        temprec0 = temp20(H)
                        If HasGcodeF(C) = 1 Then
                            Call PrintGcodeReportLine(e, xpos, ypos)
                            ypos = ypos + 12
                        End If
                    End If

                    H = H + 1
                    ' Page break. H has already moved past the record just handled, so the next
                    ' call resumes at the following record. The test runs after each record, so
                    ' the last line printed starts at a ypos of 1050 or less.
                    If ypos > 1050 Then
                        Exit Do
                    End If
                Loop
                If H > temp2ENDI Then
                    PrintLine(e, 0, ypos, 770, ypos)
                    PFontBold = True
                    ypos = ypos + 5

                    ' Substring(1) drops the first letter of the code. "G3" gives 3 and prints
                    ' Debtors, "G13" gives 13 and prints Creditors, and "GST" gives Val("ST") = 0
                    ' and prints Debtors.
                    If Val(C.Substring(1)) < 10 Then
                        Call PrintText(e, " TOTAL  Debtors for accrual period", 370, ypos, 0)
                    Else
                        Call PrintText(e, "TOTAL  Creditors for accrual period ", 380, ypos, 0)
                    End If

                    Call PrintText(e, Format(tot, "currency"), 535, ypos, 0)
                    Call PrintText(e, Format(tax, "currency"), 655, ypos, 0)

                    Call PrintText(e, Format(Gtot, "currency"), 765, ypos, 0)

                    PDrawWidth = 0.25
                    PFontBold = False
                    ypos = ypos + 15
                    PrintLine(e, 0, ypos, 770, ypos)

                    ' The If J = 2 test follows directly, so phase 2 starts on the same page right
                    ' below this subtotal.
                    H = 1
                    J = 2

                Else
                    pageNum = pageNum + 1
                    GoTo Outtahere
                End If
            End If
            If J = 2 Then
SelectityW:
                Do Until H > tempENDI
                    If Val(temp0(H).crdate0) > (StartDateNum - 1) And Val(temp0(H).crdate0) < EndDateNum + 1 Then
                        temprec0 = temp0(H)
                        If HasGcodeF(C) = 1 Then
                            Call PrintGcodeReportLine(e, xpos, ypos)
                            ypos = ypos + 12
                        End If
                    Else    'not in accrual period must subtract from category totals
                        temprec0 = temp0(H)
                        If HasGcodeF(C) = 1 Then
                            notincdTot = notincdTot + CDec(Val(temprec0.RecTot0))
                        End If
                    End If

                    H = H + 1
                    If ypos > 1050 Then
                        Exit Do
                    End If
                Loop
                If H > tempENDI Then
                    H = 1
                    J = 3

                Else
                    pageNum = pageNum + 1
                    GoTo Outtahere
                End If
            End If
        End If


        ' Cash mode has a single phase over temp0, with no date filter.
        If AllSetup0.gstaccrual0 = "0" Then
            If J = 1 Then
SelectityT:
                Do Until H > tempENDI
                    temprec0 = temp0(H)
                    If HasGcodeF(C) = 1 Then
                        Call PrintGcodeReportLine(e, xpos, ypos)
                        ypos = ypos + 12
                    End If

                    H = H + 1
                    If ypos > 1050 Then
                        Exit Do
                    End If
                Loop
                If H > tempENDI Then
                    H = 1
                    J = 2

                Else
                    pageNum = pageNum + 1
                    GoTo Outtahere
                End If
            End If
        End If
        ' This line is reached only when no phase ended on a page break, and pageNum = 0 marks
        ' this page as the last one. If gstaccrual0 is neither "1" nor "0", no records are listed
        ' and control comes straight here.
        pageNum = 0
' Both the break path and the finished path draw the column rules from the header rule at 100 down
' to the current ypos.
Outtahere:
        ypos = ypos + 5

        PDrawWidth = 1

        PrintLine(e, 1, 100, 1, ypos)
        PDrawWidth = 0.5
        PrintLine(e, 55, 100, 55, ypos)
        PrintLine(e, 90, 100, 90, ypos)
        PrintLine(e, 207, 100, 207, ypos)
        PrintLine(e, 385, 100, 385, ypos)
        PrintLine(e, 465, 100, 465, ypos)
        PrintLine(e, 535, 100, 535, ypos)
        PrintLine(e, 600, 100, 600, ypos)
        PrintLine(e, 655, 100, 655, ypos)
        PrintLine(e, 685, 100, 685, ypos)
        PDrawWidth = 1
        PrintLine(e, 770, 100, 770, ypos)
        ' When pageNum is nonzero, a continuation notice replaces the totals. This method prints
        ' tot, tax and Gtot but never adds to them.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, ypos, 770, ypos)

            ypos = ypos + 10
            Call PrintText(e, "*** MORE ON NEXT PAGE ***", 5, ypos, 1)

        Else
            PrintLine(e, 0, ypos, 770, ypos)

            PFontBold = True
            ypos = ypos + 5

            Call PrintText(e, "TOTALS", 380, ypos, 0)

            Call PrintText(e, Format(tot, "currency"), 535, ypos, 0)
            Call PrintText(e, Format(tax, "currency"), 655, ypos, 0)

            Call PrintText(e, Format(Gtot, "currency"), 765, ypos, 0)
            ' Only accrual mode reports the out-of-period sum gathered in phase 2.
            If AllSetup0.gstaccrual0 = "1" Then
                ypos = ypos + 12
                Call PrintText(e, "Current data not in accrual period Removed from " & C & " Total         " & Format(notincdTot, "currency"), 765, ypos, 0)
            End If

            PDrawWidth = 0.25
        End If
        Exit Sub
Printerr:

        ' The error message includes the phase J. pageNum is reset to 0, the same state a finished
        ' report leaves.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

End Class
End Namespace
