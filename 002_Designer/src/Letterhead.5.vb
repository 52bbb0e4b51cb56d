' Saves a letterhead design and offers spell checking of its entry boxes. SaveAll can first ask
' whether this should also become the computer's current letterhead; a Yes answer (6) adds copies
' under the computer-named files and updates the pin setup record. The method writes the records,
' then turns the preview panel white and hides its editing markers. It captures the panel as a
' bitmap and JPEG, then restores the editing look. Spell checking runs live as any entry box gains
' focus, or across every box in a fixed order from Button1.
Imports RareFind.DigitalDocumentCreation

Partial Public Class Letterhead
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An ask of 1 shows the prompt; any other value skips it, so saveans stays 1 and only the
    ''' headnum-numbered and default files are written.
    ''' </summary>
    Private Sub SaveAll(ByVal ask As Integer)
        ' saves everything
        Dim mygraphic As System.Drawing.Bitmap
        Dim letterpic As System.Drawing.Bitmap
        Dim saveans As Integer
        ' this does a screen dump
        saveans = 1
        If ask = 1 Then saveans = MsgBox("Do you wish to Save this letter head as this Computers Current letter head?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " SAVE ")
        UpdateRecords()
        SavePayText()
        ' Uses the shared field i as the counter and runs it from 1 to 18. Each pass writes the
        ' numbered file and, on Yes, also the computer's file, so both get the same 18 calls.
        i = 1
        Do
            If saveans = 6 Then saveone("lhead-" + computer + ".fil", 18, i, 5, 192)
            saveone("lhead" + CStr(headnum) + ".fil", 18, i, 5, 192)
            i = i + 1
        Loop Until i > 18
        ' save pinsetupfile
        If saveans = 6 Then
            ' The letterhead number is set before the pin setup is saved, so the saved record
            ' names this letterhead.
            pinSetup0.letterheadnum0 = CStr(headnum)
            saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        End If
        ' Editing colours and the resize and tax markers are cleared before the capture, so the
        ' saved image shows a plain white letterhead.
        DisplayPanel.BackColor = System.Drawing.Color.White
        UnderlineLabel.BackColor = System.Drawing.Color.White
        Spare2DisplayLabel.BackColor = System.Drawing.Color.White
        Spare1Displaylabel.BackColor = System.Drawing.Color.White
        EmailDisplayLabel.BackColor = System.Drawing.Color.White
        ABNDisplayLabel.BackColor = System.Drawing.Color.White
        PhoneDisplayLabel.BackColor = System.Drawing.Color.White
        CityDisplayLabel.BackColor = System.Drawing.Color.White
        AddressDisplayLabel.BackColor = System.Drawing.Color.White
        NameDisplayLabel.BackColor = System.Drawing.Color.White
        LogoImagePanel.BackColor = System.Drawing.Color.White
        logoResizeLabel.Visible = False
        TaxInvoiceDisplayLabel.Visible = False
        DisplayPanel.Refresh()
        With Me.DisplayPanel
            ' The bitmap matches the panel's client size; the panel and its labels and pictures draw
            ' themselves into it, so a window over the panel is not copied.
            mygraphic = New System.Drawing.Bitmap(.ClientSize.Width, .ClientSize.Height)
            ' From here to the end of the Sub, a statement that fails is skipped and the next one
            ' runs, including the later file saves.
            On Error Resume Next
            .DrawToBitmap(mygraphic, New System.Drawing.Rectangle(0, 0, .ClientSize.Width, .ClientSize.Height))
            ' Mono draws the panel alone, so its labels and logo are drawn onto it, the back one first.
            For n As Integer = .Controls.Count - 1 To 0 Step -1
                ' Bounds are in the panel's coordinates, so each visible control is drawn at its
                ' own place on the panel bitmap; hidden ones are left out.
                If .Controls(n).Visible Then .Controls(n).DrawToBitmap(mygraphic, .Controls(n).Bounds)
            Next
        End With
        DisplayPanel.Refresh()
        ' The full-size bitmap goes to as many as three files: the computer's copy on Yes, the
        ' numbered copy every time, and an unnumbered copy when headnum is 1.
        If saveans = 6 Then mygraphic.Save(NetPath + "lheadpic-" + computer + ".bmp")
        mygraphic.Save(NetPath + "lheadpic" + CStr(headnum) + ".bmp")
        If headnum = 1 Then mygraphic.Save(NetPath + "lheadpic.bmp")
        ' The capture is scaled to 650 by 165 pixels for the JPEG copies, which follow the same
        ' three naming rules as the bitmaps.
        letterpic = New System.Drawing.Bitmap(mygraphic, 650, 165)
        If saveans = 6 Then letterpic.Save(NetPath + "lheadpic-" + computer + ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        letterpic.Save(NetPath + "lheadpic" + CStr(headnum) + ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        If headnum = 1 Then letterpic.Save(NetPath + "lheadpic.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        ' Puts back the editing colours and markers cleared before the capture, so the form looks
        ' as it did before saving.
        DisplayPanel.BackColor = rwmod.RGB(255, 255, 210)
        UnderlineLabel.BackColor = System.Drawing.Color.Black
        Spare2DisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Spare1Displaylabel.BackColor = System.Drawing.Color.LightYellow
        EmailDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        ABNDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        PhoneDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        CityDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        AddressDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        NameDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        LogoImagePanel.BackColor = System.Drawing.Color.LightYellow
        logoResizeLabel.Visible = True
        TaxInvoiceDisplayLabel.Visible = True
        DisplayPanel.Refresh()
    End Sub
    Private Sub NameBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pay4Box1.Enter, Pay4Box2.Enter, Pay4Box3.Enter, Pay3Box1.Enter, Pay3Box2.Enter, Pay3Box3.Enter, Pay2Box1.Enter, Pay2Box2.Enter, Pay2Box3.Enter, Pay1Box1.Enter, Pay1Box2.Enter, Pay1Box3.Enter, Spare2Box.Enter, CityBox.Enter, AddressBox.Enter, PhoneBox.Enter, ABNBox.Enter, EmailBox.Enter, NameBox.Enter, Spare1Box.Enter
        ' Shared Enter handler for all 20 entry boxes; it checks spelling as the user types in
        ' whichever box now has focus.
        C1Spell1.CheckTyping(CType(sender, Control))
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' used to check the spelling of everything
        NameBox.Text = C1Spell1.CheckString(NameBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        AddressBox.Text = C1Spell1.CheckString(AddressBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        CityBox.Text = C1Spell1.CheckString(CityBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        PhoneBox.Text = C1Spell1.CheckString(PhoneBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        ABNBox.Text = C1Spell1.CheckString(ABNBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        EmailBox.Text = C1Spell1.CheckString(EmailBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Spare1Box.Text = C1Spell1.CheckString(Spare1Box.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Spare2Box.Text = C1Spell1.CheckString(Spare2Box.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay1Box1.Text = C1Spell1.CheckString(Pay1Box1.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay1Box2.Text = C1Spell1.CheckString(Pay1Box2.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay1Box3.Text = C1Spell1.CheckString(Pay1Box3.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay2Box1.Text = C1Spell1.CheckString(Pay2Box1.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay2Box2.Text = C1Spell1.CheckString(Pay2Box2.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay2Box3.Text = C1Spell1.CheckString(Pay2Box3.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay3Box1.Text = C1Spell1.CheckString(Pay3Box1.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay3Box2.Text = C1Spell1.CheckString(Pay3Box2.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay3Box3.Text = C1Spell1.CheckString(Pay3Box3.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay4Box1.Text = C1Spell1.CheckString(Pay4Box1.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay4Box2.Text = C1Spell1.CheckString(Pay4Box2.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
        Pay4Box3.Text = C1Spell1.CheckString(Pay4Box3.Text, C1.Win.C1Spell.BadWordDialogEnum.Structured)
        If C1Spell1.CancelSpelling Then Exit Sub
    End Sub

End Class
