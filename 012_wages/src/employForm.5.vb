' Prints one employee's full record onto the page object passed in as e. It starts with a heading,
' an optional photo, contact details and a memo, then lays out two columns: personal and tax
' settings on the left, pay rates and leave balances on the right. It ends with a ruled table of
' deductions and allowances. All data is read from the shared records employrec0, memo0, custaray0
' and Adjmain0. Drawing goes through PrintText, PrintImage, PrintLine and TextLongprint, with font
' and pen settings assigned in shared PFont and PDrawWidth fields before the calls they apply to.
' The local Line holds the current vertical position and is reset to 145 so that both columns
' start at the same height.
Option Strict Off
Option Explicit On

Partial Public Class employForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs top to bottom with no paging, so everything is placed at fixed coordinates and must fit
    ''' on one page. The style fields stay set when it returns, so any later print code has to set
    ''' its own.
    ''' </summary>
    Public Sub Printemploy(ByVal e As Object)
        Dim penser As Date
        Dim PensageT As TimeSpan
        Dim pensageD As Date
        ' Any runtime error, such as a missing photo file or an out-of-range array index, jumps to
        ' L0. L0 reports the error and resumes at the next statement, so a single bad field does
        ' not stop the rest of the page.
        On Error GoTo L0

        ' sets Top left Margin
        Const leftMargin As Integer = 30
        Dim PageCount As Integer
        Dim Line As Integer
        Dim verty As Integer
        Dim S As String

        verty = 5
        ' Heading rows start at y = 30 and each later row is placed relative to this value.
        Line = 30 ' START PRINTING AT THIS LOCATION


        'PRINT A HEADING
        '..... .... ...............
        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True

        ' Heading text for each tax category, indexed by the numeric value of TAXindex0 (0 to 19).
        ' The padding spaces push the two-letter code in brackets toward the right.
        jt(0) = "Regular Employee [ NO Tax Free Threshold ]                (RN)"
        jt(1) = "Regular Employee [ With Tax Free Threshold ]               (RT)"
        jt(2) = "Regular Employee [ On Daily Casual Tax Rate ]            (RD)"

        jt(3) = "Seniors / Pensioners [ Singles ]                                         (SS)"
        jt(4) = "Seniors / Pensioners [ Member of Couple ]                    (SM)"
        jt(5) = "Seniors / Pensioners [ Illness Separated ]                       (SI)"
        jt(6) = "Foreign Resident [ With Tax File Number ]                      (FF)"
        jt(7) = "Foreign Resident [ NO Tax File No ]                                 (NF)"
        jt(8) = "Australian Resident [ NO Tax File No ]                             (NA)"
        jt(9) = " Horticultural / Shearers [ With Tax free Threshold ]       (CT)"
        jt(10) = "Horticultural / Shearers [ Foreign Resident ]                 (CF)"

        jt(11) = "Working Holiday [ Registered Employer ]                       (HR)"
        jt(12) = "Working Holiday [ Un-Registered Employer ]                (HU)"
        jt(13) = "Working Holiday [ No Tax File No ]                                 (HF)"
        jt(14) = "Seasonal Worker Program                                              (WP)"
        jt(15) = "Tax Office Defined [ Downwards Variation ]                  (DV)"
        jt(16) = "Tax Office Defined [ Death Beneficialaries ]                  (DB)"
        jt(17) = "Tax Office Defined [ Non-Employees ]                           (DZ)"
        jt(18) = "Voluntary Agreement has ABN [Assigned Rate]           (VC)"
        jt(19) = "Voluntary Agreement has ABN [NO Assigned Rate ]   (VO)"

        Dim Texthead As String
        ' Format with "0" turns the stored number into a plain integer, so "0042" prints as "42".
        ' The tax type description comes from jt using TAXindex0.
        Texthead = "Employee No: " & Format(Val(employrec0.employnum0), "0") & "    Type = " & jt(Val(employrec0.TAXindex0))
        PrintText(e, Texthead, 30, Line, True)
        PFontItalic = False

        ' The photo is printed only when a picture name is stored. It is loaded into the input
        ' form's picture box from the Pictures folder under NetPath.
        If Trim(employrec0.PictName0) <> "" Then
            employInputForm.PictureBox2.ImageLocation = NetPath & "Pictures/" & Trim(employrec0.PictName0)
            employInputForm.PictureBox2.Load()
            ' Scales the image to a fixed height of 124 while keeping its aspect ratio. A 300 by
            ' 248 image gives re = 2 and H = 150, so it prints 150 wide and 124 high at x = 570,
            ' slightly above the heading row.
            Dim re As Double = employInputForm.PictureBox2.Image.Size.Height / 124
            H = employInputForm.PictureBox2.Image.Size.Width / re
            With employInputForm.PictureBox2
                PrintImage(e, .Image, 570, Line - 10, H, 124)
            End With

        End If

        Line = Line + 17
        PFontSize = 10
        ' The surname is printed in capitals, followed by the first and middle names, in the
        ' larger 10-point size.
        Texthead = UCase(Trim(employrec0.name0)) & "   " & Trim(employrec0.first0) & "  " & Trim(employrec0.middle0)
        PrintText(e, Texthead, 30, Line, True)
        PFontSize = 9
        PFontBold = False
        Line = Line + 17
        Texthead = Trim(employrec0.add0) & "   " & Trim(employrec0.city0) & " " & Trim(employrec0.State0) & "   " & Trim(employrec0.post0)
        PrintText(e, Texthead, 30, Line, True)


        ' The label and the number are each printed only when a phone number is stored. Line still
        ' advances afterwards, so the following rows keep the same positions.
        If Trim(employrec0.ph0) <> "" Then
            Texthead = "Ph " : PrintText(e, Texthead, 420, Line, True)
        End If
        If Trim(employrec0.ph0) <> "" Then
            Texthead = Trim(employrec0.ph0) : PrintText(e, Texthead, 455, Line, True)
        End If
        Line = Line + 15
        If Trim(employrec0.MOB0) <> "" Then
            Texthead = "Mob " : PrintText(e, Texthead, 420, Line, True)
        End If
        If Trim(employrec0.MOB0) <> "" Then
            Texthead = Trim(employrec0.MOB0) : PrintText(e, Texthead, 455, Line, True)
        End If
        Line = Line + 15
        PFontBold = True
        ' The spouse name and the fax number both print at about x = 450 on the same row as the
        ' email address, so they can overlap when both are present.
        Texthead = Trim(employrec0.spousename0) : PrintText(e, Texthead, 450, Line, False)
        PFontBold = False
        If Trim(employrec0.fax0) <> "" Then
            Texthead = Trim(employrec0.fax0)
            PrintText(e, Texthead, 455, Line, True)
        End If
        Texthead = Trim(employrec0.email0)
        PrintText(e, Texthead, 30, Line, True)
        Line = Line + 5
        ' The memo block is printed only when something is stored from the second character
        ' onward. A memo holding just one character counts as empty.
        If Trim(Mid(memo0.TextMemo0, 2, 255)) <> "" Then

            Line = Line + 15
            PFontBold = True
            Texthead = "MEMO : "
            PrintText(e, Texthead, 30, Line, True)

            PFontBold = False

            ' The memo text is passed to TextLongprint together with position and layout values,
            ' and Line goes in as the starting row.
            TextLongprint(e, Trim(memo0.TextMemo0), 450, 90, Line, 5, 14, 0)

        End If
        PDrawWidth = 1
        ' A heavy rule at y = 145 separates the heading block from the detail columns. Line is
        ' then forced to 145 whatever the heading used, so a long memo can run under this rule.
        PrintLine(e, leftMargin, 145, 765, 145)
        PDrawWidth = 0.25
        Line = 145
        ' Left column: each row prints a bold italic label at x = 30 and its plain value at x =
        ' 145 (or further right for longer labels), 25 units below the previous row.
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Employee Title . . " : PrintText(e, Texthead, 30, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.jobtitle0) : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Employment Type  " : PrintText(e, Texthead, 30, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & st(Val(employrec0.salarytype0)) & " - " & ptm(Val(employrec0.payterm0))
        PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        ' The tax file number row is printed only when a number is stored. Line advances either
        ' way, so an empty number leaves a blank row.
        If Trim(employrec0.taxfileno0) <> "" Then
            PFontItalic = True
            PFontBold = True
            Texthead = "Tax File Number . " : PrintText(e, Texthead, 30, Line, True)
            PFontItalic = False
            PFontBold = False
            Texthead = "= " & Trim(employrec0.taxfileno0) : PrintText(e, Texthead, 145, Line, True)
        End If
        Line = Line + 25
        ' "M" prints Male and "O" prints Other. Any other value, including a blank, prints female.
        If employrec0.sex0 = "M" Then
            A = "Male  "
        Else
            A = "female"
        End If
        If employrec0.sex0 = "O" Then A = "Other "
        PFontItalic = True
        PFontBold = True
        Texthead = "Employee Sex . . ." : PrintText(e, Texthead, 30, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(A) : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25

        'DATE OF BIRTH
        On Error Resume Next
        penser = Today
        penser = employrec0.datebirth0
        PensageT = Today - penser
        ' pensageD starts at the earliest Date (year 1, month 1), so adding the elapsed days gives
        ' a date whose year and month, each minus 1, are the age. For example, about 11,017 days
        ' lands in year 31, month 3, which prints as 30Y 2M.
        pensageD = pensageD.AddDays(PensageT.Days)
        On Error GoTo L0
        PFontItalic = True
        PFontBold = True
        Texthead = "Date Of Birth . . . ." : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False

        Texthead = "= " & Trim(employrec0.datebirth0) & "    Age " & (pensageD.Year - 1).ToString & "Y  " & (pensageD.Month - 1).ToString & "M  " : PrintText(e, Texthead, 145, Line, True)

        Line = Line + 25
        'DATE Employed
        On Error Resume Next
        penser = Today
        penser = employrec0.DateEmploy0
        PensageT = Today - penser
        ' pensageD still holds the age result from the birth date. Without this reset, the time
        ' employed would be added on top of the age.
        pensageD = New Date ' Clear
        pensageD = pensageD.AddDays(PensageT.Days)
        On Error GoTo L0
        PFontItalic = True
        PFontBold = True
        Texthead = "Date Employed . .": PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False

        ' The time employed is shown in the same years-and-months form as the age. A date that
        ' cannot be converted prints "0Y 0M Ago".
        Texthead = "= " & Trim(employrec0.DateEmploy0) & "   Started " & (pensageD.Year - 1).ToString & "Y  " & (pensageD.Month - 1).ToString & "M Ago " : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Last Pay Run . . .": PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.datelastpay0) : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Paid Up To Date  . " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.PaidToDate0) : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Australian Resident " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        ' A notResident0 value of "0" means the employee is a resident, so it prints Yes. Any
        ' other value prints No.
        If employrec0.notResident0 = "0" Then Rub = "Yes" Else Rub = "No"
        Texthead = "= " & Rub : PrintText(e, Texthead, 160, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Use Tax Free Threshold " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        ' Only "1" counts as using the tax-free threshold. The same rule applies to the medicare
        ' variation flag below.
        If employrec0.taxfreeths0 = "1" Then Rub = "Yes" Else Rub = "No"
        Texthead = "= " & Rub : PrintText(e, Texthead, 185, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Tax Table Used  . " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.taxScale0) : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Medicare Levy  . . " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        ' Maps 0, 1 and 2 to the three exemption levels. Any other value leaves Rub holding the
        ' text from the previous row.
        Select Case Val(employrec0.medicare0)
            Case 0 : Rub = "No Exemption"
            Case 1 : Rub = "Full Exemption"
            Case 2 : Rub = "Half Exemption"
        End Select : Texthead = "= " & Rub : PrintText(e, Texthead, 145, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Medicare Variation " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        If employrec0.medicarelevy0 = "1" Then Rub = "Yes" Else Rub = "No"
        Texthead = "= " & Rub : PrintText(e, Texthead, 147, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Fringe Benefits Annual Value " : PrintText(e, Texthead, leftMargin, Line, True)
        PFontItalic = False
        PFontBold = False
        ' Val turns a blank or non-numeric value into 0, so the fringe benefit amount then prints
        ' as a zero currency value.
        Texthead = "= " & Format(Val(employrec0.AnnualFBT0), "c") : PrintText(e, Texthead, 220, Line, True)
        ' Right column: Line goes back to 145 so these rows line up with the left column. Labels
        ' go at x = 400 and values at 530, with a second label/value pair at 600 and 710.
        Line = 145
        'COLUMN3
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Award Hour Per Day " : PrintText(e, Texthead, 400, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.HoursPerDay0) : PrintText(e, Texthead, 530, Line, True)
        'Pay Rate 1
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Standard Rate 1  . ." : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Hours Per Pay . . " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Format(Val(employrec0.StdHourRate10), "c") : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Trim(employrec0.HoursNormWork10) : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        'rate 2
        PFontItalic = True
        PFontBold = True
        ' The rate label starts with the user-defined name stored for that rate, so a blank name
        ' leaves just "Rate 2".
        Texthead = Trim(employrec0.StdTimeName20) & " Rate 2  . . " : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Hours Per Pay . . " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Format(Val(employrec0.StdHourRate20), "c") : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Trim(employrec0.HoursNormWork20) : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        'rate 3
        PFontItalic = True
        PFontBold = True
        Texthead = Trim(employrec0.StdTimeName30) & " Rate 3  . ." : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Hours Per Pay . . " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Format(Val(employrec0.StdHourRate30), "c") : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Trim(employrec0.HoursNormWork30) : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        'rate 4
        PFontItalic = True
        PFontBold = True
        Texthead = Trim(employrec0.OvTimeName10) & " Rate 1 . ." : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Hours O/Time 1 ." : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Format(Val(employrec0.overTimeRate10), "c") : PrintText(e, Texthead, 530, Line, True)
        ' Overtime hours are printed through Val, so a blank field prints as 0 rather than as
        ' empty text.
        Texthead = "= " & Val(employrec0.HoursOvertime10).ToString : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = Trim(employrec0.OvTimeName20) & " Rate 2 . ." : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Hours O/Time 2 ." : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Format(Val(employrec0.overTimeRate20), "c") : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Val(employrec0.HoursOvertime20).ToString : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        ' Adds standard rate 1 times its hours to both overtime rates times their hours. Standard
        ' rates 2 and 3 are not included. For example, 30 × 38 + 45 × 2 + 60 × 1 = 1290, shown in
        ' currency format.
        Rub = Format(Val(employrec0.StdHourRate10) * Val(employrec0.HoursNormWork10) + (Val(employrec0.overTimeRate10) * Val(employrec0.HoursOvertime10)) + (Val(employrec0.overTimeRate20) * Val(employrec0.HoursOvertime20)), "c")
        PFontItalic = True
        PFontBold = True
        Texthead = "Per Pay Total . . . . . " : PrintText(e, Texthead, 400, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Rub : PrintText(e, Texthead, 530, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "R.D.O. Taken Type ." : PrintText(e, Texthead, 400, Line, True)
        PFontItalic = False
        PFontBold = False
        ' RDO type codes 0 to 6 map to fixed descriptions. An unlisted code leaves Rub with the
        ' per-pay total text from above.
        Select Case Val(employrec0.Rdotype0)
            Case 0 : Rub = "= No RDO's Taken"
            Case 1 : Rub = "= Taken Funded RDO every 2 weeks"
            Case 2 : Rub = "= Taken Funded RDO every 4 weeks"
            Case 3 : Rub = "= Taken Funded RDO when Needed"
            Case 4 : Rub = "= Taken Unpaid RDO every 2 weeks"
            Case 5 : Rub = "= Taken Unpaid RDO every 4 weeks"
            Case 6 : Rub = "= Taken Unpaid RDO when Needed"
        End Select : Texthead = Trim(Rub) : PrintText(e, Texthead, 530, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "R.D.O. Per Week . ." : PrintText(e, Texthead, 400, Line, True)
        Texthead = "R.D.O Hours Due " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.RdoPerweek0) : PrintText(e, Texthead, 530, Line, True)
        ' Balances due are shown with one decimal place, so 7.46 prints as 7.5.
        Texthead = "= " & Format(Val(employrec0.RdoDue0), "0.0") : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Holidays Per Year ." : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Holidays Due . . . " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.YearHoliDays0) : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Format(Val(employrec0.HoliDaysDue0), "0.0") : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Sick Days Per Year " : PrintText(e, Texthead, 400, Line, True)
        Texthead = "Sick Days Due . . " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.YearSickDays0) : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Format(Val(employrec0.SickDaysDue0), "0.0") : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "L.S.Leave Per Year " : PrintText(e, Texthead, 400, Line, True)
        Texthead = "L.S.L Days Due  . " : PrintText(e, Texthead, 600, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.LSLYear0) : PrintText(e, Texthead, 530, Line, True)
        Texthead = "= " & Format(Val(employrec0.LSLDaysDue0), "0.0") : PrintText(e, Texthead, 710, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Leave Loading . . % " : PrintText(e, Texthead, 400, Line, True)
        PFontItalic = False
        PFontBold = False
        Texthead = "= " & Trim(employrec0.LevLoading0) : PrintText(e, Texthead, 530, Line, True)
        Line = Line + 25
        PFontItalic = True
        PFontBold = True
        Texthead = "Super Contribution Payments" : PrintText(e, Texthead, 400, Line, True)
        PFontItalic = False
        PFontBold = False
        ' A super0 value of "1" prints Yes, followed by the payment reference stored on the
        ' employee record.
        If employrec0.super0 = "1" Then Rub = "Yes" Else Rub = "No"
        Texthead = "= " & Rub & "    Ref. " & employrec0.superPayRefer0 : PrintText(e, Texthead, 590, Line, True)
        Line = Line + 15
        Texthead = Trim(custaray0(Val(employrec0.superCredActNo0)).name0) & "  " & Trim(custaray0(Val(employrec0.superCredActNo0)).ph0) : PrintText(e, Texthead, 400, Line, True)
        Line = Line + 15
        PrintText(e, custaray0(Val(employrec0.superCredActNo0)).add0, 400, Line, True)
        Line = Line + 15
        Texthead = Trim(custaray0(Val(employrec0.superCredActNo0)).city0) & " " & custaray0(Val(employrec0.superCredActNo0)).post0 : PrintText(e, Texthead, 400, Line, True)
        ' Leaves a gap below the fund details before the heavy rule that opens the adjustments
        ' table.
        Line = Line + 40
        PDrawWidth = 1
        PrintLine(e, leftMargin, Line, 765, Line)
        PDrawWidth = 0.25
        Line = Line + 10
        ' Deduction type names indexed by SpecialDeduct0. Only slots 0 to 8 are filled, so a code
        ' of 9 prints an empty string.
        Dim Opti(9) As String
        Dim YesNo(1) As String
        Dim YESaFTER(1) As String
        Opti(0) = "Std. Deduction"
        Opti(1) = "Salary Sac Deduction Rep.FBT"
        Opti(2) = "Additional Tax"
        Opti(3) = "Super Salary Sac Another fund"
        Opti(4) = "Super After Tax Another fund"
        Opti(5) = "Added to Super Salary Sac."
        Opti(6) = "Added to Super After Tax"
        Opti(7) = "Association fees"
        Opti(8) = "Workplace Giving"
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        ' Column headings for the adjustments table. Their x positions match the vertical
        ' separators drawn after the loop.
        S = "Adjustment Description"
        PrintText(e, S, 50, Line, True)
        S = "Active"
        PrintText(e, S, 320, Line, True)
        S = "Type Of Payment"
        PrintText(e, S, 380, Line, True)
        S = "Tax"
        PrintText(e, S, 565, Line, False)
        S = "Deduction "
        PrintText(e, S, 665, Line, False)
        S = "Allowance"
        PrintText(e, S, 758, Line, False)
        ' Deactivate0 of 0 prints Yes in the Active column and 1 prints No. Likewise beforetax0 of
        ' 0 prints After and 1 prints Before.
        YesNo(1) = "No ": YesNo(0) = "Yes"
        YESaFTER(1) = "Before"
        YESaFTER(0) = "After"
        Line = Line + 20
        ' Keeps the y position of the table's top rule so the vertical separators can be drawn
        ' down from it once the row count is known.
        verty = Line
        PDrawWidth = 1.5
        PrintLine(e, 20, Line, 765, Line)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        Line = Line + 15
        PFontSize = 8
        ' Walks adjustment slots 1 to 20. Only types 0 and 1 are printed, and each printed row
        ' moves Line down by 15, so skipped slots leave no gap.
        For PageCount = 1 To 20
            'LINE 1 START
            '.....
            If Val(Adjmain0(PageCount).AdjustType0) < 2 Then
                PrintText(e, Adjmain0(PageCount).DesAdjust0, 35, Line, True)
                PrintText(e, YesNo(Val(Adjmain0(PageCount).Deactivate0)), 355, Line, False)
                PrintText(e, YESaFTER(Val(Adjmain0(PageCount).beforetax0)), 568, Line, False)
                ' Type "0" is a deduction: its type name comes from Opti and its amount goes in
                ' the Deduction column. Any other printed type is an allowance, and its amount
                ' goes in the Allowance column.
                If Adjmain0(PageCount).AdjustType0 = "0" Then
                    PrintText(e, Opti(Val(Adjmain0(PageCount).SpecialDeduct0)), 365, Line, True)
                    S = Format(Adjmain0(PageCount).cost0, "currency")
                    PrintText(e, S, 660, Line, False)
                Else
                    ' Allowance subtype codes above 2 are labelled as lump sums, and codes 0 to 2
                    ' as ordinary allowance payments.
                    If Val(Adjmain0(PageCount).SpecialAlowType0) > 2 Then
                        S = "Lump Sum Payment"
                        PrintText(e, S, 365, Line, True)
                    Else
                        S = "Allowance Payment"
                        PrintText(e, S, 365, Line, True)
                    End If
                    S = Format(Adjmain0(PageCount).cost0, "currency")
                    PrintText(e, S, 760, Line, False)
                End If
                Line = Line + 15
            End If
        Next 'PageCount
        ' Closes the table with a bottom rule. It then draws the vertical lines at x = 20, 330,
        ' 360, 530, 570, 670 and 765 from the saved top to this bottom, giving a grid sized to the
        ' rows actually printed.
        Line = Line + 15
        PDrawWidth = 1
        PrintLine(e, 20, Line, 765, Line)
        PDrawWidth = 1
        PDrawWidth = 1
        PrintLine(e, 20, verty, 20, Line)
        PDrawWidth = 0.5
        PrintLine(e, 330, verty, 330, Line)
        PrintLine(e, 360, verty, 360, Line)
        PrintLine(e, 530, verty, 530, Line)
        PrintLine(e, 570, verty, 570, Line)
        PrintLine(e, 670, verty, 670, Line)
        PDrawWidth = 1
        PrintLine(e, 765, verty, 765, Line)

        ' Resets pageNum and gives focus back to the employee list after printing finishes.
        pageNum = 0
        employlist.Focus()
        Exit Sub
L0:
        ' Shows the error number and description, then Resume Next continues with the statement
        ' after the one that failed, so printing carries on.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        Resume Next
        pageNum = 0

    End Sub

End Class
