Namespace Point
Public Class viewform
    Dim Hgt As Integer
    Dim topp As Integer
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730
    ' Mono's preview leaves its own controller on the document, so a print from here went nowhere:
    ' the document's own is kept on showing and given back for printing and on leaving.
    Dim keptController As System.Drawing.Printing.PrintController

    Private Sub viewform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() + "\ POS - " + bizName
        ' totalreport is attached here and again each time the form is shown; hiding or closing
        ' with texitbut or nextBut detaches it.
        PrintPreviewControl1.Document = totalreport
        ' The A4 page setup is applied only when the numeric value of checkA4Page0 is zero; any
        ' other value leaves the document's page settings as they are.
        If Val(AllSetup0.checkA4Page0) = 0 Then
            Printing.PrinterSetup(PrintPreviewControl1.Document, False, False, Drawing.Printing.PaperKind.A4, 1)
        End If
        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Centres the 730-pixel form in the working area, so a height of 1040 gives (1040 - 730) /
        ' 2 = 155. Screens under 780 high pin the form to 5 instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5
        ' MaxList0 "1" wins over Maxheight0. Maxheight0 "1" gives the tall layout, with the
        ' working height less 20. Otherwise the form opens at the centred 1024 by 730 size.
        If pinSetup0.MaxList0 = "1" Then
            WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            End If
        End If
    End Sub
    'This sets the toolbar position and makes it the current active form after displaying the current document preview being viewed 

    Private Sub viewform_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' On hiding, the document gets back the controller kept at showing, so later prints from
        ' elsewhere do not go through the preview's controller.
        If Me.Visible = False Then
            nextBut.Visible = False
            totalreport.PrintController = keptController
            Exit Sub
        End If
        ' Forces the preview to render again, which calls totalreport_PrintPage from the first
        ' page using the counters reset just below.
        PrintPreviewControl1.InvalidatePreview()
        ' Only the form layouts, viewtype 0 to 3, offer the style button that switches to the back
        ' page.
        If viewtype < 4 Then
            stylebut.Visible = True
        Else
            stylebut.Visible = False
        End If
        ' These fixed margins are used only while previewing. PrintReportBut_Click replaces them
        ' with the setup offsets before a real print.
        Printing.alinex = 20
        Printing.aliney = 10
        ' Rows starts at one and is raised page by page in totalreport_PrintPage, so the preview
        ' grows to the page count.
        PrintPreviewControl1.Rows = 1
        J = 0
        pageNum = 1

        ' Captured after the preview has had its turn with the document, so this is the controller
        ' that PrintReportBut_Click and hiding put back before a real print.
        keptController = totalreport.PrintController
        PrintPreviewControl1.Document = totalreport

    End Sub

    Private Sub totalreport_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles totalreport.PrintPage
        ' The tests are independent, and each viewtype draws through the one routine matched
        ' below. A viewtype with no match leaves the page blank but still goes through the
        ' page-count logic.
        If viewtype = 0 Then
            listForm.PrintSTDformData(e)
        End If
        If viewtype = 1 Then
            listForm.PrintcutformData(e)
        End If
        If viewtype = 2 Then
            listForm.PrintsmallformData(e)
        End If
        If viewtype = 3 Then
            listForm.PrintlongformData(e)
        End If
        If viewtype = 14 Then
            setupform.daytakePrintA4(e)

        End If
        If viewtype = 16 Then
            setupform.TillCashPrint_a4_Doc(e)
            ' The till cash report is forced to one page by zeroing pageNum.
            pageNum = 0
        End If
        If viewtype = 6 Then
            listForm.Printbackpage(e)
        End If
        If viewtype = 21 Or viewtype = 22 Then
            salesForm.printarch(e)
        End If
        If viewtype = 24 Then
            ArcForm.printstaffSales(e)
        End If
        If viewtype = 4 Then
            ArcForm.printlist(e)
        End If
        'This section handles what to do with the printing 
        If pageNum = 0 Then

            e.HasMorePages = False
        Else
            e.HasMorePages = True
            PrintPreviewControl1.Rows = pageNum
        End If
        toplabel.Text = "TOTAL PAGES =" + Str(PrintPreviewControl1.Rows)
        Me.Activate()
    End Sub

    Private Sub PrintReportBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printreportbut.Click
        changeamount = " "
        exportboxs = 0
        ' The setup offsets are scaled by 3.78, so a value of 5 gives 18.9.
        Printing.alinex = Val(posCompSetup0.LEFTaline0) * 3.78
        Printing.aliney = Val(posCompSetup0.TOPaline0) * 3.78
        ' A doctype of 32 takes on the current viewtype before any of the branches below are
        ' chosen.
        If doctype = 32 Then doctype = viewtype
        If viewtype = 14 Then
            ' The answer is kept in CNT before the running totals are cleared for the day-take
            ' report.
            CNT = MsgBox("Would You like to Print all transactions or just totals" + Chr(13) + "Press YES for ALL" + Chr(13) + "Press NO for just totals", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            ' The docket printer is offered only when IDockPrint0 is 1. Choosing it sets doctype
            ' 15 and goes through PrintPosType; otherwise the A4 route prints through setupform's
            ' own document as doctype 14.
            If Val(posCompSetup0.IDockPrint0) = 1 Then
                If MsgBox("Print to the Docket Printer", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Select Printer") = MsgBoxResult.Yes Then
                    doctype = 15
                    setupform.PrintPosType()
                Else
                    doctype = 14
                    setupform.PrintDocument1.Print()
                End If
            Else
                doctype = 14
                setupform.PrintDocument1.Print()
            End If
        Else

            ' The till cash report prints through setupform's document and returns before any
            ' counters here are reset.
            If viewtype = 16 Then
                doctype = 16
                setupform.PrintDocument1.Print()
                Exit Sub
            End If
            ' The lower doctypes are printed by pointForm after every total, including points, tax
            ' and invoice lines, is zeroed. Activate then brings this form back to the front.
            If doctype < 4 Then
                J = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PointsTotal = 0
                TaxTotal = 0
                ivlin = 0
                pointForm.PrintInvType()
                Application.DoEvents()
                Me.Activate()
                Exit Sub
            End If
            ' This must come before either Print call below; otherwise the print would still go
            ' through the preview's controller.
            totalreport.PrintController = keptController
            ' Each copy resets every counter, so each one starts again from page 1. When copys is
            ' below 1, the loop does not run and nothing prints.
            If doctype > 9 And doctype <> 32 Then
                Dim copyIndex As Integer
                For copyIndex = 1 To copys
                    J = 0
                    pageNum = 1
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    PointsTotal = 0
                    TaxTotal = 0
                    ivlin = 0
                    PrintPreviewControl1.Document.Print()
                Next
            Else
                ' Points, tax and invoice-line totals are not reset on this single-copy path.
                J = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PrintPreviewControl1.Document.Print()
            End If
            Application.DoEvents()
            Me.Activate()
        End If
    End Sub

    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click
        ' The print dialog is opened with the current copy count, and whatever count it returns is
        ' used by later multi-copy prints.
        copys = Printing.PrinterSetup(totalreport, True, False, Drawing.Printing.PaperKind.A4, copys)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' A spinner value of 75 gives a zoom of 0.75. At 60 or below, pages are shown two across.
        PrintPreviewControl1.Zoom = NumericUpDown1.Value / 100
        If NumericUpDown1.Value < 61 Then
            PrintPreviewControl1.Columns = 2
        Else
            PrintPreviewControl1.Columns = 1
        End If
    End Sub
    'exit viewform button and deselect document
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exportboxs = 0
        ' The document is detached before hiding. The hide then fires VisibleChanged, which hides
        ' nextBut and restores the print controller.
        PrintPreviewControl1.Document = Nothing
        Me.Hide()
    End Sub
    'caused BUTTON TMAX that can toggle around 3 screen size] to adjust the display screen size to full size, first mid size or smallest size 
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        ' Cycles through three sizes: maximized, the tall layout and the standard size. Maximized
        ' goes back to standard. A form more than 2 pixels short of standard snaps to standard. A
        ' 730-high form goes to the tall layout, and anything taller than 731 is maximized next.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            Else
                ' And binds before Or, so a working area under 780 always maximizes here, whatever
                ' the current height.
                If Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Me.Top = 5
                    Me.Height = Hgt - 20
                    Me.Width = wt
                End If

            End If

        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub viewform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = System.Windows.Forms.Keys.Escape Then
            ' The key handlers pass 0 as the sender, and neither called handler reads it.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        ' F1 help 
        If e.KeyData = System.Windows.Forms.Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    'this is the help file when you are clicking these button you see help instruction code is in pointmodule
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posview.htm")
    End Sub
    'this the box on top that help instruction appear in it only when the mouse go over the button for these buttons printereportbut,texitbut,tmaxbut,tminbut
    Private Sub printreportbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printreportbut.MouseEnter, butPrint.MouseEnter, texitbut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, NumericUpDown1.Enter, toplabel.MouseEnter, stylebut.MouseEnter, helpBut.MouseEnter, helpbox.MouseEnter, PrintPreviewControl1.MouseEnter
        ' Reads Tag through late binding, so each control listed in Handles shows its own Tag text
        ' in the help box.
        helpbox.Text = CType(sender, Object).tag 'this activates the help buttons to show instructions about each button
    End Sub

    Private Sub stylebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stylebut.Click
        payoptPrn = 0
        If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Conditions") = MsgBoxResult.Yes Then
            payoptPrn = 1
        End If
        ' Switches to the back-page layout and reruns the showing steps. Because 6 is not below 4,
        ' the style button hides itself, and the preview redraws from page 1.
        viewtype = 6
        viewform_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub nextBut_Click(sender As System.Object, e As System.EventArgs) Handles nextBut.Click
        ' Sets the nextinvshow flag to 1 before hiding, the one thing this button adds to
        ' texitbut's steps.
        nextinvshow = 1
        exportboxs = 0
        PrintPreviewControl1.Document = Nothing
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A result is set only when none was chosen, so a DialogResult set elsewhere is kept.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
