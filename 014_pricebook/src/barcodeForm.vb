' Barcode sticker setup form that, when shown, loads this computer's saved setup once and copies
' each field of CompSetup0 into the matching text box, check box, up-down or combo before calling
' setsetings. The shared settingsLoaded flag stops later showings from reloading the file, and
' barcode0 is resized to 1001 slots only while stickercount is zero.
Partial Public Class barcodeForm
    Inherits System.Windows.Forms.Form


    Private Sub barcodeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Stock - " & bizName
        startrow = 1

    End Sub

    ''' <summary>
    ''' Tests the form's Visible, not the button's, so nothing runs while the form is being hidden.
    ''' </summary>
    Private Sub newexitbut_VisibleChanged(sender As Object, e As EventArgs) Handles newexitbut.VisibleChanged

        If Me.Visible = True Then
            amountBox.Focus()
            If settingsLoaded = 0 Then
                loadfile()
            End If
            StartRowBox.Text = "1"
            setsetings()
            If stickercount = 0 Then ReDim barcode0(1000)
        End If
    End Sub
    Sub loadfile()
        On Error Resume Next
        Dim loadvartext As String
        Dim scannerinttext As Integer

        ' The file name includes the computer value, so each machine keeps its own setup.
        loadvartext = "StkSetup" & computer & ".fil"

        loadone(loadvartext, 0, 1, 7, compsetupln)
        ' The flag is set before the fields are copied, so a bad field still prevents a reload on
        ' later showings.
        settingsLoaded = 1
        scannerinttext = CInt(Val(CompSetup0.barcodeType0))
        ComboBox_Symbology.SelectedIndex = scannerinttext
        BarWidthBox.Text = Trim(CompSetup0.BarWidth0)
        barHeightBox.Text = Trim(CompSetup0.Barcodeheight0)
        pagealineBox.Text = Val(CompSetup0.pagetop0).ToString
        LeftpageBox.Text = Val(CompSetup0.pageleft0).ToString
        VgapBox.Text = Trim(CompSetup0.Vgap0)
        WidthBox.Text = Trim(CompSetup0.stkWidth0)
        NumColumnsBox.Text = Trim(CompSetup0.colAcross0)

        ' A box is ticked only when the stored value is numerically 1; blank or "0" leaves it
        ' unticked.
        binCk.Checked = Val(CompSetup0.AddBin0) = 1
        bnoteCk.Checked = Val(CompSetup0.hidenote0) = 1
        catlogCk.Checked = Val(CompSetup0.catOnBarcode0) = 1
        bNameCk.Checked = Val(CompSetup0.ShowBusName0) = 1
        PriceCk.Checked = Val(CompSetup0.showPrice0) = 1
        DescripCk.Checked = Val(CompSetup0.showDescription0) = 1
        priceRightJustCk.Checked = Val(CompSetup0.priceRightJust0) = 1
        addchecksumCk.Checked = Val(CompSetup0.Addchecksum0) = 1
        extaxCk.Checked = Val(CompSetup0.priceextax0) = 1

        leftMarginBox.Text = Val(CompSetup0.LeftMargin0).ToString

        RightMarginBox.Text = Val(CompSetup0.RightMargin0).ToString
        noteBox.Text = Trim(CompSetup0.NoteOnBarcode0)
        ' The maximums must be raised before the values are set. Under On Error Resume Next, a
        ' value like 150 above the default 100 would fail silently and leave the up-down
        ' unchanged.
        NoteUpDown.Maximum = 160
        BNameUpDown.Maximum = 160
        barcodeUpDown.Maximum = 160
        PriceUpDown.Maximum = 160
        DescriptionUpDown.Maximum = 160


        NoteUpDown.Value = CInt(Val(CompSetup0.TopBNote0))
        BNameUpDown.Value = CInt(Val(CompSetup0.TopBusName0))
        barcodeUpDown.Value = CInt(Val(CompSetup0.TopBarcode0))
        PriceUpDown.Value = CInt(Val(CompSetup0.TopPrice0))
        DescriptionUpDown.Value = CInt(Val(CompSetup0.TopDescription0))

        ' A blank adjustment is written back into CompSetup0 as -10, not only shown in the box.
        If (Trim(CompSetup0.PageLenAdj0)) = "" Then CompSetup0.PageLenAdj0 = "-10"
        pagelenBox.Text = Trim(CompSetup0.PageLenAdj0)
        noteFontcombo.Text = Trim(CompSetup0.fontBNote0)
        bNameCombo.Text = Trim(CompSetup0.fontBusName0)
        PriceCombo.Text = Trim(CompSetup0.fontPrice0)
        DescriptionCombo.Text = CompSetup0.fontDescription0
        lcfBox.Text = Val(CompSetup0.lcfmod0).ToString

        setsetings()
    End Sub

End Class
