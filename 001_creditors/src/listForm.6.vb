' Builds the HTML bodies for a creditor remittance email and handles the list form's find,
' refresh, help and scroll controls. GetHTMLMessage reads shared state that must already be
' filled: the creditor record custrec0, the paid records rec0 indexed through paynum(1..payendi),
' partpay, and the input form's date, amount and tax boxes. GetPdfMessage builds a shorter body
' that only points to an attached PDF. The list buttons and find handlers set listtype, finddata,
' CT or recnum and then call listForm_VisibleChanged, which rebuilds the list from those values.
' The scroll buttons pass a key name to keyRepeat on MouseDown, and MouseUp or MouseLeave sets
' keyrept back to 0 and returns focus to Listall.
Imports C1.C1Excel
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Win32

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents helpbox As System.Windows.Forms.Label

    Public Function GetHTMLMessage() As String
        Dim descText As String
        Dim htmlDoc As New HTMLProducer.HTMLMake
        ' Any statement that fails is skipped, so a partly built HTML string is still returned
        ' rather than an exception.
        On Error Resume Next
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        ' The letterhead row uses one full-width image column; the second column has zero width
        ' and an empty caption.
        htmlDoc.ColumnHeaderWidths(New Integer() {100, 0})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        ' The letterhead file name is built from the computer name, and its name, width and height
        ' are written into the shared HEAD0(0) entry.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        ' When NetPath is empty this check is relative to the current directory; if the file is
        ' missing, a small white.jpg with smaller sizes takes its place.
        If File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        ' NetPath is joined to the file name with no separator added, so a non-empty NetPath must
        ' already end with one; an empty NetPath falls back to the current directory plus a
        ' backslash.
        If NetPath = "" Then
            htmlDoc.TableHeaderCaptions(New String() {htmlDoc.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            htmlDoc.TableHeaderCaptions(New String() {htmlDoc.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        htmlDoc.EndTable()
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        htmlDoc.ColumnHeaderWidths(New Integer() {99, 1})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        htmlDoc.TableHeaderCaptions(New String() {htmlDoc.HTMLSpecialFontString("Remittance Advice", "Arial", 4, HTMLProducer.HTMLFontStyle.Strong), ""})
        htmlDoc.EndTable()
        htmlDoc.FontSize = 2
        htmlDoc.FontName = "Times New Roman"
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        ' Three columns hold the creditor's name and address on the left, labels in the middle and
        ' the matching values on the right.
        htmlDoc.ColumnHeaderWidths(New Integer() {55, 25, 20})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Left})
        htmlDoc.TableAddInlineRow(New String() {"To:", "Remittance No.= ", remitNum})
        ' With no first name only the surname is shown; otherwise the first name and surname are
        ' joined by two spaces.
        If Trim(custrec0.first0) = "" Then
            Rub = Trim(custrec0.name0)
        Else
            Rub = Trim(custrec0.first0) & "  " & Trim(custrec0.name0)
        End If
        ' The remittance date is taken from the input form's day, month and year boxes in that
        ' order.
        htmlDoc.TableAddInlineRow(New String() {Rub, "Remittance Date = ", My.Forms.inputform.daybox.Text.Trim() & "-" & My.Forms.inputform.MonthBox.Text.Trim() & "-" & My.Forms.inputform.YearBox.Text.Trim()})
        htmlDoc.TableAddInlineRow(New String() {Trim(custrec0.contact0), "Cheque / Payment = ", chequetype})
        ' A numeric add2Tag0 of 0 selects the main address and any other value selects the
        ' D-prefixed alternative; Val turns non-numeric text into 0, so such text also picks the
        ' main address.
        If Val(custrec0.add2Tag0) = 0 Then
            Rub = Trim(custrec0.add0)
        Else
            Rub = Trim(custrec0.Dadd0)
        End If
        htmlDoc.TableAddInlineRow(New String() {Rub, "Account Number = ", Trim(custrec0.credact0)})
        ' Same address choice as above, applied to city and postcode so both lines come from the
        ' same address.
        If Val(custrec0.add2Tag0) = 0 Then
            Rub = Trim(custrec0.city0) & "  " & Trim(custrec0.post0)
        Else
            Rub = Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0)
        End If
        htmlDoc.TableAddInlineRow(New String() {Rub, "ABN / Tax Number = ", Trim(custrec0.taxnum0)})
        htmlDoc.EndTable()
        htmlDoc.WriteSpace()
        htmlDoc.FontSize = 2
        htmlDoc.FontName = "Times New Roman"
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        ' The five column widths add up to 100, presumably as percentages of the table width.
        htmlDoc.ColumnHeaderWidths(New Integer() {14, 35, 17, 17, 17})
        htmlDoc.TableHeaderCaptions(New String() {htmlDoc.HTMLSpecialFontString("Date", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), htmlDoc.HTMLSpecialFontString("Description", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), htmlDoc.HTMLSpecialFontString("Invoice  ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), htmlDoc.HTMLSpecialFontString("Order  ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), htmlDoc.HTMLSpecialFontString("Amount  ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong)})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right})
        descText = " "
        J = 0
        ' paynum maps list positions to rec0 indices. Positions 2 through payendi are written
        ' first and position 1 after the loop, so the first paid record appears last. If payendi
        ' is below 2 the loop does nothing and only position 1 is printed.
        For J = 2 To payendi
            On Error Resume Next
            ' The record's own description replaces its name only when three things hold: its name
            ' matches the creditor's name ignoring case, its description is non-empty, and the
            ' company setup flag PrintDescription0 is "1".
            If UCase(Trim(rec0(paynum(J)).nam0)) = UCase(Trim(custrec0.name0)) And Not (Trim(rec0(paynum(J)).dis0) = "") And CompSetup0.PrintDescription0 = "1" Then
                descText = Trim(rec0(paynum(J)).dis0)
            Else
                descText = Trim(rec0(paynum(J)).nam0)
            End If
            ' The year is cut to characters 3 and 4 of year0, giving day-month-two-digit-year.
            Rub = Trim(rec0(paynum(J)).day0) & "-" & Trim(rec0(paynum(J)).mon0) & "-" & Mid(rec0(paynum(J)).year0, 3, 2)
            ' "currency" formatting follows the current culture's currency symbol and decimals.
            htmlDoc.TableAddInlineRow(New String() {Rub, descText, Trim(rec0(paynum(J)).inv0), Trim(rec0(paynum(J)).order0), Format(rec0(paynum(J)).RecTot0, "currency")})
        Next J
        If UCase(Trim(rec0(paynum(1)).nam0)) = UCase(Trim(custrec0.name0)) And Not (Trim(rec0(paynum(1)).dis0) = "") And CompSetup0.PrintDescription0 = "1" Then
            descText = Trim(rec0(paynum(1)).dis0)
        Else
            descText = Trim(rec0(paynum(1)).nam0)
        End If
        Rub = Trim(rec0(paynum(1)).day0) & "-" & Trim(rec0(paynum(1)).mon0) & "-" & Mid(rec0(paynum(1)).year0, 3, 2)
        htmlDoc.TableAddInlineRow(New String() {Rub, descText, Trim(rec0(paynum(1)).inv0), Trim(rec0(paynum(1)).order0), Format(rec0(paynum(1)).RecTot0, "currency")})
        ' For a part payment, one more row repeats the first record's date, invoice and order. Its
        ' text states the withheld amount from CHECK0.RecTot0, and its amount column shows zero so
        ' it adds nothing to the visible amounts.
        If partpay = 1 Then
            Rub = Trim(rec0(paynum(1)).day0) & "-" & Trim(rec0(paynum(1)).mon0) & "-" & Mid(rec0(paynum(1)).year0, 3, 2)
            htmlDoc.TableAddInlineRow(New String() {Rub, "Amount Withheld from payment. " & Format(CHECK0.RecTot0, "currency"), Trim(rec0(paynum(1)).inv0), Trim(rec0(paynum(1)).order0), Format(0, "currency")})
        End If
        htmlDoc.EndTable()
        htmlDoc.WriteSpace()
        htmlDoc.FontSize = 2
        htmlDoc.FontName = "Times New Roman"
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        htmlDoc.ColumnHeaderWidths(New Integer() {60, 20, 20})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right})
        ' A single space is the default, so the bank line is never empty when neither payment
        ' condition below holds.
        Rub = " "
        ' Direct deposit details appear only when the BSB's numeric value is above 1 and AbaChk is
        ' 1.
        If chequetype = "DDEPOSIT" And Val(BSBnum) > 1 And AbaChk = 1 Then
            Rub = "Direct Deposit / BSB = " & BSBnum
        End If
        ' The card line needs an account number whose numeric value is above 10 and cardChk set to
        ' 1. It is assigned after the deposit line, so it wins if both conditions hold.
        If Trim(chequetype) = "CARD" And Val(bank0(banknum).bankactnum0) > 10 And cardChk = 1 Then
            Rub = "Card No. = " & Trim(bank0(banknum).bankactnum0) & " .... Exp." & bank0(banknum).Expiry0 & " .... " & bank0(banknum).cardname0
        End If
        htmlDoc.TableAddRow(New String() {Rub, " ", " "})
        ' The ex-tax figure is the amount box minus the tax box, each read with Val; for example
        ' 110 and 10 give 100, and a non-numeric box counts as 0.
        htmlDoc.TableAddInlineRow(New String() {htmlDoc.HTMLSpecialFontString("NOTES:", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), "Ex-Tax Total =", htmlDoc.HTMLSpecialFontString(Format(Val(My.Forms.inputform.amtbox.Text) - Val(My.Forms.inputform.taxbox.Text), "currency"), "", 2, HTMLProducer.HTMLFontStyle.Strong)})
        ' The company setup notes crednote10 and crednote20 fill the left column beside the tax
        ' and remittance totals.
        htmlDoc.TableAddInlineRow(New String() {CompSetup0.crednote10, "Tax Total =", htmlDoc.HTMLSpecialFontString(Format(Val(My.Forms.inputform.taxbox.Text), "currency"), "", 2, HTMLProducer.HTMLFontStyle.Strong)})
        htmlDoc.TableAddInlineRow(New String() {CompSetup0.crednote20, "Remittance Total =", htmlDoc.HTMLSpecialFontString(Format(Val(My.Forms.inputform.amtbox.Text), "currency"), "", 2, HTMLProducer.HTMLFontStyle.Strong)})
        htmlDoc.EndTable()
        htmlDoc.FontSize = 1
        htmlDoc.WriteSpace()
        htmlDoc.WriteSpace()
        ' The footer is written in grey at the smallest font size set just above.
        htmlDoc.WriteLine(htmlDoc.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.softwarehouse.example", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))
        Return htmlDoc.HTML
    End Function

    ''' <summary>
    ''' Uses the same letterhead selection as GetHTMLMessage, then a red notice that the remittance
    ''' is attached as a PDF; no creditor or payment data is read.
    ''' </summary>
    Public Function GetPdfMessage() As String
        Dim htmlDoc As New HTMLProducer.HTMLMake
        On Error Resume Next
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        htmlDoc.ColumnHeaderWidths(New Integer() {100, 0})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        If File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        If NetPath = "" Then
            htmlDoc.TableHeaderCaptions(New String() {htmlDoc.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            htmlDoc.TableHeaderCaptions(New String() {htmlDoc.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        htmlDoc.EndTable()
        htmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        ' The 1/98/1 width split keeps the notice centred in the wide middle column between two
        ' thin empty cells.
        htmlDoc.ColumnHeaderWidths(New Integer() {1, 98, 1})
        htmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        htmlDoc.TableHeaderCaptions(New String() {"", htmlDoc.HTMLSpecialFontString("<font color=#ff0000 > NOTE: Your Remittance is Attached as a PDF File", "Arial", 3, HTMLProducer.HTMLFontStyle.Strong), ""})
        htmlDoc.EndTable()
        htmlDoc.WriteSpace()
        htmlDoc.FontSize = 1
        htmlDoc.WriteSpace()
        htmlDoc.WriteLine(htmlDoc.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.softwarehouse.example", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))
        Return htmlDoc.HTML
    End Function

    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick
    End Sub

    ''' <summary>
    ''' A right-click acts like pressing the change button, with a single space passed as the
    ''' sender.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button = MouseButtons.Right Then
            changebut_Click(" ", e)
        End If
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("credbills.htm")
    End Sub
    ''' <summary>
    ''' Escape runs the exit handler and F1 opens help; SuppressKeyPress stops the key from also
    ''' reaching the focused control.
    ''' </summary>
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case True

            Case e.KeyData = Keys.Escape
                texitbut_Click(0, e)
                e.SuppressKeyPress = True

            Case e.KeyData = Keys.F1
                helpBut_Click(0, e)
                e.SuppressKeyPress = True

            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' rf is a shared flag: 1 after the pointer leaves the list, and 0 when it enters the totals
    ''' panel or the top label.
    ''' </summary>
    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave

        rf = 1
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub toplabel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter

        rf = 0
    End Sub


    ''' <summary>
    ''' Shows the full list: listtype 2 with listreturn and CT reset to 0, then a rebuild through
    ''' listForm_VisibleChanged.
    ''' </summary>
    Private Sub allbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allbut.Click

        Listall.Focus()
        listreturn = 0
        listtype = 2
        CT = 0
        Call listForm_VisibleChanged(0, e)

    End Sub
    ''' <summary>
    ''' Items are selected by zero-based index from 0 to tempENDI - 1, so tempENDI must not exceed
    ''' Listall's item count.
    ''' </summary>
    Private Sub SelAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelAllBut.Click

        For I = 1 To tempENDI
            Listall.Items(I - 1).Selected = True
        Next I
        Listall.Focus()

    End Sub
    ''' <summary>
    ''' The help line shows the hovered or focused control's Tag, read late-bound from the sender.
    ''' </summary>
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Enter

        helpbox.Text = sender.tag

    End Sub
    Private Sub perLabel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles perLabel.MouseEnter

        helpbox.Text = sender.tag

    End Sub
    ''' <summary>
    ''' listallindex is zero-based while temp0 is indexed from 1, hence the +1. The chosen entry's
    ''' record number is stored in recnum, then credrec.led is reloaded into the shared record
    ''' arrays before the list is rebuilt.
    ''' </summary>
    Public Sub RefreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshBut.Click

        listallnum = listallindex + 1

        recnum = Val(temp0(listallnum).recnum0)
        LOADrecFile("credrec.led", recENDI, RCln)

        Call listForm_VisibleChanged(Nothing, e)


    End Sub
    ''' <summary>
    ''' Narrows the current list rather than starting a new search: type 1 becomes 5, type 2 becomes
    ''' 3 and type 4 stays 4, while other types are left unchanged. CT is not reset here, unlike
    ''' findOkBut, and empty search text falls back to A.
    ''' </summary>
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        finddata = findTextBox.Text
        If finddata = "" Then
            finddata = A
        End If

        If listtype = 1 Then
            listtype = 5

        End If
        If listtype = 4 Then

            listtype = 4
        End If

        If listtype = 2 Then
            listtype = 3

        End If
        findPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True

        Call listForm_VisibleChanged(0, e)

    End Sub
    ''' <summary>
    ''' Always starts a fresh search: listtype 3 with CT reset, whatever list was shown before.
    ''' </summary>
    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        finddata = findTextBox.Text
        If finddata = "" Then
            finddata = A
        End If
        listtype = 3
        CT = 0
        findPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True

        Call listForm_VisibleChanged(0, e)
    End Sub
    ''' <summary>
    ''' Closing the find panel re-enables the list and totals panels without rebuilding the list.
    ''' </summary>
    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        findPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True

    End Sub
    Private Sub RefreshBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshBut.MouseEnter, SubFindBut.MouseEnter, findTextBox.MouseEnter, findOkBut.MouseEnter, FindExitBut.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    ''' <summary>
    ''' Both buttons toggle the scroll panel; openSBarBut is visible only while the panel is hidden.
    ''' </summary>
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Focus moves to Listall first so the sent Home key lands on the list; passing True waits
    ''' until the key is processed.
    ''' </summary>
    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click

        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)

    End Sub
    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click

        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)

    End Sub
    ''' <summary>
    ''' keyRepeat is given the key name and the target list; repetition ends when keyrept is cleared
    ''' on MouseUp or MouseLeave.
    ''' </summary>
    Private Sub upBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown

        Call keyRepeat("{UP}", Listall, Nothing)

    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown

        Call keyRepeat("{DOWN}", Listall, Nothing)

    End Sub
    Private Sub PUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown

        Call keyRepeat("{PGUP}", Listall, Nothing)

    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown

        Call keyRepeat("{PGDN}", Listall, Nothing)

    End Sub

    ''' <summary>
    ''' Releasing any scroll button stops the repeat by clearing keyrept, and focus returns to the
    ''' list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseUp, PDnBut.MouseUp, DnBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp, upBut.MouseUp

        keyrept = 0
        Listall.Focus()

    End Sub
    ''' <summary>
    ''' Leaving a button while it is still held also stops the repeat, so scrolling does not carry
    ''' on after the pointer moves away.
    ''' </summary>
    Private Sub upBut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftBut.MouseLeave, PDnBut.MouseLeave, DnBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave, upBut.MouseLeave

        keyrept = 0
        Listall.Focus()

    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown

        Call keyRepeat("{LEFT}", Listall, Nothing)

    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown

        Call keyRepeat("{RIGHT}", Listall, Nothing)

    End Sub

End Class
