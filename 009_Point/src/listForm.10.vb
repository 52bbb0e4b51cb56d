' Lists invoices on the form. It also builds the HTML email body that goes with a PDF invoice. An
' account button (all, one customer or cash) sets custrecnum and toptext and opens newIvListPanel
' for filtering. One of the three OK buttons then turns the filter controls into codes and calls
' LOADInvListFile once for each book letter; the results land in the shared IvAray0/IvArayEndi,
' and resetlistall displays them. List rows are 0-based while IvAray0 entries start at 1, so row
' index + 1 is the array slot, both when Timer1 shows a row's phone numbers and when showbut opens
' the invoice.
Namespace Point
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Function GetPdfMessage() As String
        Dim head As New HTMLProducer.HTMLMake
        ' From here on, any statement that fails is skipped and building carries on, so a missing
        ' file or a failed call still returns whatever HTML was produced.
        On Error Resume Next
        head.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        head.ColumnHeaderWidths(New Integer() {100, 0})
        head.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        ' The header image is chosen per computer, e.g. computer "2" gives lheadpic-2.jpg, looked
        ' up under NetPath at 650x165.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"

        ' If that file is absent, the thin white.jpg at 360x10 takes its place. With an empty
        ' NetPath the check is relative to the current directory.
        If IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"

        End If


        ' NetPath is joined straight onto the file name, so it must already end in a separator.
        ' Only when it is empty is the current directory plus "/" used for the link.
        If NetPath = "" Then
            head.TableHeaderCaptions(New String() {head.HTMLImageLink(CurDir() & "/" & Trim(HEAD0(0).textdata0)), ""})
        Else
            head.TableHeaderCaptions(New String() {head.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If

        head.EndTable()
        head.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        ' The 1/98/1 widths leave the note almost alone in the middle column.
        head.ColumnHeaderWidths(New Integer() {1, 98, 1})
        head.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        ' InvoiceStatus runs before the caption is built, so the caption uses whatever Rub holds
        ' after that call.
        InvoiceStatus(" ")
        head.TableHeaderCaptions(New String() {"", head.HTMLSpecialFontString("<font color=#ff0000 > NOTE: Your " & Rub & " is Attached as a PDF File", "Arial", 3, HTMLProducer.HTMLFontStyle.Strong), ""})
        head.EndTable()

        head.WriteSpace()

        head.FontSize = 1

        ' Only emailType 4 adds the conditions heading and the text of condition.fil.
        If emailType = 4 Then
            head.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
            head.ColumnHeaderWidths(New Integer() {25, 50, 25})
            head.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
            head.TableHeaderCaptions(New String() {" ", head.HTMLSpecialFontString(Trim(posCompSetup0.condition0), "Arial", 4, HTMLProducer.HTMLFontStyle.Strong), " "})
            head.EndTable()
            ' After loadfiletext, Rub is walked one character at a time and split into lines for
            ' WriteLine.
            loadfiletext("condition.fil", Rub, 0)
            A = ""
            ' Each Chr(13) flushes the text gathered so far, and the CR itself then starts the
            ' next piece. For example, "ab" CR LF "cd" writes "ab" and then CR LF "cd". The
            ' WriteLine after the loop flushes the rest, so text with no CR is written as one
            ' line.
            For I = 1 To Len(Rub)
                If Mid(Rub, I, 1) = Chr(13) Then
                    head.WriteLine(A)
                    A = ""
                End If
                A = A & Mid(Rub, I, 1)
            Next
            head.WriteLine(A)
        End If

        head.FontSize = 1
        head.WriteSpace()

        head.WriteLine(head.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.garronex.com.au", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))
        Return head.HTML
    End Function


    ''' <summary>
    ''' A right click opens the selected invoice, but only while listPanel is enabled, i.e. not
    ''' while the setup panel is up. Any click restarts Timer1 so the phone boxes refresh.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If listPanel.Enabled = True Then
                showbut_Click(" ", e)
            End If

        End If
        Timer1.Enabled = True

    End Sub
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click, Button2.Click
        loadhelp("poslist.htm")
    End Sub

    Private Sub listForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' With the setup panel visible, Escape only closes the panel. Otherwise Escape leaves
        ' through texitbut. F1 reaches help in both cases, because an F1 key fails the first test.
        If e.KeyData = Keys.Escape And newIvListPanel.Visible = True Then
            ExitListSetupBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
            If e.KeyData = Keys.Escape Then
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
            If e.KeyData = Keys.F1 Then
                helpBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
            End If
        End If
    End Sub

    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        ' rf is set to 1 when the pointer leaves the list and to 0 on entering the total panel or
        ' top label.
        rf = 1
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayBut.Enter, cashbut.Enter, printBut.Enter, OneActBut.Enter, showbut.Enter, exitbut.Enter, taggedbut.Enter, nottagbut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, Label2.MouseEnter, findBox.Enter, ExitListSetupBut.Enter, bookBox.Enter, AllActBut.Enter, OkAllBut.Enter, Ok20But.Enter, OkTopBut.Enter, loadInvProBut.MouseEnter
        ' Shows the hovered control's Tag in helpbox. sender.tag is late bound, so it needs Option
        ' Strict Off.
        helpbox.Text = sender.tag
    End Sub

    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidLabel.MouseEnter, NotPaidLabel.MouseEnter, totLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub


    ''' <summary>
    ''' Checking all forms ticks and locks the seven type boxes. Unchecking clears and unlocks them,
    ''' so the user then picks types one by one.
    ''' </summary>
    Private Sub FormAllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormAllCk.CheckedChanged
        If FormAllCk.CheckState = CheckState.Checked Then
            IvCk.CheckState = CheckState.Checked
            LaybuyCk.CheckState = CheckState.Checked
            HireCk.CheckState = CheckState.Checked
            JobCk.CheckState = CheckState.Checked
            BorderCk.CheckState = CheckState.Checked
            QuoteCk.CheckState = CheckState.Checked
            EstCk.CheckState = CheckState.Checked
            IvCk.Enabled = False
            LaybuyCk.Enabled = False
            HireCk.Enabled = False
            JobCk.Enabled = False
            BorderCk.Enabled = False
            QuoteCk.Enabled = False
            EstCk.Enabled = False

        Else
            IvCk.CheckState = CheckState.Unchecked
            LaybuyCk.CheckState = CheckState.Unchecked
            HireCk.CheckState = CheckState.Unchecked
            JobCk.CheckState = CheckState.Unchecked
            BorderCk.CheckState = CheckState.Unchecked
            QuoteCk.CheckState = CheckState.Unchecked
            EstCk.CheckState = CheckState.Unchecked

            IvCk.Enabled = True
            LaybuyCk.Enabled = True
            HireCk.Enabled = True
            JobCk.Enabled = True
            BorderCk.Enabled = True
            QuoteCk.Enabled = True
            EstCk.Enabled = True


        End If
    End Sub

    Private Sub PayAllCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayAllCk.Click
        ' Re-checking itself on every click means a click can never untick the all-payments box;
        ' both payment states follow it.
        PayAllCk.CheckState = CheckState.Checked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Checked
    End Sub

    Private Sub PayAllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAllCk.CheckedChanged
        If PayAllCk.CheckState = CheckState.Checked Then
            NotPaidCk.CheckState = CheckState.Checked
            PaidCk.CheckState = CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' Not paid becomes the only payment choice. If all forms was on, setting it false fires
    ''' FormAllCk_CheckedChanged, which clears and unlocks all seven types. Invoice, laybuy and hire
    ''' are then re-ticked, so the filter ends as "xNLH".
    ''' </summary>
    Private Sub NotPaidCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotPaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Unchecked
        If FormAllCk.Checked = True Then
            FormAllCk.Checked = False
            IvCk.CheckState = CheckState.Checked
            LaybuyCk.CheckState = CheckState.Checked
            HireCk.CheckState = CheckState.Checked


        End If

    End Sub

    ''' <summary>
    ''' Paid becomes the only payment choice. Setting FormAllCk true fires its CheckedChanged, which
    ''' ticks and locks all seven type boxes.
    ''' </summary>
    Private Sub PaidCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Unchecked
        PaidCk.CheckState = CheckState.Checked
        FormAllCk.Checked = True

    End Sub

    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Unticking all forms clears the types through CheckedChanged; the boxes are then left
        ' enabled.
        FormAllCk.CheckState = CheckState.Unchecked

        IvCk.Enabled = True
        LaybuyCk.Enabled = True
        HireCk.Enabled = True
        JobCk.Enabled = True
        BorderCk.Enabled = True
        QuoteCk.Enabled = True
        EstCk.Enabled = True
    End Sub

    Private Sub SalesCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesCk.CheckedChanged
        ' A checked SalesCk means every salesperson, so the combo is locked and SalesNum later
        ' becomes 0.
        If SalesCk.Checked = True Then
            salesCombo.Enabled = False
        Else
            salesCombo.Enabled = True
        End If

    End Sub

    Private Sub salesTrigerlabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesTrigerlabel.Click
        SalesCk.CheckState = CheckState.Unchecked
        salesCombo.Enabled = True
    End Sub

    Private Sub bookTrigerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookTrigerLabel.Click
        BookAllCk.CheckState = CheckState.Unchecked
        bookBox.Enabled = True

    End Sub
    ''' <summary>
    ''' Turns the filter controls into codes, loads matching invoices from every listed book into
    ''' IvAray0, and then refreshes the labels, count and list. bot1 and bot2 go unchanged to
    ''' LOADInvListFile.
    ''' </summary>
    Private Sub OkListSetupBut(ByVal bot1 As Integer, ByVal bot2 As Integer)
        LoadingLabel.Visible = True
        Me.newIvListPanel.Visible = False
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor

        ' Each run starts with an empty array of slots 0 to 50000 and a count of zero.
        IvArayEndi = 0
        ReDim IvAray0(50000)
        Dim SalesNum As Integer

        If SalesCk.Checked = True Then
            SalesNum = 0
        Else
            ' Combo entries map to 1 upwards, since 0 is kept for all salespeople.
            SalesNum = salesCombo.SelectedIndex + 1

        End If
        Dim setNotP As Integer


        ' setNotP is 0 for all, 1 for not paid and 2 for paid. If both boxes were ticked without
        ' PayAllCk, Paid wins because it is assigned last. If neither is ticked, it stays 0.
        If PayAllCk.Checked = True Then
            setNotP = 0
        Else

            If NotPaidCk.Checked = True Then
                toptext = toptext & " Not Paid "
                setNotP = 1
            End If
            If PaidCk.Checked = True Then
                toptext = toptext & " Paid "
                setNotP = 2
            End If
        End If
        Dim Atp As String

        ' An empty Atp means every document type. Otherwise it is "x" plus one letter per ticked
        ' type, e.g. invoice and quote give "xNQ", and no ticks give just "x".
        If FormAllCk.Checked = True Then
            Atp = ""
        Else
            Atp = "x"

            If IvCk.CheckState = CheckState.Checked Then
                Atp = Atp & "N"

            End If
            If LaybuyCk.CheckState = CheckState.Checked Then
                Atp = Atp & "L"

            End If
            If HireCk.CheckState = CheckState.Checked Then
                Atp = Atp & "H"

            End If
            If JobCk.CheckState = CheckState.Checked Then
                Atp = Atp & "J"

            End If
            If BorderCk.CheckState = CheckState.Checked Then
                Atp = Atp & "B"

            End If
            If QuoteCk.CheckState = CheckState.Checked Then
                Atp = Atp & "Q"
            End If
            If EstCk.CheckState = CheckState.Checked Then
                Atp = Atp & "E"

            End If
        End If

        ' The search text is upper-cased before it is passed to the loader. toptext shows it in
        ' BCaseF form.
        FindText = UCase(Trim(findBox.Text))
        If FindText <> "" Then
            toptext = toptext & "With " & BCaseF(FindText)
        End If

        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
        ' Running and sub totals are zeroed so the loader accumulates only this run.
        listtot = 0
        listpaid = 0
        listNPaid = 0
        sublisttot = 0
        sublistpaid = 0
        sublistNPaid = 0

        Dim BookText As String = UCase(Trim(bookBox.Text))

        Dim iPre As String
        Dim G As Integer
        ' Each character of bookBox is a book prefix whose file is prefix & "invtop.iv3" under
        ' NetPath, e.g. "AB" tries Ainvtop.iv3 and then Binvtop.iv3. Books without a file are
        ' skipped.
        For G = 1 To Len(BookText)
            iPre = Mid(BookText, G, 1)
            Dim TopfileInfo As New IO.FileInfo(NetPath & iPre & "invtop.iv3")
            If TopfileInfo.Exists Then
                TopfileInfo = Nothing


                ' The count is checked before and after each book's load. The message only warns
                ' and the loop goes on to the next book.
                If IvArayEndi > 49997 Then

                    MsgBox("More then 50,000 invoices were found try redusing the number of books to search in!", MsgBoxStyle.Exclamation, "List Full")
                End If


                ' IvArayEndi is read again after this call, so the count it holds then decides the
                ' warning and the count label.
                LOADInvListFile(iPre, IvArayEndi, FindText, SalesNum, setNotP, Atp, custrecnum, bot1, bot2, 0, 1)
                If IvArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try redusing the number of books to search in!", MsgBoxStyle.Exclamation, "List Full")

                End If
            Else
                TopfileInfo = Nothing
            End If

        Next

        ' toptext now holds the account text plus every filter phrase added above.
        toplabel.Text = toptext

        countLabel.Text = IvArayEndi.ToString
        resetlistall()
        listPanel.Enabled = True

        LoadingLabel.Visible = False
        Me.Cursor = Cursors.Default

        Listall.Select()

    End Sub

    Private Sub OkTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkTopBut.Click

        keypad.Visible = False
        ' The three OK buttons differ only in the bot1/bot2 pair they pass; this one passes (0,0).
        OkListSetupBut(0, 0)

    End Sub

    Private Sub Ok20But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok20But.Click
        'ok all last 20
        keypad.Visible = False
        OkListSetupBut(1, 0)

    End Sub

    Private Sub OkAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkAllBut.Click
        'ok all
        keypad.Visible = False
        OkListSetupBut(1, 1)

    End Sub

    Private Sub ExitListSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitListSetupBut.Click, Button3.Click

        ' Closes the setup panel without loading and re-enables the panels that the account
        ' buttons disabled.
        keypad.Visible = False
        LoadingLabel.Visible = False
        Me.newIvListPanel.Visible = False
        Me.listPanel.Enabled = True
        Me.totalPanel.Enabled = True
        Me.toppanel.Enabled = True
        Me.Listall.Enabled = True
    End Sub

    Private Sub AllActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllActBut.Click
        ' The on-screen keypad appears when either keypad setting is 1. custrecnum 0 asks for
        ' every account.
        If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then
            loadkeys(Me, 0)
        Else
            keypad.Visible = False
        End If
        custrecnum = 0
        FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts"
        newIvListPanel.Visible = True
        newIvListPanel.BringToFront()
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()
    End Sub

    Private Sub OneActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        ' custlisttype 3 is set before the customer dialog opens. custrecnum is read after the
        ' dialog closes, and 0 leaves the setup panel closed.
        custlisttype = 3
        custForm.ShowDialog()
        Me.Activate()
        Me.BringToFront()
        If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then
            loadkeys(Me, 0)
        Else
            keypad.Visible = False
        End If


        If custrecnum = 0 Then
            Exit Sub
        Else
            FindTopLabel.Text = "List Invoices For " & Trim(custaray0(custrecnum).name0)
            toptext = "Invoices For " & Trim(custaray0(custrecnum).name0)
            newIvListPanel.Visible = True
            newIvListPanel.BringToFront()
            listPanel.Enabled = False
            toppanel.Enabled = False
            findBox.SelectAll()
            findBox.Select()
        End If

    End Sub

    Private Sub cashbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashbut.Click
        If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then
            loadkeys(Me, 0)
        Else
            keypad.Visible = False
        End If


        ' custrecnum 1 selects cash accounts.
        custrecnum = 1
        FindTopLabel.Text = "List Invoices For Cash Accounts"
        toptext = "Invoices For Cash Accounts"
        newIvListPanel.Visible = True
        newIvListPanel.BringToFront()
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()
    End Sub

    Private Sub CurrentBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentBkCk.Click
        BookAllCk.Checked = False
        CurrentBkCk.Checked = True
        EnteredBkCk.Checked = False
        ' The current book is the single prefix from ivprefix0, and the box is locked so it cannot
        ' be edited.
        bookBox.Text = posCompSetup0.ivprefix0
        bookBox.Enabled = False
    End Sub

    Private Sub BookAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookAllCk.Click
        BookAllCk.Checked = True
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False
        ' Twenty-six letters plus "0", so up to 27 book files are tried.
        bookBox.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0"
        bookBox.Enabled = False

    End Sub

    Private Sub EnteredBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnteredBkCk.Click
        ' The default book list falls back from ivprelist0 to the current prefix and then to "A"
        ' when blank or starting with a null character. OrElse keeps Asc from running on an empty
        ' string.
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        End If
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = "A"
        End If
        bookBox.Text = ivCompSetup0.ivprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = True
        bookBox.Enabled = True
    End Sub

    ''' <summary>
    ''' One-shot: the tick disables the timer, then shows the phone numbers for the focused row from
    ''' slot index + 1. If there are no invoices, it blanks the boxes and totals.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo 5
        Timer1.Enabled = False
        If IvArayEndi > 0 Then
            listallindex = Listall.FocusedItem.Index
            Mobbox.Text = Trim(IvAray0(listallindex + 1).MOB0)
            PHBox.Text = Trim(IvAray0(listallindex + 1).ph0)
        Else
            Mobbox.Text = ""
            PHBox.Text = ""
            NotPaidLabel.Text = ""
            PaidLabel.Text = ""
            totLabel.Text = ""

        End If
        Exit Sub
5:
        Beep()
        Mobbox.Text = ""
        PHBox.Text = "Reselect Item"
        Resume Next
    End Sub

    Private Sub Listall_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyUp
        ' Restarts the timer so keyboard moves refresh the phone boxes after the tick.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens exactly one invoice: the single selected row, which must also be the focused one,
    ''' because the array slot is taken from FocusedItem.
    ''' </summary>
    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click


        keypad.Visible = False
        Listall.Select()

        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If Listall.FocusedItem.Selected = False Then
            MsgBox("The Invoice clicked was not Highlighted with focus." & Chr(13) & "Please Click and Highlight the Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        ' The account number and name are copied from the row before RecentListAadd runs.
        custrecnum = Val(IvAray0(listallnum).Actnum0)
        custrec0.name0 = IvAray0(listallnum).name0

        custForm.RecentListAadd()

        ' An invoice is identified by its book prefix plus its record number.
        InvNumber = Val(IvAray0(listallnum).recordnum0)
        Pre = IvAray0(listallnum).IPre0
        loadInvoice(Pre, InvNumber)

        doctype = Val(posCompSetup0.InvLayout0)
        viewtype = doctype
        J = 0
        I = 0

        pageNum = 1
        exportboxs = 1

        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' Only layouts 0 to 3 ask about prices. printToT starts at 6, the MsgBoxResult.Yes value,
        ' so prices show unless AskAmounts0 is "1" and the user answers No.
        If doctype < 4 And doctype > -1 Then

            printToT = 6
            If posCompSetup0.AskAmounts0 = "1" Then

                printToT = MsgBox("Do you wish to show item Prices on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Invoice")
            End If

        End If
        viewform.nextBut.Visible = False
        setupform.printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findBox.KeyDown, bookBox.KeyDown
        ' Enter or Down moves to the next control and Up to the previous one, wrapping around.
        ' Suppressing the key stops the default handling.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub findBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBox.Leave
        ' Text longer than one character after trimming is added untrimmed to the box's
        ' autocomplete list.
        If Len(Trim(findBox.Text)) > 1 Then
            findBox.AutoCompleteCustomSource.Add(findBox.Text)
        End If
    End Sub


    Private Sub PayAllCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter, IvCk.MouseEnter, PayAllCk.MouseEnter, FormAllCk.MouseEnter, PaidCk.MouseEnter, NotPaidCk.MouseEnter, EstCk.MouseEnter, QuoteCk.MouseEnter, BorderCk.MouseEnter, JobCk.MouseEnter, HireCk.MouseEnter, LaybuyCk.MouseEnter, BookAllCk.MouseEnter, SalesCk.MouseEnter, EnteredBkCk.MouseEnter, CurrentBkCk.MouseEnter
        ' Hover help for the filter controls, shown from each control's Tag.
        helpbox.Text = sender.tag
    End Sub

End Class
End Namespace
