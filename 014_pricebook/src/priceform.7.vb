' The export button handler runs one of two jobs, chosen by whether Label41's text starts with
' "Export". In export mode it sorts the parts of each selected price file and writes them as
' fixed-width, delimited records into a random-access file, with an optional header record first.
' Otherwise it reads stock rows from the delimited file named in filebox into data and matches
' each row's part number against the sorted parts of one selected price file. For each match it
' re-reads the record through loadone, updates its stock and saves it back through saveone. Rows
' with no match are written to unfound.txt beside the import file. Module-level state such as
' part0, parttemp0, partrec0, data, ExportData0 and FILENAME carries records between these helper
' calls.
Imports System.Drawing.Printing
Imports EWSoftware.BarcodeRenderer
Imports System.Math
Imports System.ComponentModel
Imports C1.Win.C1Spell
Imports EaseFilter.FilterControl

Imports RareFind.DigitalDocumentCreation
Partial Public Class priceform
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region

    Private Sub doExportBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles doExportBut.Click
        Dim cc As Integer
        Dim fil As String
        Dim delm As Integer
        Dim k As Integer
        Dim row As Integer
        Dim tt As Integer
        Dim stic1 As String
        ' Only the first six characters of Label41 decide the mode, so any label text beginning
        ' "Export" takes the export path.
        If Mid(Label41.Text, 1, 6) = "Export" Then
            fileListBx1.Focus()
            If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox("No File was selected", MsgBoxStyle.Critical, ) : Exit Sub
            If Trim(filebox.Text) = "" Then Beep() : MsgBox("A file to Export to has not been entered or Selected", MsgBoxStyle.Critical) : Exit Sub
            ' The delimiter is a character code: 9 is tab and 44 is comma.
            If TabOpt.Checked = True Then
                delm = 9
            Else
                delm = 44
            End If
            Me.Enabled = False
            ' The old file is deleted first because Random mode writes records by number, and a
            ' longer old file would keep its trailing records past the new count.
            If System.IO.File.Exists(Trim(filebox.Text)) Then System.IO.File.Delete(Trim(filebox.Text))
            FileOpen(1, Trim(filebox.Text), OpenMode.Random, , OpenShare.LockReadWrite, ExportLN)
            ' cc is the record number for each FilePut. When the header is written it takes record
            ' 1, so parts start at record 2.
            cc = 0
            If headck.Checked = True Then
                cc = 1
                ' PadRight followed by Mid forces each field to exactly its width before the
                ' delimiter is added. For example, "Tax%" fills all four characters. The last
                ' field ends with vbCrLf instead of a delimiter, so each record reads as one text
                ' line.
                ExportData0.partnum0 = Mid("BarCode/Part No".PadRight(15), 1, 15) & Chr(delm)
                ExportData0.catalog0 = Mid("Catalogue Number".PadRight(20), 1, 20) & Chr(delm)
                ExportData0.group0 = Mid("Group Name".PadRight(15), 1, 15) & Chr(delm)
                ExportData0.des0 = Mid("Description of Part".PadRight(45), 1, 45) & Chr(delm)
                ExportData0.buy0 = Mid("Buy Price".PadRight(10), 1, 10) & Chr(delm)
                ExportData0.cost0 = Mid("Cost price".PadRight(10), 1, 10) & Chr(delm)
                ExportData0.tax0 = Mid("Tax%".PadRight(4), 1, 4) & Chr(delm)
                ExportData0.gst0 = Mid("GST".PadRight(3), 1, 3) & Chr(delm)
                ExportData0.Wsale0 = Mid("WholeSale$".PadRight(10), 1, 10) & Chr(delm)
                ExportData0.bulk0 = Mid("Bulk $".PadRight(10), 1, 10) & Chr(delm)
                ExportData0.trade0 = Mid("Trade $".PadRight(10), 1, 10) & Chr(delm)
                ExportData0.retail0 = Mid("Retail $".PadRight(10), 1, 10) & Chr(delm)
                ExportData0.points0 = Mid("Points".PadRight(6), 1, 6) & Chr(delm)
                ExportData0.stock0 = Mid("In Stock".PadRight(8), 1, 8) & Chr(delm)
                ExportData0.order0 = Mid("On-Ord".PadRight(6), 1, 6) & Chr(delm)
                ExportData0.pack0 = Mid("Pack".PadRight(6), 1, 6) & Chr(delm)
                ExportData0.held0 = Mid("Held".PadRight(6), 1, 6) & Chr(delm)
                ExportData0.reOrd0 = Mid("ReOrd@".PadRight(6), 1, 6) & Chr(delm)
                ExportData0.bin0 = Mid("Bin No".PadRight(6), 1, 6) & Chr(delm)
                ExportData0.supp0 = Mid("Supp".PadRight(5), 1, 5) & Chr(delm)
                ExportData0.cat0 = Mid("Cat".PadRight(3), 1, 3) & Chr(delm)
                ExportData0.weight0 = Mid("Weight".PadRight(8), 1, 8) & Chr(delm)
                ExportData0.Height0 = Mid("High".PadRight(4), 1, 4) & Chr(delm)
                ExportData0.Width0 = Mid("Wide".PadRight(4), 1, 4) & Chr(delm)
                ExportData0.depth0 = Mid("Deep".PadRight(4), 1, 4) & Chr(delm)
                ExportData0.picture0 = Mid("Picture Name".PadRight(35), 1, 35) & Chr(delm)
                ExportData0.note0 = Mid("Notes on Part".PadRight(50), 1, 50) & vbCrLf

                FilePut(1, ExportData0, cc)
            End If
            For Each Q In fileListBx1.SelectedIndices
                fil = fileListBx1.Items(Q).ToString

                ' Drops the last four characters of the list entry, and ".Pbr" is added back when
                ' loading. For example, "stock.Pbr" becomes "stock".
                fil = BCaseF(Mid(fil, 1, Len(fil) - 4), 0, 0)
                FILENAME = BCaseF(fil, 0, 0)
                LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
                parttemp0 = part0
                ' Sorting runs on the copy held in parttemp0, from index 1 to partarayENDI, and is
                ' skipped when there is only one part.
                If partarayENDI > 1 Then ArraySort(parttemp0, 1, 1, partarayENDI)
                For J = 1 To partarayENDI
                    I += 1
                    ' Every 51 parts the count is shown and DoEvents lets the disabled form
                    ' repaint during a long export.
                    If I > 50 Then Label40.Text = "Export Price files " & cc.ToString : I = 0 : Application.DoEvents()
                    ' Parts with blank numbers are skipped before cc is incremented, so they use
                    ' no record number.
                    If Trim(parttemp0(J).partnum0) = "" Or Trim(parttemp0(J).partnum0) = Nothing Then Continue For
                    cc += 1
                    setexport(J, delm)
                    FilePut(1, ExportData0, cc)
                Next
            Next
            Me.Enabled = True
            FileClose(1)
            Label40.Text = "Export Price files " & cc.ToString
            MsgBox("File Export all done", MsgBoxStyle.Exclamation, Trim(filebox.Text))
            exportPanel.Visible = False
            buttonPanel.Enabled = True
            amainpanel.Enabled = True
            asetupPanel.Enabled = True
        Else
            fileListBx1.Focus()
            ' Import updates exactly one price file, so a multiple selection is refused.
            If fileListBx1.SelectedItems.Count > 1 Then MsgBox("More than One stock file was selected please select only One! ", MsgBoxStyle.Exclamation, "Selected File") : Exit Sub
            If fileListBx1.SelectedIndex = -1 Or Trim(fileListBx1.Text) = "" Then MsgBox("No File was selected", MsgBoxStyle.Critical, ) : Exit Sub
            fil = Trim(fileListBx1.Text)
            fil = BCaseF(Mid(fil, 1, Len(fil) - 4), 0, 0)

            Cursor = Cursors.WaitCursor
            filebox.Text = Trim(filebox.Text)
            If Trim(filebox.Text) = "" Then Beep() : Cursor = Cursors.Default : MsgBox("A file to Export to has not been entered or Selected", MsgBoxStyle.Critical) : Exit Sub
            Dim fi As New System.IO.FileInfo(filebox.Text)
            If fi.Exists = False Then Cursor = Cursors.Default : MsgBox("No Import File found!", MsgBoxStyle.Critical) : Exit Sub
            If Trim(filebox.Text) = "" Then Beep() : Cursor = Cursors.Default : MsgBox("A file to Import to has not been entered or Selected", MsgBoxStyle.Critical) : Exit Sub
            ' pth is the text after the last "/". A path ending in "/" gives an empty name and is
            ' rejected. With no "/" at all, LastIndexOf returns -1 and the whole text is kept.
            Dim pth As String = filebox.Text.Substring(filebox.Text.LastIndexOf("/") + 1)
            If Trim(pth) = "" Then Cursor = Cursors.Default : MsgBox("A file to Import to has not been entered or path is not right. ", MsgBoxStyle.Critical) : Exit Sub
            Me.Enabled = False

            If TabOpt.Checked = True Then
                delm = 9
            Else
                delm = 44
            End If
            LoadPDAdata(filebox.Text, dataendi, 2, delm)
            FILENAME = BCaseF(fil, 0, 0)
            LOADpartFile(FILENAME & ".Pbr", partarayENDI, partln)
            ' The 500 extra slots leave room above the filtered count. Only entries that pass the
            ' test below are copied, packed from index 1.
            ReDim parttemp0(partarayENDI + 500)
            temparayENDI = 0
            For I = 1 To partarayENDI
                ' Skips part numbers that are blank, start with Chr(0), or equal "[".
                If Trim(part0(I).partnum0) <> "" And Mid(Trim(part0(I).partnum0), 1, 1) <> Chr(0) And Trim(part0(I).partnum0) <> "[" Then
                    temparayENDI += 1
                    parttemp0(temparayENDI) = part0(I)
                End If
            Next
            If temparayENDI > 1 Then ArraySort(parttemp0, 1, 1, temparayENDI)
            Dim fil1 As String = ""
            ' The unfound list sits in the import file's folder, found by the last "/". With no
            ' "/" it is a bare relative name.
            Dim fil2 As String = filebox.Text.Substring(0, filebox.Text.LastIndexOf("/") + 1) & "unfound.txt"
            loadfiletext(fil2, " ", False, 1)
            For row = 1 To dataendi
                countbox.Text = row.ToString
                ' Only the imported number is uppercased, so it matches only stored part numbers
                ' that are already uppercase after trimming.
                stic1 = UCase(Trim(data(row, 0)))
                tt = 0
                For k = 1 To temparayENDI
                    If stic1 = Trim(parttemp0(k).partnum0) Then
                        Partrecnum = Val(parttemp0(k).recordNum0)
                        ' The record is re-read from disk by its stored record number, so the
                        ' stock change is applied to the current saved copy rather than the
                        ' in-memory one.
                        loadone(FILENAME & ".Pbr", 0, Partrecnum, 1, partln) 'get file partrec0
                        If Trim(partrec0.partnum0) = stic1 Then
                            ' The part date is stamped only when chDateQTY0 is zero and the
                            ' quantity actually changes stock. With headck checked, that means any
                            ' nonzero quantity. Unchecked, it means a count different from the
                            ' current stock. The stamp is a two-digit month, a dash and the last
                            ' two digits of the year.
                            If ((headck.Checked = True And Val(data(row, 1)) <> 0) Or (headck.Checked = False And Val(data(row, 1)) <> Val(partrec0.Stock0))) And Val(AllSetup0.chDateQTY0) = 0 Then partrec0.PartDate0 = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)
                            ' headck switches between adding and replacing. For example, with
                            ' stock 10 and a row quantity of 5, checked gives 15 and unchecked
                            ' gives 5. The result is padded and cut to eight characters.
                            If headck.Checked = True Then
                                partrec0.Stock0 = Mid(String.Concat(Val(partrec0.Stock0) + Val(data(row, 1)), "        "), 1, 8)
                            Else
                                partrec0.Stock0 = Mid(String.Concat(Val(data(row, 1)), "        "), 1, 8)
                            End If
                            ' Both arrays get the new record before it is saved, so later rows in
                            ' the same import see the updated stock.
                            part0(Partrecnum) = partrec0
                            parttemp0(k) = partrec0
                            saveone(FILENAME & ".Pbr", 0, Partrecnum, 1, partln)
                            tt = 1
                            ' Setting k to the upper bound ends the search after this pass, since
                            ' Next then steps past temparayENDI.
                            k = temparayENDI
                        Else
                            ' A record whose part number no longer matches is not changed, and the
                            ' search continues with later entries.
                            Beep()
                            MsgBox("Part number has been changed in record to > " & partrec0.partnum0 & vbCr & "I was looking for > " & stic1 & vbCr & "I will keep looking for this part if not it will go to the not found file.", MsgBoxStyle.Exclamation)
                        End If
                    End If
                Next
                If tt = 0 Then
                    ' Unmatched rows are appended in the same two-column delimited form as the
                    ' import file.
                    fil1 = data(row, 0) & Chr(delm) & data(row, 1) & vbCrLf
                    loadfiletext(fil2, fil1, True, 1)
                End If
            Next

            ' Errors from Kill and Rename below do not stop the import.
            On Error Resume Next
            ' fil1 is non-empty only if at least one row went unmatched. The import file is then
            ' replaced by the unfound list, so a rerun handles only the leftover rows.
            If Trim(fil1) <> "" Then
                Kill(filebox.Text)
                Rename(fil2, filebox.Text)
                Dim unfoundFile As String = filebox.Text
                ' If Kill or Rename failed, Err is set and the message points at unfound.txt
                ' instead.
                If Err.Number <> 0 Then unfoundFile = fil2 : Err.Clear()
                If MsgBox("ALL NOT-FOUND PARTS ARE RESAVED TO THE FILE - " & unfoundFile & vbCr & "Do you wish to open file to view?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then loadprogram("notepad.exe ", 1, unfoundFile)
            Else
                ' When every row matched, the user may delete both the import file and the unfound
                ' file.
                If MsgBox(" IMPORT ALL DONE " & vbCr & "Press Yes To delete the import file" & vbCr & "Press NO to keep.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Kill(filebox.Text) : Kill(fil2)
            End If
            Me.Enabled = True
            exportPanel.Visible = False
            buttonPanel.Enabled = True
            amainpanel.Enabled = True
            asetupPanel.Enabled = True
            Cursor = Cursors.Default
        End If
    End Sub


End Class
