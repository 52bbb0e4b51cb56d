' Event handlers for the bank import form that share module-level state: the imported records in
' bankinrec0, the current record index bkrecnum, the record count BKinEndi and the bank number
' banknum. The bank number names the import file, for example banknum 3 gives "bankin3.lg3". One
' handler deletes that file only after checking for un-reconciled records and asking twice.
' Another forces the current reconciled record back to un-reconciled and saves just that record.
' The rest show each control's Tag as help text, open the help page and refresh the list when its
' filter box changes.
Imports RareFind.DigitalDocumentCreation
Namespace Ledger
Partial Public Class bankinform
    Inherits System.Windows.Forms.Form

    Private Sub fileDelBut_Click(sender As Object, e As EventArgs) Handles fileDelBut.Click 'delete bank imported file
        Dim reco, amn As Integer
        amn = BKinEndi
        bkrecnum = 1
        ' Stops at the first record whose stat0 is 0 and paints it, leaving bkrecnum on that
        ' record. If none is found, bkrecnum ends at BKinEndi + 1. With BKinEndi = 0 the loop
        ' never runs and reco stays 0, so no warning appears.
        While bkrecnum <= amn
            If Val(bankinrec0(bkrecnum).stat0) = 0 Then
                reconcilPaint(bkrecnum)
                reco = 1
                Exit While
            End If
            bkrecnum = bkrecnum + 1
        End While
        ' Only Yes continues. The default button is Cancel, and both No and Cancel leave the file
        ' in place.
        If reco = 1 Then
            If MsgBox("DANGER:" + vbCr + "One of the Bank Records Imported is Un-Reconciled!" + vbCr + _
                "The File should not be Deleted until all records are reconciled!!" + vbCr + _
                "Bank reconciled totals may be effected if file is deleted." + vbCr + vbCr + _
                "Press NO OR CANCEL TO KEEP FILE.", vbYesNoCancel + vbCritical + vbDefaultButton3 + vbMsgBoxSetForeground, _
                    "DELETE FILE WARNING ") = vbYes Then
            Else
                Exit Sub
            End If

        End If
        ' This second confirmation runs whether or not the warning appeared. Surrounding spaces
        ' and letter case are ignored, so " yes " is accepted.
        A = InputBox("Type in the word [ YES ] to delete Bank Import File", "")
        If UCase(Trim(A)) <> "YES" Then
            Exit Sub
        End If

        ' Errors are suppressed from here on, so a missing or locked file does not stop the
        ' handler from calling texitbut_Click.
        On Error Resume Next
        Kill(NetPath & "bankin" & banknum.ToString & ".lg3")
        texitbut_Click(0, e)

    End Sub

    Private Sub exitbut_MouseEnter(sender As Object, e As EventArgs) Handles Changebut.MouseEnter, exitbut.MouseEnter, browsebut.MouseEnter,  _
            reconcilebut.MouseEnter, undeletebut.MouseEnter, _
            deletebut.MouseEnter, addbut.MouseEnter, ButUpNext.MouseEnter, _
            ButDnNext.MouseEnter, unreconcilebut.MouseEnter, reccheck.MouseEnter, fileDelBut.MouseEnter, _
            OptPanel.MouseEnter, ShowNextChk.MouseEnter, pricechek.MouseEnter, allchek.MouseEnter
        ' Sender is late-bound, so any control in the Handles list works as long as its Tag holds
        ' the help text.
        helpbox.Text = sender.tag
    End Sub

    Private Sub texitbut_MouseEnter(sender As Object, e As EventArgs) Handles ListAll.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, _
        texitbut.MouseEnter, Tminbut.MouseEnter, StatementDateBox3.MouseEnter, listDatePicker.MouseEnter, _
        refreshBut.MouseEnter, changebalbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, banktotLabel.MouseEnter, taxLabel.MouseEnter, perLabel.MouseEnter, totLabel.MouseEnter, _
        listPanel.MouseEnter, lastBut.MouseEnter, nochangeDateBut.MouseEnter, firstBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("ledimport.htm")
    End Sub
    Private Sub RecLabel_DoubleClick(sender As Object, e As EventArgs) Handles RecLabel.DoubleClick, _
        Labeldate.DoubleClick, Labelname.DoubleClick, Labelamount.DoubleClick, labelrecord.DoubleClick
        ' Acts only on the current record bkrecnum, and only when it is reconciled (stat0 = 1).
        If Val(bankinrec0(bkrecnum).stat0) = 1 Then

            If MsgBox("The Bank transaction is Reconciled !" + vbCr + _
                        "Press Yes Override Tag to Un-Reconciled." + vbCr + "NOTE this will not un-tag in the list above." + vbCr + _
                        "Use the Un-Reconciled button to do Both.", _
                        MsgBoxStyle.YesNo + vbCritical + MsgBoxStyle.MsgBoxSetForeground, _
                        " Change Bank Record") = MsgBoxResult.Yes Then
                bankinrec0(bkrecnum).stat0 = "0"
                Dim fileName As String = "bankin" + banknum.ToString + ".lg3"
                Dim mnex As Integer = 0
                ' Writes only record bkrecnum back to the same file that the delete handler
                ' removes.
                saveone(fileName, mnex, bkrecnum, 27, 128)

                reconcilPaint(bkrecnum)

            End If
        End If
    End Sub
    Private Sub listRecCk_CheckStateChanged(sender As Object, e As EventArgs) Handles listRecCk.CheckStateChanged
        ' The flag is set before the VisibleChanged handler is reused for the refresh.
        refreshOnly = 1
        If listRecCk.Checked Then
            listRecCk.BackColor = Color.Fuchsia
        Else
            listRecCk.BackColor = RGB(212, 203, 255)
        End If
        bankinform_VisibleChanged(0, e)
        nottagbut_Click(e, Nothing)
    End Sub

End Class

End Namespace
