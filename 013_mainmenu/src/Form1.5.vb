Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " PUrchase and printout"

    ''' <summary>
    ''' Handles both purchase buttons. The main timer is paused and the menu hidden while the modal
    ''' order dialog is open. Afterwards the order text is built, the order is emailed and/or
    ''' printed, and the menu is restored.
    ''' </summary>
    Sub PurchaseBut_Click(ByVal sender As System.Object,
                          ByVal e As System.EventArgs) _
        Handles PurchaseBut.Click, PurchaseBut2.Click
        mainTimer.Stop()
        '      Show the form that prints up the order form on screen and sends
        '      it to me by email

        Me.Hide()
        ' The fields are prefilled only when the name box is empty. A later purchase in the same
        ' session therefore keeps whatever the user typed last time.
        If orderForm.nameBox.Text.Trim() = "" Then
            ' The check is case-insensitive and ignores surrounding spaces. When the first header
            ' line contains this marker, the fields are blanked instead of copied from the header.
            ' Address, city, contact, phone and email get a single space while the name stays
            ' truly empty.
            If InStr(UCase(Trim(HEAD0(1).textdata0)), "IXNOLIX") > 0 Then
                orderForm.nameBox.Text = ""
                orderForm.AddressBox.Text = " "
                orderForm.CityBox.Text = " "
                orderForm.contactbox.Text = " "
                orderForm.PhoneBox.Text = " "
                orderForm.EmailBox.Text = " "
            Else
                orderForm.nameBox.Text = Trim(HEAD0(1).textdata0)
                orderForm.AddressBox.Text = Trim(HEAD0(2).textdata0)
                orderForm.CityBox.Text = Trim(HEAD0(3).textdata0)
                orderForm.PhoneBox.Text = Trim(HEAD0(4).textdata0)
                If Len(Trim(pinSetup0.EmailAdd0)) < 2 Then
                    orderForm.EmailBox.Text = _
                                Trim(HEAD0(6).textdata0)
                Else
                    orderForm.EmailBox.Text = _
                                Trim(pinSetup0.EmailAdd0) + " "
                End If
            End If
        End If

        orderForm.ShowDialog()
        ' namestr, addstr, citystr, contactstr, PhStr and emailStr are read only after ShowDialog
        ' returns. They hold whatever the dialog left in them, not the box values set above.
        message1 = ControlChars.NewLine + " " + namestr +
                   ControlChars.NewLine + " " + addstr +
                   ControlChars.NewLine + " " + citystr +
                   ControlChars.NewLine + " " + contactstr +
                   ControlChars.NewLine + " " + PhStr +
                   ControlChars.NewLine + " " + emailStr +
                   ControlChars.NewLine + " "
        ' Num1 = 0 selects the deposit-receipt line. Any other value prints the card line, whose
        ' four parts appear in the order Num3, Num4, Num2, Num1.
        If Num1 = 0 Then
            message1 = message1 + ControlChars.NewLine + " " +
                       "DDeposit Receipt = " + receipt +
                       "   Dated " + YearStr + ControlChars.NewLine + " "
        Else
            message1 = message1 + ControlChars.NewLine + " Credit Card = " +
                       Num3.ToString + "-" + Num4.ToString + "-" +
                       Num2.ToString + "-" +
                       Num1.ToString + " -- Exp " + monthStr + "-" +
                       YearStr + ControlChars.NewLine + " "
        End If
        message1 = message1 + ControlChars.NewLine + " "

        Dim k1 As Integer
        ' Only slots 1 to 20 are scanned, and slots with zero quantity are skipped. Under a dollar
        ' culture, qty 3 with price "12.5" gives "$37.50 = 3 x $12.50" followed by the
        ' description. Val turns a non-numeric price into 0.
        For k1 = 1 To 20
            If qtyAray(k1) <> 0 Then
                message1 = message1 +
                           Format(Val(price(k1)) * qtyAray(k1), "C") +
                           " = " + CStr(qtyAray(k1)) + " x " + Format(Val(price(k1)), "C") _
                           + "    " + des(k1) +
                           ControlChars.NewLine + " "
            End If
        Next
        ' ptot is printed as given, not summed from the lines above, so it must already include
        ' GST when this runs.
        message1 = message1 + "______________" + ControlChars.NewLine + " " +
                   Format(ptot, "C") + " = Order Total inc GST" + ControlChars.NewLine + " " + ControlChars.NewLine +
                   " NOTE we will send your [Tax Invoice Receipt]" +
                   " By Email." + ControlChars.NewLine + " " + ControlChars.NewLine +
                   " Please type in any queries here.  "

        ' emailordertag 1 emails, 2 prints and 3 does both. Any other value does neither. It is
        ' cleared afterwards so the next purchase starts with no pending action.
        If emailordertag = 1 Or emailordertag = 3 Then EmailCust()
        If emailordertag = 2 Or emailordertag = 3 Then PrintDocument1.Print()
        emailordertag = 0


        Dim fn As String
        Dim deflt As Integer
        Dim dummy As Integer

        ' The file name is built from the computer value, so computer "7" reads "pinSetup7.fil".
        ' The per-computer setup file is read back through loadone before the menu returns.
        fn = "pinSetup" + computer + ".fil"
        deflt = 0
        dummy = 1
        loadone(fn, deflt, dummy, 26, pinsetupln)


        ' The timer restarts only after all order work is done. Show, Activate and BringToFront
        ' bring the hidden menu back in front of other windows.
        mainTimer.Start()
        Me.Show()
        Activate()
        Me.BringToFront()
    End Sub


    ''' <summary>
    ''' Draws a single purchase-order page at fixed coordinates. The PFont fields are shared state
    ''' that later PrintText calls see, so each block sets size, bold and italic before printing. On
    ''' Error Resume Next makes a failing line get skipped while the rest of the page is still
    ''' drawn.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
                                         ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
        Handles PrintDocument1.PrintPage
        '    <PrintDocument1_PrintPage>
        '  Purpose: prints the current Screen to laser printer.
        On Error Resume Next

        Dim i As Integer
        Dim yval As Integer
        Dim msg0 As String

        PrintLetterhead(e)
        PFontSize = 16
        PFontBold = True
        PFontItalic = True
        msg0 = "GarroNex Purchase Order"
        PrintText(e, msg0, 225, 200, True)
        PFontSize = 12
        PFontItalic = False
        msg0 = "Serial Number = " + Utilfile0.serialNum0
        PrintText(e, msg0, 225, 230, True)
        PFontBold = False
        msg0 = "Order Date = " + dateLabel.Text
        PrintText(e, msg0, 225, 260, True)

        PFontSize = 10
        PFontBold = True

        ' Each sender line advances yval by 18, with 25 before the phone line and 28 after email.
        ' From 290 the sequence is 308, 326, 344, 369, 387, and the payment line lands at 415.
        yval = 290
        msg0 = "FROM: " + namestr
        PrintText(e, msg0, 10, yval, True)
        yval += 18
        PrintText(e, contactstr, 60, yval, True)
        yval += 18
        PrintText(e, addstr, 60, yval, True)
        yval += 18
        PrintText(e, citystr, 60, yval, True)
        yval += 25
        PrintText(e, PhStr, 60, yval, True)
        yval += 18
        PrintText(e, emailStr, 60, yval, True)
        yval += 28

        PFontSize = 12
        If Num1 = 0 Then
            msg0 = " DDeposit Receipt = " + receipt +
                    "   Dated " + YearStr
            PrintText(e, msg0, 10, yval, True)
        Else
            ' Uses the same card-part order as the emailed text, so the printed copy and the email
            ' agree.
            msg0 = " Credit Card = " + Num3.ToString + "-" + Num4.ToString + "-" + Num2.ToString + "-" +
                   Num1.ToString + " -- Exp " + monthStr + "-" + YearStr
            PrintText(e, msg0, 10, yval, True)
        End If
        ' After the payment line the items start 38 lower; in the example above that is 453.
        yval += 38

        PFontSize = 10
        PFontBold = False
        Dim m As Integer
        For m = 1 To 20
            If qtyAray(m) <> 0 Then
                msg0 = Format(Val(price(m)) * qtyAray(m), "C")
                PrintText(e, msg0, 10, yval, True)
                msg0 = " = " + CStr(qtyAray(m)) + " x " + Format(Val(price(m)), "C")
                PrintText(e, msg0, 80, yval, True)

                PrintText(e, des(m), 200, yval, True)
                ' This check sits inside the quantity test, so the extra 18-unit gap appears only
                ' when item 5 has a nonzero quantity. Seven items including item 5 end at 453 +
                ' 7×18 + 18 = 597.
                If m = 5 Then
                    yval = yval + 18
                End If
                yval += 18
            End If
        Next

        PFontSize = 14
        PFontBold = True
        ' The rule is pulled up 10 units toward the last item. The total line sits 28 below the
        ' rule, so the example gives 587 for the rule and 615 for the total.
        yval -= 10
        msg0 = "__________________________"
        PrintText(e, msg0, 5, yval, True)
        yval += 28
        msg0 = Format(ptot, "C")

        PrintText(e, msg0, 10, yval, True)
        msg0 = "= Order Total inc GST."
        PrintText(e, msg0, 120, yval, True)
        PFontSize = 10
        ' The small note is shifted 5 units down so it sits level with the 14-point total printed
        ' on the same line.
        yval += 5
        msg0 = "NOTE your [Tax Invoice Receipt] will send By mail."
        PrintText(e, msg0, 350, yval, True)

        PFontItalic = True
        PFontSize = 10
        ' The fold line and the postal block use absolute y positions that do not depend on yval.
        ' Their place on the page stays the same whatever the number of items.
        msg0 = "--------- Fold here to post ----------------------------------------------------------------------------------------------------------------------- "
        PrintText(e, msg0, 10, 750, True)

        PFontSize = 16
        msg0 = "POST TO"
        PrintText(e, msg0, 150, 880, True)
        PFontSize = 12
        PFontItalic = False
        msg0 = "Ph +61 8 5550 0100  Mob 0400 000 000 "
        PrintText(e, msg0, 150, 910, True)

        msg0 = "GarroNex Software"
        PrintText(e, msg0, 150, 980, True)
        msg0 = "12 Sample Street "
        PrintText(e, msg0, 150, 1000, True)
        msg0 = "Exampletown WA 6000"
        PrintText(e, msg0, 150, 1020, True)

        ' Only one page is ever produced; items that run past the fold position are drawn there
        ' anyway.
        e.HasMorePages = False

    End Sub
#End Region


    ''' <summary>
    ''' Copies variant 1 of the header data and its pictures onto the per-computer names, then
    ''' reloads the header. Under On Error Resume Next a missing .bmp or .jpg only skips that copy,
    ''' and LOADHEAD still runs. The other swap buttons differ only in the variant number.
    ''' </summary>
    Private Sub swapBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut1.Click
        '    <swapBut1_Click>
        '  Purpose: loads head image file from alternative folder.
        On Error Resume Next
        FileCopy(NetPath + "lhead1.fil", _
            NetPath + "lhead-" + computer + ".fil")
        FileCopy(NetPath + "lheadpic1.bmp", _
            NetPath + "lheadpic-" + computer + ".bmp")
        FileCopy(NetPath + "lheadpic1.jpg", _
            NetPath + "lheadpic-" + computer + ".jpg")

        ' Reloading must come after the copies, since LOADHEAD reads the per-computer files they
        ' just overwrote.
        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True

    End Sub
    Private Sub swapBut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut2.Click
        '    <swapBut2_Click>
        '  Purpose: loads head image file from alternative folder.
        On Error Resume Next
        FileCopy(NetPath + "lhead2.fil", _
            NetPath + "lhead-" + computer + ".fil")
        FileCopy(NetPath + "lheadpic2.bmp", _
            NetPath + "lheadpic-" + computer + ".bmp")
        FileCopy(NetPath + "lheadpic2.jpg", _
            NetPath + "lheadpic-" + computer + ".jpg")

        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True
    End Sub
    Private Sub swapBut3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut3.Click
        '    <swapBut3_Click>
        '  Purpose: loads head image file from alternative folder.
        On Error Resume Next
        FileCopy(NetPath + "lhead3.fil", _
            NetPath + "lhead-" + computer + ".fil")
        FileCopy(NetPath + "lheadpic3.bmp", _
            NetPath + "lheadpic-" + computer + ".bmp")
        FileCopy(NetPath + "lheadpic3.jpg", _
            NetPath + "lheadpic-" + computer + ".jpg")

        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True
    End Sub
    Private Sub swapBut4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut4.Click
        '    <swapBut4_Click>
        '  Purpose: loads head image file from alternative folder.
        On Error Resume Next
        FileCopy(NetPath + "lhead4.fil", _
            NetPath + "lhead-" + computer + ".fil")
        FileCopy(NetPath + "lheadpic4.bmp", _
            NetPath + "lheadpic-" + computer + ".bmp")
        FileCopy(NetPath + "lheadpic4.jpg", _
            NetPath + "lheadpic-" + computer + ".jpg")

        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Previews variant 1's picture. Any load failure falls back to the white resource image. The
    ''' previous image is disposed only after the new one is assigned, so the control never holds a
    ''' disposed image.
    ''' </summary>
    Private Sub swapBut1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut1.MouseHover
        '    <swapBut1.MouseHover>
        '  Purpose: displays territory
        Dim oldImg As System.Drawing.Image = swapPictBox.BackgroundImage
        Try
            swapPictBox.BackgroundImage = System.Drawing.Bitmap.FromFile(NetPath + "lheadpic1.jpg")
        Catch ex As Exception
            swapPictBox.BackgroundImage = Global.mainmenu.My.Resources.Resources.white
        End Try
        ' Disposing here releases the previous bitmap. Images loaded with FromFile are otherwise
        ' released only when garbage-collected, so repeated hovers would keep piling them up.
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub
    Private Sub swapBut2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut2.MouseHover
        '    <swapBut2.MouseHover>
        '  Purpose: displays territory
        Dim oldImg As System.Drawing.Image = swapPictBox.BackgroundImage
        Try
            swapPictBox.BackgroundImage = System.Drawing.Bitmap.FromFile(NetPath + "lheadpic2.jpg")
        Catch ex As Exception
            swapPictBox.BackgroundImage = Global.mainmenu.My.Resources.Resources.white
        End Try
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub
    Private Sub swapBut3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut3.MouseHover
        '    <swapBut3.MouseHover>
        '  Purpose: displays territory
        Dim oldImg As System.Drawing.Image = swapPictBox.BackgroundImage
        Try
            swapPictBox.BackgroundImage = System.Drawing.Bitmap.FromFile(NetPath + "lheadpic3.jpg")
        Catch ex As Exception
            swapPictBox.BackgroundImage = Global.mainmenu.My.Resources.Resources.white
        End Try
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub
    Private Sub swapBut4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut4.MouseHover
        '    <swapBut4.MouseHover>
        '  Purpose: displays territory
        Dim oldImg As System.Drawing.Image = swapPictBox.BackgroundImage
        Try
            swapPictBox.BackgroundImage = System.Drawing.Bitmap.FromFile(NetPath + "lheadpic4.jpg")
        Catch ex As Exception
            swapPictBox.BackgroundImage = Global.mainmenu.My.Resources.Resources.white
        End Try
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub

    ''' <summary>
    ''' Closes the swap panel without copying anything. The header is reloaded from the per-computer
    ''' files as they currently stand.
    ''' </summary>
    Private Sub abortBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abortBut.Click
        '    <abortBut_Click>
        '  Purpose: reloads head image file from original folder.

        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True

    End Sub

    ''' <summary>
    ''' Restores the main panel and reloads the header before leaving. It then clears loadheadfile,
    ''' launches designer.exe through loadprogram and exits this application.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dessignbut2.Click
        '    <DesignButt_Click>
        '  Purpose: closes program and goes to Designer X.

        LOADHEAD()
        MainBut.Top = 0
        swapPanel.Visible = False
        MainPanel.Visible = True

        loadheadfile = 0
        loadprogram("designer.exe", 0, 0, 0)

        Application.Exit()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopPanel.MouseHover, Label7.MouseHover
        '       <PictureBox1_MouseEnter>
        '    Purpose:    Display mouseover and makes panel10 visible for tool tips

        HelpBox.Text = (sender.tag)
        ' Panel10 is hidden again by the matching MouseLeave handler for the same two controls.
        Panel10.Visible = True
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopPanel.MouseLeave, Label7.MouseLeave
        '       <PictureBox1_MouseLeave>
        '    Purpose:    erases tooltip by setting panel10 visible to false.

        Panel10.Visible = False
    End Sub


End Class
