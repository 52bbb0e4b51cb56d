' Prepares a payment-to-ledger entry for the first record in ivpayaray0. Each time the form is
' shown, it fills in the name, amount, personal share, tax, month and description, and takes a
' default category and bank from setup. Clicking one of the eight payment-type check boxes
' highlights that box, enables the pay panel, and replaces the bank, category and description with
' the values set up for that type. loadbanklist fills the bank list from bank.fil before the show
' handler selects an item in it. The month-up button moves the shared working month and year
' forward. State passes through shared variables such as catnum, banknum, datemonth0, filedate0
' and custrecnum.
Option Strict Off
Option Explicit On

Namespace Point
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The caption joins the current directory with bizName.
        Me.Text = CurDir() & "\ POS - " & bizName
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
    End Sub

    Private Sub inputform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' When the form is hidden, only the keypad is hidden and the handler stops. The field
        ' reset below runs only when the form becomes visible.
        If Me.Visible = False Then
            keypad.Visible = False
            Exit Sub
        End If

        namebox.Focus()
        Me.Width = 645
        Me.Height = 579
        ' Either setting equal to 1 loads the keypad. A blank or non-numeric setting makes Val
        ' return 0, so the keypad stays hidden.
        If Val(pinSetup0.keysOn0) = 1 Or Val(pinSetup0.autoKeys0) = 1 Then
            loadkeys(Me, 0)
        Else
            keypad.Visible = False
        End If


        datelabel.Text = datemonth0 & datedash0 & dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        ' Yellow marks a working date that differs from todayDate. The month-up handler repeats
        ' this same check.
        If todayDate = filedate0 Then
            datelabel.BackColor = Color.White
        Else
            datelabel.BackColor = Color.Yellow
        End If
        Label5.Text = FormatCurrency(cashout)

        ' The pay panel stays disabled until a payment type is checked in paytypeCk_Click.
        payPanel.Enabled = False
        ' A card caption is replaced only when a name is set up for it. The "&1" prefix makes
        ' Alt+1 the access key for the box.
        If Trim(AllSetup0.card1name0) <> "" Then
            card1ck.Text = "&1 " & Trim(AllSetup0.card1name0)
        End If

        If Trim(AllSetup0.card2name0) <> "" Then
            card2ck.Text = "&2 " & Trim(AllSetup0.card2name0)
        End If

        If Trim(AllSetup0.card3name0) <> "" Then
            card3ck.Text = "&3 " & Trim(AllSetup0.card3name0)
        End If
        If Trim(AllSetup0.card4name0) <> "" Then
            card4ck.Text = "&4 " & Trim(AllSetup0.card4name0)
        End If
        If Trim(AllSetup0.card5name0) <> "" Then
            card5ck.Text = "&5 " & Trim(AllSetup0.card5name0)
        End If

        ' All eight types start unchecked and unhighlighted, so no type carries over from the last
        ' time the form was shown.
        card1ck.Checked = False
        card2ck.Checked = False
        card3ck.Checked = False
        card4ck.Checked = False
        card5ck.Checked = False
        chequeCk.Checked = False
        EftposCk.Checked = False
        cashCk.Checked = False

        card1ck.BackgroundImage = Nothing
        card2ck.BackgroundImage = Nothing
        card3ck.BackgroundImage = Nothing
        card4ck.BackgroundImage = Nothing
        card5ck.BackgroundImage = Nothing
        chequeCk.BackgroundImage = Nothing
        EftposCk.BackgroundImage = Nothing
        cashCk.BackgroundImage = Nothing

        catnum = Val(posCompSetup0.incat0)
        ' Category numbers are clamped to 101..150 before indexing cat0. For example, an incat0 of
        ' "0" or "200" becomes 101.
        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnumlabel.Text = Str(catnum)
        dateMdnbut.Visible = True
        dateMupbut.Visible = True


        topLabel.Text = "  Pay to Ledger"
        banklabel.Text = "To Bank No."

        loadbanklist()
        banknum = Val(posCompSetup0.inbank0)

        ' Bank numbers 1..40 map to list indexes 0..39, so an inbank0 of "7" selects index 6. Any
        ' other value falls back to bank 1.
        If banknum > 0 And banknum < 41 Then
            banklistindex = banknum - 1
            bankbox.Text = Trim(Str(banknum))
        Else
            banknum = 1
            banklistindex = 0
            bankbox.Text = "1"
        End If

        ' The bank list must already be loaded with its 40 items, or this index does not exist.
        banklist.Items.Item(banklistindex).Focused = True
        banklist.Items.Item(banklistindex).Selected = True

        'name customer.............................

        namebox.Text = Trim(ivpayaray0(0).name0)

        'settlement cheque,visa,eftpos or cash..............................................

        cqhbox.Text = ""
        daybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now()), "#00")

        'allocated amount.........................................................

        amtbox.Text = Format(Val(ivpayaray0(0).invTotal0), "0.00")

        'allocated personl amount...................................................

        If Val(cat0(catnum).catper0) <> 0 Then
            ' "c" is only a marker for a category that has a personal percentage. It is replaced
            ' by a figure below when askPersonal0 is 1 and the amount is not zero, and
            ' askPersonal0 of 2 forces it to 0.
            personbox.Text = "c"
        Else
            personbox.Text = "0"
        End If

        If Val(cat0(catnum).askPersonal0) = 2 Then personbox.Text = "0"

        If Val(amtbox.Text) <> 0 And Val(cat0(catnum).catper0) <> 0 Then
            If Val(cat0(catnum).askPersonal0) = 1 Then
                ' The personal share is the amount times percent/100. For example, 200.00 at a
                ' catper0 of 25 gives 50.00.
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            End If
        End If

        'allocated tax...................................................................
        taxbox.Text = Format(GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0)), "0.00")

        'if inclusive of tax calculate the ammount of tax in the amount

        If Val(cat0(catnum).asktax0) = 2 Then taxbox.Text = "0"
        If Val(amtbox.Text) <> 0 Then
            If Val(cat0(catnum).asktax0) = 1 Then
                ' With asktax0 of 1, the amount is treated as tax-inclusive, so tax =
                ' amount/(100+rate)*rate. For example, 115.00 at a taxdefault0 of 15 gives 15.00.
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            End If
        End If

        'alocated month...........................................................

        creatbox.Text = ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0

        'customer account record number

        custrecnum = Val(ivpayaray0(0).Actnum0)

        'description of transaction. invoice cheque receipt.................

        desbox.Text = " "
        ' Focus ends in the description box, even though namebox was focused earlier.
        desbox.Focus()
    End Sub

    ''' <summary>
    ''' All eight check boxes share this handler. The blocks below run in order and each checked
    ''' type overwrites banknum, catnum and cqhbox, so if several are checked the last one (cash)
    ''' decides.
    ''' </summary>
    Private Sub paytypeCk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles card1ck.Click, card2ck.Click, cashCk.Click, EftposCk.Click, chequeCk.Click, card5ck.Click, card4ck.Click, card3ck.Click


        card1ck.BackgroundImage = Nothing
        card2ck.BackgroundImage = Nothing
        card3ck.BackgroundImage = Nothing
        card4ck.BackgroundImage = Nothing
        card5ck.BackgroundImage = Nothing
        chequeCk.BackgroundImage = Nothing
        EftposCk.BackgroundImage = Nothing
        cashCk.BackgroundImage = Nothing

        ' sender is used late-bound, which Option Strict Off allows. Only a click that leaves the
        ' box checked enables the panel and highlights that box. Unchecking leaves the panel
        ' enabled.
        If sender.Checked = True Then
            payPanel.Enabled = True
            sender.BackgroundImage = My.Resources.butinorg
        End If
        If card1ck.Checked = True Then
            banknum = Val(AllSetup0.card1bank0)
            catnum = Val(AllSetup0.card1cat0)
            cqhbox.Text = Trim(AllSetup0.card1name0) & " "
        End If

        If card2ck.Checked = True Then
            banknum = Val(AllSetup0.card2bank0)
            catnum = Val(AllSetup0.card2cat0)
            cqhbox.Text = Trim(AllSetup0.card2name0) & " "
        End If

        If card3ck.Checked = True Then
            banknum = Val(AllSetup0.card3bank0)
            catnum = Val(AllSetup0.card3cat0)
            cqhbox.Text = Trim(AllSetup0.card3name0) & " "
        End If

        If card4ck.Checked = True Then
            banknum = Val(AllSetup0.card4bank0)
            catnum = Val(AllSetup0.card4cat0)
            cqhbox.Text = Trim(AllSetup0.card4name0) & " "
        End If

        If card5ck.Checked = True Then
            banknum = Val(AllSetup0.card5bank0)
            catnum = Val(AllSetup0.card5cat0)
            cqhbox.Text = Trim(AllSetup0.card5name0) & " "
        End If

        If chequeCk.Checked = True Then
            banknum = Val(AllSetup0.chequebank0)
            catnum = Val(AllSetup0.chequecat0)
            cqhbox.Text = "Cheque "
        End If

        If EftposCk.Checked = True Then
            banknum = Val(AllSetup0.eftposbank0)
            catnum = Val(AllSetup0.eftposcat0)
            cqhbox.Text = "Eftpos "
        End If

        If cashCk.Checked = True Then
            banknum = Val(AllSetup0.cashbank0)
            catnum = Val(AllSetup0.cashcat0)
            cqhbox.Text = "Cash "
        End If

        bankbox.Text = Trim(Str(banknum))
        ' Category numbers from setup get the same 101..150 clamp as in the show handler before
        ' cat0 is read.
        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnumlabel.Text = Str(catnum)

        'reset ddescription if changed
        desbox.Text = Trim(cqhbox.Text) & " INV Till " & computer

    End Sub

    Private Sub loadbanklist()

        ' The list is cleared first, so showing the form again does not add a second set of 40
        ' banks.
        banklist.Items.Clear()

        ' The loop below reads bank0(1) to bank0(40) after this load of bank.fil.
        rwmod.LOADFile("bank.fil", 40, 8, bkln)

        For I = 1 To 40
            ' A bank with a nonzero reconlock0 is listed in salmon with "(locked)". Every other
            ' bank is light yellow.
            If Val(bank0(I).reconlock0) <> 0 Then
                With banklist
                    ' Str adds a leading space, so the prefix is two characters: 3 gives " 3" and
                    ' 12 gives "12". The list index therefore stays bank number minus one.
                    .Items.Add(Microsoft.VisualBasic.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0) & " (locked) ").BackColor =
                    Color.LightSalmon
                End With
            Else
                With banklist
                    .Items.Add(Microsoft.VisualBasic.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0)).BackColor =
                    Color.LightYellow
                End With
            End If
        Next

    End Sub

    Private Sub dateMupbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dateMupbut.Click
        Cursor = Cursors.WaitCursor
        ' The month is advanced and padded to two digits, so "05" becomes "06". "12" becomes 13,
        ' which the check below rolls over to "01" while adding one to the year.
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) + 1)), 2)
        If Val(datemonth0) > 12 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
            datemonth0 = "01"
        End If

        ' TaxYearSet is called after the month and year change and before the date label is
        ' refreshed.
        TaxYearSet()

        datelabel.Text = datemonth0 & datedash0 & dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        If todayDate = filedate0 Then
            datelabel.BackColor = Color.White
        Else
            datelabel.BackColor = Color.Yellow
        End If
        ' Focus returns to the name box after the date change.
        namebox.Focus()
        Cursor = Cursors.Arrow
    End Sub

End Class
End Namespace
