Partial Public Class orderForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the parallel arrays at indices 1 to 19 so that later handlers can loop over the
    ''' product rows by number. For each row, qtys holds the quantity TextBox itself, des holds the
    ''' product label text and price holds the price kept in the price control's Tag. Index 20 is
    ''' the free-typed "other" line, and only its quantity box is stored here.
    ''' </summary>
    Private Sub orderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'create array of boxs and information from purchase page
        qtys(1) = Qty1
        des(1) = product1.Text
        price(1) = Price1.Tag.ToString
        qtys(2) = Qty2
        des(2) = product2.Text
        price(2) = Price2.Tag.ToString
        qtys(3) = Qty3
        des(3) = product3.Text
        price(3) = Price3.Tag.ToString
        qtys(4) = Qty4
        des(4) = product4.Text
        price(4) = Price4.Tag.ToString
        qtys(5) = Qty5
        des(5) = product5.Text
        price(5) = Price5.Tag.ToString
        qtys(6) = Qty6
        des(6) = product6.Text
        price(6) = Price6.Tag.ToString
        qtys(7) = Qty7
        des(7) = product7.Text
        price(7) = Price7.Tag.ToString
        qtys(8) = Qty8
        des(8) = product8.Text
        price(8) = Price8.Tag.ToString
        qtys(9) = Qty9
        des(9) = product9.Text
        price(9) = Price9.Tag.ToString
        qtys(10) = Qty10
        des(10) = product10.Text
        price(10) = Price10.Tag.ToString
        qtys(11) = Qty11
        des(11) = product11.Text
        price(11) = Price11.Tag.ToString
        qtys(12) = Qty12
        des(12) = product12.Text
        price(12) = Price12.Tag.ToString
        qtys(13) = Qty13
        des(13) = product13.Text
        price(13) = Price13.Tag.ToString
        qtys(14) = Qty14
        des(14) = product14.Text
        price(14) = Price14.Tag.ToString
        qtys(15) = Qty15
        des(15) = product15.Text
        price(15) = Price15.Tag.ToString
        qtys(16) = Qty16
        des(16) = product16.Text
        price(16) = Price16.Tag.ToString
        qtys(17) = Qty17
        des(17) = product17.Text
        price(17) = Price17.Tag.ToString
        qtys(18) = Qty18
        des(18) = product18.Text
        price(18) = Price18.Tag.ToString
        qtys(19) = Qty19
        des(19) = product19.Text
        price(19) = Price19.Tag.ToString
        qtys(20) = OtherQut
        ' The window title is built from the current working directory, so it changes with the
        ' folder the program was started from.
        Text = CurDir() & "\MILELOR Purchase"
        purchasePanel.Dock = DockStyle.Fill
        'panel stuff
        DDPanel.Top = 16
        DDPanel.Left = 13
        PayPanel.Left = 230
        PayPanel.Top = 123
        DDPanel.Dock = DockStyle.Top

        snbox.Text = Utilfile0.serialNum0
        verLabel.Text = ver
    End Sub

    ''' <summary>
    ''' Closes this form and brings Form1 back to the front.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Me.Close()
        Form1.Show()
        Form1.Select()
    End Sub

    ''' <summary>
    ''' Recomputes the whole order total from scratch on every change to any quantity box or to the
    ''' other line's price. Val gives 0 for blank or non-numeric text, so those rows add nothing.
    ''' For example, Qty3 = "2" with price(3) = "4.5" adds 9 to ptot. The "c" format shows ptot as
    ''' currency in the current culture.
    ''' </summary>
    Private Sub Qty1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Qty1.TextChanged, Qty2.TextChanged, Qty3.TextChanged, Qty4.TextChanged, Qty5.TextChanged, Qty6.TextChanged, Qty7.TextChanged, Qty8.TextChanged, Qty9.TextChanged, Qty10.TextChanged, Qty11.TextChanged, Qty12.TextChanged, Qty13.TextChanged, Qty14.TextChanged, Qty15.TextChanged, Qty16.TextChanged, Qty17.TextChanged, Qty18.TextChanged, Qty19.TextChanged, OtherPrice.TextChanged, OtherQut.TextChanged
        'find quantities ,prices
        ptot = 0
        ' The other line's description and price are typed by the user, so they are refreshed here
        ' before the loop reads index 20.
        des(20) = OtherDes.Text
        price(20) = Val(OtherPrice.Text).ToString
        For a = 1 To 20
            qtyAray(a) = Val(qtys(a).Text)
            If qtyAray(a) <> 0 Then ptot += Val(price(a)) * qtyAray(a)
        Next
        'price total, product total in textbox
        Totalbox.Text = Format(ptot, "c")


    End Sub

    Private Sub ccBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ccBox1.KeyUp, ccBox2.KeyUp, ccBox3.KeyUp, ccBox4.KeyUp
        ' Moves focus on once four non-blank characters are in a card-number box. The
        ' SelectNextControl arguments mean: go forward, tab stops only, include nested controls,
        ' and wrap around.
        If Len(Trim(sender.text.ToString)) = 4 Then Me.SelectNextControl((sender), True, True, True, True)

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monBox.TextChanged
        ' Moves focus on after a two-character month, just as the card boxes do after four
        ' characters.
        If Len(Trim(sender.text.ToString)) = 2 Then Me.SelectNextControl((sender), True, True, True, True)
    End Sub


    ''' <summary>
    ''' Checks the contact fields in a fixed order and stops at the first one that fails, putting
    ''' focus on it.
    ''' </summary>
    Private Sub ddbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddbut.Click
        If Len(nameBox.Text.Trim) < 3 Then
            MsgBox("No Name has been entered")
            nameBox.Focus()
            Exit Sub
        ElseIf Len(AddressBox.Text.Trim) < 3 Then
            MsgBox("No Address has been entered")
            AddressBox.Focus()
            Exit Sub
        ElseIf Len(CityBox.Text.Trim) < 3 Then
            MsgBox("No City has been entered")
            CityBox.Focus()
            Exit Sub
        ElseIf Len(contactbox.Text.Trim) < 3 Then
            MsgBox("No Contact Name has been entered")
            contactbox.Focus()
            Exit Sub
        ElseIf Len(PhoneBox.Text.Trim) < 6 Then
            MsgBox("No Phone has been entered")
            PhoneBox.Focus()
            Exit Sub
        ElseIf InStr(EmailBox.Text, "@") < 2 Then
            MsgBox("No Email Address has been entered")
            EmailBox.Focus()
            Exit Sub
        End If
        ' ptot comes from the last quantity change, so a zero total asks for confirmation rather
        ' than blocking the order.
        If ptot = 0 Then
            If MsgBox("Your Order has no value Do you still wish to Send",
                MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Qty1.Focus() : Exit Sub
        End If
        ' Showing DDPanel together with PayPanel sends Sendorder down its receipt-and-date branch.
        ' Disabling purchasePanel freezes the quantities while payment is entered.
        DDPanel.Visible = True
        PayPanel.Visible = True
        purchasePanel.Enabled = False

    End Sub

    ''' <summary>
    ''' Runs the same checks as ddbut_Click, plus rejecting a space or comma after the first
    ''' character of the trimmed email.
    ''' </summary>
    Private Sub ccBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ccBut.Click
        If Len(nameBox.Text.Trim) < 3 Then
            MsgBox("No Name has been entered", MsgBoxStyle.MsgBoxSetForeground)
            nameBox.Focus()
            Exit Sub
        ElseIf Len(AddressBox.Text.Trim) < 3 Then
            MsgBox("No Address has been entered", MsgBoxStyle.MsgBoxSetForeground)
            AddressBox.Focus()
            Exit Sub
        ElseIf Len(CityBox.Text.Trim) < 3 Then
            MsgBox("No City has been entered", MsgBoxStyle.MsgBoxSetForeground)
            CityBox.Focus()
            Exit Sub
        ElseIf Len(contactbox.Text.Trim) < 3 Then
            MsgBox("No Contact Name has been entered", MsgBoxStyle.MsgBoxSetForeground)
            contactbox.Focus()
            Exit Sub
        ElseIf Len(PhoneBox.Text.Trim) < 6 Then
            MsgBox("No Phone has been entered", MsgBoxStyle.MsgBoxSetForeground)
            PhoneBox.Focus()
            Exit Sub
        ElseIf InStr(EmailBox.Text, "@") < 2 Then
            MsgBox("No Email Address has been entered or it has errors in the address!", MsgBoxStyle.MsgBoxSetForeground)
            EmailBox.Focus()
            Exit Sub
        ElseIf InStr(Trim(EmailBox.Text), " ") > 1 Then
            MsgBox("No Email Address has been entered or it has errors in the address!", MsgBoxStyle.MsgBoxSetForeground)
            EmailBox.Focus()
            Exit Sub
        ElseIf InStr(Trim(EmailBox.Text), ",") > 1 Then
            MsgBox("No Email Address has been entered or it has errors in the address!", MsgBoxStyle.MsgBoxSetForeground)
            EmailBox.Focus()
            Exit Sub
        End If
        If ptot = 0 Then
            If MsgBox("Your Order has no value Do you still wish to Send",
                MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Qty1.Focus() : Exit Sub
        End If

        ' Hiding DDPanel is what makes Sendorder treat this as a card payment.
        DDPanel.Visible = False
        PayPanel.Visible = True
        purchasePanel.Enabled = False


    End Sub

    ''' <summary>
    ''' Returns to editing: both payment panels are hidden and the product entry is enabled again.
    ''' </summary>
    Private Sub abortbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortBut.Click
        DDPanel.Visible = False
        PayPanel.Visible = False
        purchasePanel.Enabled = True

    End Sub
    ''' <summary>
    ''' DDPanel.Visible picks the payment branch. In either branch, unfilled boxes only prompt for
    ''' confirmation, and answering No stops the send. Results are left in the shared fields rather
    ''' than returned, and the form closes at the end. Callers set emailordertag before calling.
    ''' </summary>
    Public Sub Sendorder()
        Emailanytag = 0
        If DDPanel.Visible = False Then
            If monBox.Text.Trim = "" Or yearBox.Text.Trim = "" Or ccBox1.Text.Trim = "" Or
                ccBox2.Text.Trim = "" Or ccBox3.Text.Trim = "" Or ccBox4.Text.Trim = "" Then
                If MsgBox("Not All Boxes have been Filled. Do you still wish to Send",
                    MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then _
                    ccBox1.Focus() : Exit Sub
            End If
            I = AscW(Mid(UCase(nameBox.Text), 1, 1))
            ' Each card group is stored multiplied by I. With I = 65, a group "1234" gives Num1 =
            ' 80210. A blank group gives 0.
            Num1 = Val(ccBox1.Text) * I
            Num2 = Val(ccBox2.Text) * I
            Num3 = Val(ccBox3.Text) * I
            Num4 = Val(ccBox4.Text) * I
            monthStr = monBox.Text.Trim
            YearStr = yearBox.Text.Trim
            ' The card branch clears receipt, and the other branch zeroes Num1 to Num4 and
            ' monthStr, so fields from a previous send never carry over.
            receipt = ""

        Else
            If dateBox.Text.Trim = "" Or receiptbox.Text.Trim = "" Then
                If MsgBox("Not All Boxes have been Filled. Do you still wish to Send",
                    MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then _
                    receiptbox.Focus() : Exit Sub
            End If
            monthStr = ""
            ' In this branch the single date box takes the place of the year, and the month stays
            ' empty.
            YearStr = dateBox.Text.Trim
            Num1 = 0
            Num2 = 0
            Num3 = 0
            Num4 = 0
            receipt = receiptbox.Text.Trim
        End If
        namestr = nameBox.Text.Trim
        addstr = AddressBox.Text.Trim
        citystr = CityBox.Text.Trim
        PhStr = PhoneBox.Text.Trim
        emailStr = EmailBox.Text.Trim
        contactstr = contactbox.Text.Trim
        ' Resets the panels before closing so the form starts in its editing state if it is shown
        ' again.
        DDPanel.Visible = False
        PayPanel.Visible = False
        purchasePanel.Enabled = True
        Close()
    End Sub
    Private Sub emlBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emlBut.Click
        ' Each send button differs only in the emailordertag value it sets before calling
        ' Sendorder: 1 for email, 2 for print, 3 for both.
        emailordertag = 1
        Sendorder()

    End Sub

    Private Sub printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printbut.Click

        emailordertag = 2

        Sendorder()

    End Sub

    Private Sub PrtEmlbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrtEmlbut.Click
        emailordertag = 3
        Sendorder()

    End Sub


    Private Sub OtherDes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherDes.TextChanged
        ' The other line's description has no effect on the total, so it is updated on its own
        ' without recalculating.
        des(20) = OtherDes.Text

    End Sub

    Private Sub Qty5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Qty5.MouseEnter, nameBox.MouseEnter, AddressBox.MouseEnter, CityBox.MouseEnter, EmailBox.MouseEnter, Qty1.MouseEnter, Qty2.MouseEnter, Qty3.MouseEnter, Qty4.MouseEnter, Qty6.MouseEnter, Qty7.MouseEnter, Qty8.MouseEnter, Qty9.MouseEnter, Qty10.MouseEnter, Qty11.MouseEnter, Qty12.MouseEnter, Qty13.MouseEnter, Qty14.MouseEnter, Qty15.MouseEnter, Qty16.MouseEnter, Qty17.MouseEnter, Qty18.MouseEnter, Qty19.MouseEnter, OtherQut.MouseEnter, OtherPrice.MouseEnter, OtherDes.MouseEnter, PhoneBox.MouseEnter
        ' Each control's Tag holds its hint text, which appears in HelpBox while the mouse is over
        ' that control.
        HelpBox.Text = sender.tag

    End Sub


    Private Sub HelpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBut.Click
        ' Opens the purchase help page through loadhelp.
        loadhelp("purchase.htm")
    End Sub

    ''' <summary>
    ''' Numeric boxes: Enter and Down move forward and Up moves back, with the key swallowed so it
    ''' adds nothing to the box. Left, Right, Backspace and Delete pass through unchanged.
    ''' </summary>
    Private Sub nBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Qty5.KeyDown, _
   Qty1.KeyDown, Qty2.KeyDown, Qty3.KeyDown, Qty4.KeyDown, Qty6.KeyDown, Qty7.KeyDown, _
    Qty8.KeyDown, Qty9.KeyDown, Qty10.KeyDown, Qty11.KeyDown, Qty12.KeyDown, Qty13.KeyDown, _
    Qty14.KeyDown, Qty15.KeyDown, Qty16.KeyDown, Qty17.KeyDown, Qty18.KeyDown, Qty19.KeyDown, _
    OtherQut.KeyDown, OtherPrice.KeyDown, monBox.KeyDown, yearBox.KeyDown, ccBox1.KeyDown, _
    ccBox2.KeyDown, ccBox3.KeyDown, ccBox4.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then Exit Sub
        If e.KeyData = Keys.Right Then Exit Sub
        If e.KeyData = Keys.Back Then Exit Sub
        If e.KeyData = Keys.Delete Then Exit Sub
        ' Allows only the top-row digit keys (codes 48 to 57) and the keypad digit keys (96 to
        ' 105). Every other key is suppressed, so the box never receives it.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then
            If e.KeyValue < 96 Or e.KeyValue > 105 Then
                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Text boxes get the same Enter, Down and Up navigation as the numeric boxes, but no key
    ''' filtering, so any character can be typed.
    ''' </summary>
    Private Sub tBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles nameBox.KeyDown, AddressBox.KeyDown, CityBox.KeyDown, EmailBox.KeyDown, OtherDes.KeyDown, PhoneBox.KeyDown, _
            receiptbox.KeyDown, dateBox.KeyDown, contactbox.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Left Then Exit Sub
        If e.KeyData = Keys.Right Then Exit Sub
        If e.KeyData = Keys.Back Then Exit Sub
        If e.KeyData = Keys.Delete Then Exit Sub


    End Sub
End Class
