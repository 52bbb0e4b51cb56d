''' <summary>
''' Shows and stores this computer's backup settings, and uses them to copy company data folders to
''' a chosen drive or folder, restore them, and build a copy for an accountant. Load fills the ticks
''' and drive list from the shared setup records CompSetup0, AllSetup0 and pinSetup0. savesetup
''' writes them back after most changes, so the stored records follow the form. Backups run through
''' backupsub, autoBackup or actcopyBackup: each reads the company folder from the shared backFrom
''' value, builds topath, and calls saveto once per file-name pattern, while restore calls saveto in
''' the other direction. A scheduled run starts from Paint when the shared backstart flag is 1, and
''' the buttons that back up or restore end by restarting the application. Setting changes are
''' guarded by the backup pin through PasswordForm and the shared password value.
''' </summary>
Public Class BackForm
    ''' <summary>
    ''' Destination of the current run. Each backup and restore routine sets it from the saved drive
    ''' and then extends it with the company's folder name so that saveto can append file names.
    ''' </summary>
    Public topath As String
    ''' <summary>
    ''' Name of the backup folder picked in Backfolderlist. Load and savesetup refresh it, and the
    ''' rotating backup and restore paths place it between the drive and the company folder.
    ''' </summary>
    Public backPath As String
    ''' <summary>
    ''' Kept as a field rather than a loop variable so that the L0 handler in Load can still read
    ''' the drive whose volume label could not be read.
    ''' </summary>
    Private info As IO.DriveInfo
    ''' <summary>
    ''' Index of the drive list entry to select. It stays 0, the first entry, unless a listed drive
    ''' or the added saved folder matches the stored BackDrive0.
    ''' </summary>
    Private driveindex As Integer = 0

    ''' <summary>
    ''' Fills the form from the setup records and AllSetup.fil, then calls savesetup so the stored
    ''' values are rewritten in the form the controls give; for example, a saved drive "e:\" is
    ''' selected as the listed "E:  (label {Fixed})" and stored again as "E:".
    ''' </summary>
    Private Sub BackForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = CurDir() & "\" & "BW Main Menu - " & bizName

        'Get backup folder
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' The stored folder choice is an index into Backfolderlist, not a name; Val turns a blank
        ' value into 0, the first folder.
        Backfolderlist.SelectedIndex = Val(AllSetup0.backupFold0)
        backPath = Trim(Backfolderlist.SelectedItem.ToString)


        ' Each stored flag counts as ticked only when it is exactly "1"; blank or any other text
        ' leaves the box unticked.
        If CompSetup0.BackAuto0 = "1" Then
            autobkCk.Checked = True
        Else
            autobkCk.Checked = False
        End If
        If CompSetup0.BackDocman0 = "1" Then
            docmanCk.Checked = True
        Else
            docmanCk.Checked = False
        End If
        If CompSetup0.backsign40 = "1" Then
            sign4Ck.Checked = True
        Else
            sign4Ck.Checked = False
        End If
        If CompSetup0.BackPictures0 = "1" Then
            PictureCk.Checked = True
        Else
            PictureCk.Checked = False
        End If
        If CompSetup0.backcompany10 = "1" Then
            CoCk1.Checked = True
        Else
            CoCk1.Checked = False
        End If
        If CompSetup0.backcompany20 = "1" Then
            CoCk2.Checked = True
        Else
            CoCk2.Checked = False
        End If
        If CompSetup0.backcompany30 = "1" Then
            CoCk3.Checked = True
        Else
            CoCk3.Checked = False
        End If
        If CompSetup0.backcompany40 = "1" Then
            CoCk4.Checked = True
        Else
            CoCk4.Checked = False
        End If
        If CompSetup0.backcompany50 = "1" Then
            CoCk5.Checked = True
        Else
            CoCk5.Checked = False
        End If
        If CompSetup0.backcompany60 = "1" Then
            CoCk6.Checked = True
        Else
            CoCk6.Checked = False
        End If
        If CompSetup0.backcompany70 = "1" Then
            CoCk7.Checked = True
        Else
            CoCk7.Checked = False
        End If
        If CompSetup0.backcompany80 = "1" Then
            CoCk8.Checked = True
        Else
            CoCk8.Checked = False
        End If
        If CompSetup0.backcompany90 = "1" Then
            CoCk9.Checked = True
        Else
            CoCk9.Checked = False
        End If
        If CompSetup0.backcompany100 = "1" Then
            CoCk10.Checked = True
        Else
            CoCk10.Checked = False
        End If
        If CompSetup0.doCloudBackup0 = "1" Then
            cloudCK.Checked = True
        Else
            cloudCK.Checked = False
        End If

        ' When automatic backup is on, the label shows the current clock time, not the stored
        ' backup time.
        If autobkCk.Checked = True Then
            timeLabel.Text = Format(DateTime.Now, "H:mm")
        Else
            timeLabel.Text = "Auto Off"
        End If

        'All Ck
        AllCk.Checked = True
        ' These content ticks are not written by savesetup, so every opening of the form starts
        ' with all data groups selected.
        credCk.Checked = True
        InvCk.Checked = True
        OrdCk.Checked = True
        LedCk.Checked = True
        diaryCk.Checked = True
        PosCk.Checked = True
        suppCk.Checked = True
        custCk.Checked = True
        StkCk.Checked = True
        setupCk.Checked = True
        PictCk.Checked = True
        wageCk.Checked = True

        ' A stored copy count of 0 or non-numeric text becomes 2 in both the box and the record.
        ' Otherwise the count is shown as stored; only copysBox_Leave limits later entries to 1
        ' through 4.
        If Val(CompSetup0.backcopys0) = 0 Then copysBox.Text = "2" : CompSetup0.backcopys0 = "2" Else copysBox.Text = CompSetup0.backcopys0

        ' The bar sits at the top left and stays hidden until a backup routine shows it.
        ProgressBar1.Left = 12
        ProgressBar1.Top = 8
        ProgressBar1.Visible = False

        ' A stored time the picker cannot take is ignored, and the picker keeps its current value.
        On Error Resume Next
        DateTimePicker1.Text = Trim(CompSetup0.BackTime0)

        PathLabel.Text = Trim(pinSetup0.cloudDrive0)

        ' From here, a failure while adding a drive jumps to L0, which adds the entry without the
        ' volume label.
        On Error GoTo L0
        driveindex = 0
        drivelistBox.Items.Clear()
        Application.DoEvents()
        For Each info In GetGetInfo()
            ' add drive type to info
            drivelistBox.Items.Add(drivePart(info.Name) & "  (" & info.VolumeLabel & " {" & info.DriveType.ToString & "})")
            ' Both sides go through drivePart, so "E:\" from GetDrives equals a stored "e:", and a
            ' Linux mount point is compared as its whole path.
            If drivePart(info.Name) = drivePart(Trim(CompSetup0.BackDrive0)) Then
                driveindex = drivelistBox.Items.Count - 1
            End If
        Next
        ' A saved folder that is not a listed drive (Linux) is listed and selected.
        If Trim(CompSetup0.BackDrive0) <> "" And drivePart(drivelistBox.Items(driveindex).ToString) <> drivePart(Trim(CompSetup0.BackDrive0)) Then driveindex = drivelistBox.Items.Add(Trim(CompSetup0.BackDrive0))
        ' Otherwise, if the saved drive is absent, the first drive in the list is selected.
        drivelistBox.SelectedIndex = driveindex
        ' Saves at once, so BackDrive0 holds the drive of the entry actually selected; this may be
        ' the first drive when the stored one is gone.
        savesetup()

        Exit Sub

' Reached only from the drive loop; info still holds the drive being added.
L0:
        drivelistBox.Items.Add(drivePart(info.Name) & "  (" & info.DriveType.ToString & ")")
        ' Carries on with the statement after the failed Add, which is the drive match test.
        Resume Next
    End Sub

    ''' <summary>
    ''' The drive of a drive list entry: "E:" for a drive letter, else the mount point or typed
    ''' folder before the "  (" description.
    ''' </summary>
    Private Shared Function drivePart(ByVal s As String) As String
        ' Only the first two characters are kept and upper-cased: "e:  (Data {Fixed})" and "E:\"
        ' both give "E:".
        If Mid(s, 2, 1) = ":" Then Return UCase(Mid(s, 1, 2))
        ' The two spaces before the bracket are the separator Load writes: "/media/usb  (Label
        ' {Removable})" gives "/media/usb".
        If InStr(s, "  (") > 0 Then Return Mid(s, 1, InStr(s, "  (") - 1)
        ' A typed folder with no description is returned trimmed, and an empty string stays empty.
        Return Trim(s)
    End Function

    ''' <summary>
    ''' A drive letter must be ready; any other backup drive is a folder that must exist.
    ''' </summary>
    Private Shared Function driveReady(ByVal drive As String) As Boolean
        ' Example: "E:" matches the pattern and is tested with DriveInfo.IsReady, while "E:\" or
        ' "/mnt/backup" do not match and are tested as folders.
        If drive Like "[A-Za-z]:" Then Return New IO.DriveInfo(drive).IsReady
        Return IO.Directory.Exists(drive)
    End Function

    ''' <summary>
    ''' Thin wrapper over DriveInfo.GetDrives; Load builds its drive list from it.
    ''' </summary>
    Private Shared Function GetGetInfo() As System.IO.DriveInfo()
        ' Call GetDrives.
        Return System.IO.DriveInfo.GetDrives()
    End Function
    ''' <summary>
    ''' Starts the scheduled backup at the first paint after backstart is set to 1, provided
    ''' automatic backup is stored as on.
    ''' </summary>
    Private Sub BackForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If backstart = 1 And CompSetup0.BackAuto0 = "1" Then
            ' Cleared before any work because the Refresh and DoEvents below repaint the form;
            ' without this, the run would start again from inside itself.
            backstart = 0
            Refresh()
            Application.DoEvents()
            ' Writes the in-memory Utilfile0 record, whose name and path pairs choose the
            ' companies below.
            saveNoPath("Util.fil", 0, 1, 2, utln)
            PasswordForm.unlockck.Visible = True
            ' Each of the ten ticks pairs with one name and one path in Utilfile0, and a blank
            ' name skips the company even when it is ticked. backFrom is the shared input
            ' autoBackup reads, so it is set before each call.
            If CoCk1.Checked And Trim(Utilfile0.Bname10) <> "" Then
                backFrom = Trim(Utilfile0.Bpath10) : autoBackup()
            End If
            If CoCk2.Checked And Trim(Utilfile0.Bname20) <> "" Then
                backFrom = Trim(Utilfile0.Bpath20) : autoBackup()
            End If
            If CoCk3.Checked And Trim(Utilfile0.Bname30) <> "" Then
                backFrom = Trim(Utilfile0.Bpath30) : autoBackup()
            End If
            If CoCk4.Checked And Trim(Utilfile0.Bname40) <> "" Then
                backFrom = Trim(Utilfile0.Bpath40) : autoBackup()
            End If
            If CoCk5.Checked And Trim(Utilfile0.Bname50) <> "" Then
                backFrom = Trim(Utilfile0.Bpath50) : autoBackup()
            End If
            If CoCk6.Checked And Trim(Utilfile0.Bname60) <> "" Then
                backFrom = Trim(Utilfile0.Bpath60) : autoBackup()
            End If
            If CoCk7.Checked And Trim(Utilfile0.Bname70) <> "" Then
                backFrom = Trim(Utilfile0.Bpath70) : autoBackup()
            End If
            If CoCk8.Checked And Trim(Utilfile0.Bname80) <> "" Then
                backFrom = Trim(Utilfile0.Bpath80) : autoBackup()
            End If
            If CoCk9.Checked And Trim(Utilfile0.Bname90) <> "" Then
                backFrom = Trim(Utilfile0.Bpath90) : autoBackup()
            End If
            If CoCk10.Checked And Trim(Utilfile0.Bname100) <> "" Then
                backFrom = Trim(Utilfile0.Bpath100) : autoBackup()
            End If
            ' The form hides, as its exit does, once every ticked company has been through the
            ' scheduled run: a closed form is disposed and loses the company names Form1 gave its ticks.
            backFrom = "" : Hide()
        End If
    End Sub

    ''' <summary>
    ''' Reloads this computer's pin setup each time the form is shown, so the pin checks and the
    ''' cloud folder use the latest stored values.
    ''' </summary>
    Private Sub BackForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        End If
    End Sub
    ''' <summary>
    ''' Writes the form state to this computer's setup file and to AllSetup.fil. BackDrive0 is the
    ''' entry's drive, e.g. "E:", or a folder on Linux.
    ''' </summary>
    Private Sub savesetup()
        ' Every tick is written as "1" or "0", which is what Load tests for.
        If autobkCk.Checked = True Then CompSetup0.BackAuto0 = "1" Else CompSetup0.BackAuto0 = "0"
        If docmanCk.Checked = True Then CompSetup0.BackDocman0 = "1" Else CompSetup0.BackDocman0 = "0"
        If PictureCk.Checked = True Then CompSetup0.BackPictures0 = "1" Else CompSetup0.BackPictures0 = "0"
        If sign4Ck.Checked = True Then CompSetup0.backsign40 = "1" Else CompSetup0.backsign40 = "0"
        If CoCk1.Checked = True Then CompSetup0.backcompany10 = "1" Else CompSetup0.backcompany10 = "0"
        If CoCk2.Checked = True Then CompSetup0.backcompany20 = "1" Else CompSetup0.backcompany20 = "0"
        If CoCk3.Checked = True Then CompSetup0.backcompany30 = "1" Else CompSetup0.backcompany30 = "0"
        If CoCk4.Checked = True Then CompSetup0.backcompany40 = "1" Else CompSetup0.backcompany40 = "0"
        If CoCk5.Checked = True Then CompSetup0.backcompany50 = "1" Else CompSetup0.backcompany50 = "0"
        If CoCk6.Checked = True Then CompSetup0.backcompany60 = "1" Else CompSetup0.backcompany60 = "0"
        If CoCk7.Checked = True Then CompSetup0.backcompany70 = "1" Else CompSetup0.backcompany70 = "0"
        If CoCk8.Checked = True Then CompSetup0.backcompany80 = "1" Else CompSetup0.backcompany80 = "0"
        If CoCk9.Checked = True Then CompSetup0.backcompany90 = "1" Else CompSetup0.backcompany90 = "0"
        If CoCk10.Checked = True Then CompSetup0.backcompany100 = "1" Else CompSetup0.backcompany100 = "0"
        If cloudCK.Checked = True Then CompSetup0.doCloudBackup0 = "1" Else CompSetup0.doCloudBackup0 = "0"

        ' Stored as the box text; the 1 to 4 limit is applied only in copysBox_Leave, so a call
        ' from another event stores whatever the box holds.
        CompSetup0.backcopys0 = copysBox.Text
        CompSetup0.BackTime0 = Trim(DateTimePicker1.Text)
        ' Example: the list text "E:  (Data {Fixed})" is stored as "E:", and a typed Linux folder
        ' is stored as typed.
        CompSetup0.BackDrive0 = drivePart(drivelistBox.Text)

        ' The file name includes computer, so each computer keeps its own backup settings; the
        ' folder choice below goes to the shared AllSetup.fil instead.
        saveone("MuSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        AllSetup0.backupFold0 = Backfolderlist.SelectedIndex.ToString

        saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' Refreshed so that a new folder choice takes effect in the next backup path without
        ' reopening the form.
        backPath = Trim(Backfolderlist.SelectedItem.ToString)
    End Sub
    ''' <summary>
    ''' Hides rather than closes, which keeps the company ticks. It then restarts the main form's
    ''' timer and calls that form's visibility handler directly.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Me.Hide()
        Form1.mainTimer.Start()
        Form1.Form1_VisibleChanged(Nothing, Nothing)

    End Sub

    Private Sub optPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles optPanel.Paint

    End Sub
    ''' <summary>
    ''' Saves on each click, so the chosen drive is stored even before the list loses focus.
    ''' </summary>
    Private Sub DriveListBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles drivelistBox.Click
        drivelistBox.Refresh()
        savesetup()
    End Sub

    Private Sub copysBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles copysBox.Leave
        ' Example: "7" becomes "4"; "0", blank or letters give Val 0 and become "1".
        If Val(copysBox.Text) > 4 Then copysBox.Text = "4"
        If Val(copysBox.Text) < 1 Then copysBox.Text = "1"
        savesetup()
    End Sub

    Private Sub autobkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autobkCk.Click
        ' With a nonzero stored pin, password is set to 2 before the dialog, and a value of 0
        ' afterwards is treated as a refusal.
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then
                ' The click has already flipped the tick, so on refusal it is reset from the
                ' stored flag rather than toggled again.
                If CompSetup0.BackAuto0 = "1" Then autobkCk.Checked = True Else autobkCk.Checked = False
                Exit Sub
            End If
        End If
        If autobkCk.Checked = True Then
            timeLabel.Text = Format(DateTime.Now, "H:mm")
        Else
            timeLabel.Text = "Auto Off"
        End If
        savesetup()
    End Sub
    Private Sub DateTimePicker1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.Leave
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then
                ' On refusal the picker returns to the stored time and nothing is saved.
                DateTimePicker1.Text = CompSetup0.BackTime0
                Exit Sub
            End If
        End If
        savesetup()
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Toggles between the wide and the normal width; any width under 930 counts as normal.
        If Me.Width < 930 Then Me.Width = 930 Else Me.Width = 733
        Me.Height = 550
    End Sub

    ''' <summary>
    ''' Ticking All forces every content tick on, together with the document, picture and
    ''' year-folder ticks, and locks the option panel. Unticking only unlocks the panel and leaves
    ''' the ticks as they are. Nothing is saved here, so the forced flags reach the setup file at
    ''' the next savesetup call.
    ''' </summary>
    Private Sub AllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCk.Click
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then
                ' Both branches set True, so after a refusal All ends up ticked and the block
                ' below ticks everything and locks the panel.
                If AllCk.Checked = False Then AllCk.Checked = True Else AllCk.Checked = True
            End If
        End If

        If AllCk.Checked = True Then
            docmanCk.Checked = True
            PictureCk.Checked = True
            sign4Ck.Checked = True
            ' Disabling optPanel keeps the individual ticks from being changed while All is on.
            optPanel.Enabled = False
            'All Ck
            credCk.Checked = True
            InvCk.Checked = True
            OrdCk.Checked = True
            LedCk.Checked = True
            diaryCk.Checked = True
            PosCk.Checked = True
            suppCk.Checked = True
            custCk.Checked = True
            StkCk.Checked = True
            setupCk.Checked = True
            PictCk.Checked = True
            wageCk.Checked = True
        Else
            optPanel.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Derives a company's backup folder name from its path and returns it through fold: normally
    ''' the last two path segments. Example: "C:\BW\company1\" gives "BW\company1", and
    ''' "C:\company1\" gives the fixed prefix followed by "\company1".
    ''' </summary>
    Private Sub getbwfolder(ByRef fold As String, ByVal frompath As String)
        Dim i As Integer
        Dim b As String
        'gets the folder name used for all back ups.
        ' A relative company path (the first-start data's "company1/") is taken from the working folder.
        frompath = IO.Path.GetFullPath(frompath)
        ' fold is set from frompath only when the full path ends with the separator; the trailing
        ' separator is dropped so that the last segment is the company folder.
        If Strings.Right(frompath, 1) = IO.Path.DirectorySeparatorChar Then fold = Mid(frompath, 1, Len(frompath) - 1)

        i = fold.LastIndexOf(IO.Path.DirectorySeparatorChar)
        b = Microsoft.VisualBasic.Left(fold, i)
        ' b is the path without its last segment, and i becomes the start of b's last segment, or
        ' 0 when b holds no separator. For "C:\BW\company1", b is "C:\BW" and i is 3.
        i = b.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1

        ' Only one level above the company, such as a drive root. Here the last segment keeps its
        ' leading separator and gets the fixed prefix.
        If i = 0 Then
            i = fold.LastIndexOf(IO.Path.DirectorySeparatorChar)
            fold = "VelravanCynefenAOE" & fold.Substring(i, Len(fold) - i)

        Else
            ' Keeps the parent and company segments joined by the separator, so the backup folder
            ' gets one subfolder per parent folder.
            fold = fold.Substring(i, Len(fold) - i)
        End If
    End Sub
    ''' <summary>
    ''' Scheduled backup of the company folder in backFrom. It rotates the older copies on the
    ''' backup drive, then copies every data pattern regardless of the content ticks. Next come the
    ''' document and picture folders when those flags are set, and finally the new copy is mirrored
    ''' to the cloud folder. Unlike backupsub, it deletes no archives and copies no year folders.
    ''' </summary>
    Private Sub autoBackup()
        Dim foldername As String = ""
        Dim frompath As String = backFrom
        Dim rubb As String = ""
        ProgressBar1.Visible = True
        ProgressBar1.Value = 10
        Refresh() : Application.DoEvents()
        ' The form is disabled for the run so that clicks let through by DoEvents cannot start a
        ' second copy.
        Enabled = False

        ' Tested on the stored drive; the list text only feeds the message. An unready drive or a
        ' missing folder ends the run here.
        If driveReady(Trim(CompSetup0.BackDrive0)) = False Then
            MsgBox("Drive " & Trim(drivelistBox.Text) & "is not Ready!" & Chr(13) & "Please check Drive", MsgBoxStyle.Critical, "Back Up Stopped")
            Exit Sub
        End If

        ' Example: drive "E:" and folder "Backup" give "E:/Backup/"; the company folder name is
        ' appended after the rotation.
        topath = Trim(CompSetup0.BackDrive0) & "/" & backPath & "/"

        getbwfolder(foldername, frompath)

        On Error Resume Next
        Dim dinfo2 As New IO.DirectoryInfo(frompath)
        ' A company folder that does not exist stops the run before anything is rotated or
        ' deleted; from here other file-system errors are passed over silently.
        If dinfo2.Exists = False Then
            MsgBox("The network is not ready " & frompath & Chr(13) & "Please check ", MsgBoxStyle.Critical, "Back Up Stopped")
            Exit Sub
        End If
        dinfo2 = Nothing


        ' Rotation runs oldest first so that each Move finds its target free. With a count of
        ' exactly "4", the -3 copy is dropped and -2 becomes -3; then -1 becomes -2, and the plain
        ' folder becomes -1.
        If CompSetup0.backcopys0 = "4" Then
            If IO.Directory.Exists(topath & foldername & "-3/") Then _
               IO.Directory.Delete(topath & foldername & "-3/", True)
            If IO.Directory.Exists(topath & foldername & "-2/") Then _
                IO.Directory.Move(topath & foldername & "-2/", topath & foldername & "-3/")
        End If

        ProgressBar1.Value = 20
        Refresh() : Application.DoEvents()
        ' With a count of 3, the kept copies end as the new folder, -1 and -2; with 2, only the
        ' new folder and -1 are kept.
        If Val(CompSetup0.backcopys0) > 2 Then
            If IO.Directory.Exists(topath & foldername & "-2/") Then _
                IO.Directory.Delete(topath & foldername & "-2/", True)
            If IO.Directory.Exists(topath & foldername & "-1/") Then _
                IO.Directory.Move(topath & foldername & "-1/", topath & foldername & "-2/")
        End If

        ProgressBar1.Value = 30
        Refresh() : Application.DoEvents()
        If Val(CompSetup0.backcopys0) > 1 Then
            If IO.Directory.Exists(topath & foldername & "-1/") Then _
                IO.Directory.Delete(topath & foldername & "-1/", True)
            If IO.Directory.Exists(topath & foldername & "/") Then _
                IO.Directory.Move(topath & foldername & "/", topath & foldername & "-1/")
        End If
        ' With a count of 1 nothing was moved, so the previous copy is deleted here and replaced.
        ' With higher counts the plain folder was already moved away, and this test finds nothing.
        If Val(CompSetup0.backcopys0) > 0 Then
            If IO.Directory.Exists(topath & foldername & "/") Then _
                IO.Directory.Delete(topath & foldername, True)
        End If

        ' From here topath is the company's own backup folder, ending with "/" so that saveto can
        ' append file names.
        topath = topath & foldername & "/"

        System.IO.Directory.CreateDirectory(topath)

        ProgressBar1.Value = 40
        Refresh() : Application.DoEvents()

        ' Patterns overlap, for example cred*.led with *.led and lhead*.jpg with *.jpg; a file
        ' matched twice is simply copied again over the first copy.
        rubb = "*.dat"
        saveto(frompath, topath, rubb)

        rubb = "cred*.led"
        saveto(frompath, topath, rubb)
        rubb = "*c.aud"
        saveto(frompath, topath, rubb)

        rubb = "?inv*.iv4"
        saveto(frompath, topath, rubb)
        rubb = "?inv*.iv3"
        saveto(frompath, topath, rubb)

        rubb = "?ord*.iv4"
        saveto(frompath, topath, rubb)
        rubb = "?ord*.iv3"
        saveto(frompath, topath, rubb)

        rubb = "*.led"
        saveto(frompath, topath, rubb)
        rubb = "*.lg3"
        saveto(frompath, topath, rubb)
        rubb = "*.dy4"
        saveto(frompath, topath, rubb)
        rubb = "*.pos"
        saveto(frompath, topath, rubb)
        rubb = "*.arc*"
        saveto(frompath, topath, rubb)
        rubb = "*.til*"
        saveto(frompath, topath, rubb)
        rubb = "*.H*"
        saveto(frompath, topath, rubb)
        rubb = "s*.bw1"
        saveto(frompath, topath, rubb)
        rubb = "l*.bw1"
        saveto(frompath, topath, rubb)
        rubb = "s*.bw3"
        saveto(frompath, topath, rubb)
        rubb = "a*.bw1"
        saveto(frompath, topath, rubb)
        rubb = "a*.bw3"
        saveto(frompath, topath, rubb)
        rubb = "*.pb?"
        saveto(frompath, topath, rubb)
        rubb = "*.bld"
        saveto(frompath, topath, rubb)
        rubb = "*.fil"
        saveto(frompath, topath, rubb)
        rubb = "lhead*.jpg"
        saveto(frompath, topath, rubb)
        rubb = "*.bmp"
        saveto(frompath, topath, rubb)
        rubb = "*.gif"
        saveto(frompath, topath, rubb)
        rubb = "*.bdf"
        saveto(frompath, topath, rubb)
        rubb = "*.jpg"
        saveto(frompath, topath, rubb)
        rubb = "e*.bw1"
        saveto(frompath, topath, rubb)
        rubb = "*.run"
        saveto(frompath, topath, rubb)
        rubb = "*w.aud"
        saveto(frompath, topath, rubb)


        rubb = "*.txt"
        saveto(frompath, topath, rubb)

        On Error Resume Next
        ' The marker name starts with 0-, then holds day, month and two-digit year, and takes the
        ' short weekday name as its extension. Restore copies 0-*.* files back with the data.
        saveNoPath(topath & Format(DateTime.Now, "0-d-M-yy.ddd"), 0, 1, 3, 24)

        ProgressBar1.Value = 90 : ProgressBar1.Refresh()
        Application.DoEvents()

        On Error Resume Next
        If CompSetup0.BackDocman0 = "1" Then
            ' CopyDirectory with overwrite merges into any existing folder; a missing docman
            ' folder is passed over under the active Resume Next.
            My.Computer.FileSystem.CopyDirectory(frompath & "docman/", topath & "docman/", True)
        End If
        ProgressBar1.Value = 98 : Refresh()
        Application.DoEvents()
        On Error Resume Next
        If CompSetup0.BackPictures0 = "1" Then
            My.Computer.FileSystem.CopyDirectory(frompath & "Pictures/", topath & "Pictures/", True)
        End If
        ProgressBar1.Value = 100 : Refresh()
        Application.DoEvents()

        ' Only cloud errors get a prompt: Cancel jumps to L0, and OK carries on with the next
        ' statement.
        On Error GoTo L1
        ' The cloud folder is joined to foldername without a separator, so it relies on the
        ' trailing "/" that BrowseBut_Click adds. One earlier cloud copy is kept under foldername
        ' plus old.
        If CompSetup0.doCloudBackup0 = "1" And Trim(pinSetup0.cloudDrive0) <> "" Then
            If IO.Directory.Exists(Trim(pinSetup0.cloudDrive0) & foldername & "old/") Then _
                IO.Directory.Delete(Trim(pinSetup0.cloudDrive0) & foldername & "old/", True)
            If IO.Directory.Exists(Trim(pinSetup0.cloudDrive0) & foldername & "/") Then _
                IO.Directory.Move(Trim(pinSetup0.cloudDrive0) & foldername & "/", Trim(pinSetup0.cloudDrive0) & foldername & "old/")

            My.Computer.FileSystem.CopyDirectory(topath, Trim(pinSetup0.cloudDrive0) & foldername & "/", True)
        End If
' Shared ending: re-enables the form and hides the bar.
L0:
        Enabled = True
        ProgressBar1.Visible = False
        Exit Sub

L1:
        If MsgBox(" Error in copy to Cloud " & Chr(13) & topath & "  to  " & Trim(pinSetup0.cloudDrive0) _
            & foldername & "\" & Chr(13) & Err.Description, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Cancel Then Resume L0
        Resume Next

    End Sub
    ''' <summary>
    ''' Backs up only the open company (NetPath) with the current ticks, then restarts the
    ''' application rather than returning to the form.
    ''' </summary>
    Private Sub backupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backupBut.Click


        backFrom = NetPath
        backupsub()
        Application.Exit()
        Application.Restart()

    End Sub
    ''' <summary>
    ''' Manual backup of the company in backFrom, using the same rotation and copy steps as
    ''' autoBackup, with three differences. Each data group is copied only when its content tick is
    ''' set. Archives three years old are then removed from the company folder. The current and
    ''' previous year folders are copied when the year-folder flag is set. allbackBut_Click calls it
    ''' once per company, and backupBut_Click calls it once.
    ''' </summary>
    Public Sub backupsub()
        Dim foldername As String = ""
        Dim frompath As String = backFrom
        Dim rubb As String = ""
        ProgressBar1.Visible = True
        ProgressBar1.Value = 10
        Refresh() : Application.DoEvents()
        Enabled = False

        If driveReady(Trim(CompSetup0.BackDrive0)) = False Then
            MsgBox("Drive " & Trim(drivelistBox.Text) & "is not Ready!" & Chr(13) & "Please check Drive", MsgBoxStyle.Critical, "Back Up Stopped")
            Exit Sub
        End If

        topath = Trim(CompSetup0.BackDrive0) & "/" & backPath & "/"

        getbwfolder(foldername, frompath)

        On Error Resume Next
        Dim dinfo2 As New IO.DirectoryInfo(frompath)
        If dinfo2.Exists = False Then
            MsgBox("The network is not ready " & frompath & Chr(13) & "Please check ", MsgBoxStyle.Critical, "Back Up Stopped")
            Exit Sub
        End If
        dinfo2 = Nothing

        If CompSetup0.backcopys0 = "4" Then
            If IO.Directory.Exists(topath & foldername & "-3/") Then _
                IO.Directory.Delete(topath & foldername & "-3/", True)
            If IO.Directory.Exists(topath & foldername & "-2/") Then _
                IO.Directory.Move(topath & foldername & "-2/", topath & foldername & "-3/")
        End If

        ProgressBar1.Value = 20
        Refresh() : Application.DoEvents()
        If Val(CompSetup0.backcopys0) > 2 Then
            If IO.Directory.Exists(topath & foldername & "-2/") Then _
                IO.Directory.Delete(topath & foldername & "-2/", True)
            If IO.Directory.Exists(topath & foldername & "-1/") Then _
                IO.Directory.Move(topath & foldername & "-1/", topath & foldername & "-2/")
        End If

        ProgressBar1.Value = 30
        Refresh() : Application.DoEvents()
        If Val(CompSetup0.backcopys0) > 1 Then
            If IO.Directory.Exists(topath & foldername & "-1/") Then _
                IO.Directory.Delete(topath & foldername & "-1/", True)
            If IO.Directory.Exists(topath & foldername & "/") Then _
                IO.Directory.Move(topath & foldername & "/", topath & foldername & "-1/")
        End If
        If Val(CompSetup0.backcopys0) > 0 Then
            If IO.Directory.Exists(topath & foldername & "/") Then _
                IO.Directory.Delete(topath & foldername, True)
        End If

        topath = topath & foldername & "/"

        System.IO.Directory.CreateDirectory(topath)

        ProgressBar1.Value = 40
        Refresh() : Application.DoEvents()
        On Error Resume Next
        ' Runs under Resume Next, so a Kill that finds no matching file does not stop the backup.
        Kill(frompath & ".pb?")
        ' *.dat here and *.txt below are copied whatever the ticks.
        rubb = "*.dat"
        saveto(frompath, topath, rubb)

        ' cred*.led files also match *.led, so they are copied when either the creditor tick or
        ' the ledger tick is set.
        If credCk.Checked = True Then
            rubb = "cred*.led"
            saveto(frompath, topath, rubb)
        End If
        If credCk.Checked = True Then
            rubb = "*c.aud"
            saveto(frompath, topath, rubb)
        End If

        If InvCk.Checked = True Then
            rubb = "?inv*.iv4"
            saveto(frompath, topath, rubb)
        End If
        If InvCk.Checked = True Then
            rubb = "?inv*.iv3"
            saveto(frompath, topath, rubb)
        End If

        If OrdCk.Checked = True Then
            rubb = "?ord*.iv4"
            saveto(frompath, topath, rubb)
        End If
        If OrdCk.Checked = True Then
            rubb = "?ord*.iv3"
            saveto(frompath, topath, rubb)
        End If

        If LedCk.Checked = True Then
            rubb = "*.led"
            saveto(frompath, topath, rubb)
        End If
        If LedCk.Checked = True Then
            rubb = "*.lg3"
            saveto(frompath, topath, rubb)
        End If
        If diaryCk.Checked = True Then
            rubb = "*.dy4"
            saveto(frompath, topath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.pos"
            saveto(frompath, topath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.arc*"
            saveto(frompath, topath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.til*"
            saveto(frompath, topath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.H*"
            saveto(frompath, topath, rubb)
        End If
        If suppCk.Checked = True Then
            rubb = "s*.bw1"
            saveto(frompath, topath, rubb)
        End If
        If suppCk.Checked = True Then
            rubb = "l*.bw1"
            saveto(frompath, topath, rubb)
        End If
        If suppCk.Checked = True Then
            rubb = "s*.bw3"
            saveto(frompath, topath, rubb)
        End If
        If custCk.Checked = True Then
            rubb = "a*.bw1"
            saveto(frompath, topath, rubb)
        End If
        If custCk.Checked = True Then
            rubb = "a*.bw3"
            saveto(frompath, topath, rubb)
        End If
        If StkCk.Checked = True Then
            rubb = "*.pb?"
            saveto(frompath, topath, rubb)
        End If
        If StkCk.Checked = True Then
            rubb = "*.bld"
            saveto(frompath, topath, rubb)
        End If
        If setupCk.Checked = True Then
            rubb = "*.fil"
            saveto(frompath, topath, rubb)
        End If
        If setupCk.Checked = True Then
            rubb = "lhead*.jpg"
            saveto(frompath, topath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.bmp"
            saveto(frompath, topath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.gif"
            saveto(frompath, topath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.bdf"
            saveto(frompath, topath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.jpg"
            saveto(frompath, topath, rubb)
        End If
        If wageCk.Checked = True Then
            rubb = "e*.bw1"
            saveto(frompath, topath, rubb)
        End If
        If wageCk.Checked = True Then
            rubb = "*.run"
            saveto(frompath, topath, rubb)
        End If
        If wageCk.Checked = True Then
            rubb = "*w.aud"
            saveto(frompath, topath, rubb)
        End If


        rubb = "*.txt"
        saveto(frompath, topath, rubb)

        On Error Resume Next
        saveNoPath(topath & Format(DateTime.Now, "0-d-M-yy.ddd"), 0, 1, 3, 24)

        On Error Resume Next
        Dim yeerr As Integer
        ' Example: dateyear0 "2024" gives Mid "24", so yeerr is 21 and archives named for year 21
        ' are deleted from the company folder. This happens after *.arc* was copied, so they stay
        ' in this backup when the POS tick is set.
        yeerr = Val(Mid(dateyear0, 3, 2)) - 3
        Kill(frompath & "??-" & Format(yeerr, "00") & "_???.arc*")
        ' This second form matches archive names that end with this computer's code.
        Kill(frompath & "??-" & Format(yeerr, "00") & "-???" & computer & ".arc")
        yeerr = 0

        ProgressBar1.Value = 80 : ProgressBar1.Refresh()
        Application.DoEvents()
        On Error Resume Next
        If CompSetup0.BackDocman0 = "1" Then
            My.Computer.FileSystem.CopyDirectory(frompath & "docman/", topath & "docman/", True)
        End If
        ProgressBar1.Value = 88 : Refresh()
        Application.DoEvents()
        On Error Resume Next
        If CompSetup0.BackPictures0 = "1" Then
            My.Computer.FileSystem.CopyDirectory(frompath & "Pictures/", topath & "Pictures/", True)
        End If
        ProgressBar1.Value = 95 : Refresh()
        On Error Resume Next
        If CompSetup0.backsign40 = "1" Then
            ' Example: dateyear0 "2024" copies the "2024" and "2023" folders; the subtraction
            ' happens before the joins because - binds tighter than &.
            My.Computer.FileSystem.CopyDirectory(frompath & dateyear0 & "/", topath & dateyear0 & "/", True)
            My.Computer.FileSystem.CopyDirectory(frompath & Val(dateyear0) - 1 & "/", topath & Val(dateyear0) - 1 & "/", True)
        End If
        On Error GoTo L1
        ' Same cloud mirror as in autoBackup, run after all local copying.
        If CompSetup0.doCloudBackup0 = "1" And Trim(pinSetup0.cloudDrive0) <> "" Then
            If IO.Directory.Exists(Trim(pinSetup0.cloudDrive0) & foldername & "old/") Then _
                IO.Directory.Delete(Trim(pinSetup0.cloudDrive0) & foldername & "old/", True)
            If IO.Directory.Exists(Trim(pinSetup0.cloudDrive0) & foldername & "/") Then _
                IO.Directory.Move(Trim(pinSetup0.cloudDrive0) & foldername & "/", Trim(pinSetup0.cloudDrive0) & foldername & "old/")

            My.Computer.FileSystem.CopyDirectory(topath, Trim(pinSetup0.cloudDrive0) & foldername & "/", True)
        End If
        ProgressBar1.Value = 100 : Refresh()
        Application.DoEvents()
L0:
        Enabled = True
        ProgressBar1.Visible = False
        Exit Sub

L1:
        If MsgBox(" Error in copy to Cloud " & Chr(13) & topath & "  to  " & Trim(pinSetup0.cloudDrive0) & foldername & "\" & Chr(13) & Err.Description, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Cancel Then Resume L0
        Resume Next

    End Sub

    ''' <summary>
    ''' Copies each file directly inside frompath1 whose name matches patern (VB Like, case ignored)
    ''' into topath1, which must end with a separator because names are appended to it. Existing
    ''' files are overwritten, and each copy gets normal attributes, clearing a read-only flag taken
    ''' from the source. The bar moves one step per call, not per file.
    ''' </summary>
    Public Sub saveto(ByVal frompath1 As String, ByVal topath1 As String, ByVal patern As String)
        Dim picex As String

        On Error GoTo L0

        ' Subfolders are not entered; the document, picture and year folders are copied separately
        ' with CopyDirectory.
        For Each foundFile As String In IO.Directory.GetFiles(frompath1)
            ' The pattern matches without regard to case, as on Windows.
            If Not LCase(IO.Path.GetFileName(foundFile)) Like LCase(patern) Then Continue For

            ' Rub keeps the source name for the error message.
            Rub = foundFile : picex = topath1 & IO.Path.GetFileName(foundFile)
            My.Computer.FileSystem.CopyFile(Trim(foundFile), picex, True)
            System.IO.File.SetAttributes(picex, IO.FileAttributes.Normal)
        Next
        ' One step per pattern on top of the 40 set before copying.
        ProgressBar1.Value = ProgressBar1.Value + 1
        ProgressBar1.Refresh() : Application.DoEvents()
        Exit Sub

L0:
        ' A failure on a file ending in BMP or JPG, in any case, is passed over without a prompt.
        ' Any other failure asks the user: Cancel calls Application.Exit, and both choices then
        ' resume with the next statement.
        If UCase(Strings.Right(Trim(Rub), 3)) = "BMP" Or UCase(Strings.Right(Trim(Rub), 3)) = "JPG" Then Resume Next

        If MsgBox(" Error in copy File " & Chr(13) & Trim(Rub) & "  to  " & Trim(picex) & Chr(13) & Err.Description & Chr(13) & _
                  "Cancel will end program !", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Cancel Then
            Application.Exit()
        End If
        Resume Next

    End Sub

    ''' <summary>
    ''' Restores the open company (NetPath) from its plain backup folder, copying the same groups as
    ''' backupsub in the reverse direction. It adds logo files under the setup tick and the dated
    ''' marker files, then restarts the application. Only the newest copy is read; the -1 to -3
    ''' copies are not used here.
    ''' </summary>
    Private Sub restoreBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restoreBut.Click
        If MsgBox("** DANGER ** YOU ARE ABOUT TO RESTORE DATA" & Chr(13) & _
"ARE YOU SURE AS THIS WILL OVERWRITE DATA", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Overwrite Data") = MsgBoxResult.No Then Exit Sub
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then Exit Sub
        End If

        Dim foldername As String = ""
        Dim frompath As String = ""
        Dim rubb As String = ""
        ProgressBar1.Visible = True
        ProgressBar1.Value = 10
        Refresh() : Application.DoEvents()
        Enabled = False


        If driveReady(Trim(CompSetup0.BackDrive0)) = False Then
            MsgBox("Drive " & Trim(drivelistBox.Text) & "is not Ready!" & Chr(13) & "Please check Drive", MsgBoxStyle.Critical, "Back Up Stopped")
            Exit Sub
        End If

        topath = Trim(CompSetup0.BackDrive0) & "/" & backPath & "/"

        ' Here frompath is the live company folder and topath the backup. The names keep
        ' backupsub's meaning, so saveto below is called with them swapped.
        frompath = NetPath
        getbwfolder(foldername, frompath)

        On Error Resume Next
        ' backup here
        topath = topath & foldername & "/"

        ProgressBar1.Value = 40
        Refresh() : Application.DoEvents()

        Dim ss As String
        ' Example: "C:\BW\company1\" gives ss "C:\BW\company1", so the safety copy goes to
        ' "C:\BW\company1old/", beside the company folder.
        ss = Mid(frompath, 1, Len(frompath) - 1)
        ' With an existing safety copy the user chooses: Yes replaces it with the current data,
        ' and No keeps it, so a second restore need not overwrite the data saved before the first.
        If IO.Directory.Exists(ss & "old/") Then
            If MsgBox("If You have already done One or More Restores today press NO " & Chr(13) & "If you need to keep a copy of the current Data press Yes ", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Keep a Copy of current data") = MsgBoxResult.Yes Then
                IO.Directory.Delete(ss & "old/", True)
                If IO.Directory.Exists(frompath) Then _
                    My.Computer.FileSystem.CopyDirectory(frompath, ss & "old/", True)
            End If
        Else
            If IO.Directory.Exists(frompath) Then _
                My.Computer.FileSystem.CopyDirectory(frompath, ss & "old/", True)
        End If
        rubb = "*.dat"
        ' Arguments are swapped compared with backupsub: files go from the backup (topath) into
        ' the live folder (frompath).
        saveto(topath, frompath, rubb)

        If credCk.Checked = True Then
            rubb = "cred*.led"
            saveto(topath, frompath, rubb)
        End If
        If credCk.Checked = True Then
            rubb = "*c.aud"
            saveto(topath, frompath, rubb)
        End If

        If InvCk.Checked = True Then
            rubb = "?inv*.iv4"
            saveto(topath, frompath, rubb)
        End If
        If InvCk.Checked = True Then
            rubb = "?inv*.iv3"
            saveto(topath, frompath, rubb)
        End If

        If OrdCk.Checked = True Then
            rubb = "?ord*.iv4"
            saveto(topath, frompath, rubb)
        End If
        If OrdCk.Checked = True Then
            rubb = "?ord*.iv3"
            saveto(topath, frompath, rubb)
        End If

        If LedCk.Checked = True Then
            rubb = "*.led"
            saveto(topath, frompath, rubb)
        End If
        If LedCk.Checked = True Then
            rubb = "*.lg3"
            saveto(topath, frompath, rubb)
        End If
        If diaryCk.Checked = True Then
            rubb = "*.dy4"
            saveto(topath, frompath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.pos"
            saveto(topath, frompath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.arc*"
            saveto(topath, frompath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.til*"
            saveto(topath, frompath, rubb)
        End If
        If PosCk.Checked = True Then
            rubb = "*.H*"
            saveto(topath, frompath, rubb)
        End If
        If suppCk.Checked = True Then
            rubb = "s*.bw1"
            saveto(topath, frompath, rubb)
        End If
        If suppCk.Checked = True Then
            rubb = "l*.bw1"
            saveto(topath, frompath, rubb)
        End If
        If suppCk.Checked = True Then
            rubb = "s*.bw3"
            saveto(topath, frompath, rubb)
        End If
        If custCk.Checked = True Then
            rubb = "a*.bw1"
            saveto(topath, frompath, rubb)
        End If
        If custCk.Checked = True Then
            rubb = "a*.bw3"
            saveto(topath, frompath, rubb)
        End If
        If StkCk.Checked = True Then
            rubb = "*.pb?"
            saveto(topath, frompath, rubb)
        End If
        If StkCk.Checked = True Then
            rubb = "*.bld"
            saveto(topath, frompath, rubb)
        End If
        If setupCk.Checked = True Then
            rubb = "*.fil"
            saveto(topath, frompath, rubb)
        End If
        If setupCk.Checked = True Then
            rubb = "lhead*.jpg"
            saveto(topath, frompath, rubb)
        End If
        If setupCk.Checked = True Then
            rubb = "logo.*"
            saveto(topath, frompath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.bdf"
            saveto(topath, frompath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.bmp"
            saveto(topath, frompath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.gif"
            saveto(topath, frompath, rubb)
        End If
        If PictCk.Checked = True Then
            rubb = "*.jpg"
            saveto(topath, frompath, rubb)
        End If
        If wageCk.Checked = True Then
            rubb = "e*.bw1"
            saveto(topath, frompath, rubb)
        End If
        If wageCk.Checked = True Then
            rubb = "*.run"
            saveto(topath, frompath, rubb)
        End If
        If wageCk.Checked = True Then
            rubb = "*w.aud"
            saveto(topath, frompath, rubb)
        End If

        ' Brings back the dated marker files written by the backups.
        rubb = "0-*.*"
        saveto(topath, frompath, rubb)

        rubb = "*.txt"
        saveto(topath, frompath, rubb)

        On Error Resume Next
        ' Writes a marker in the live folder whose name adds -Res to the date-based name,
        ' recording the restore.
        saveNoPath(frompath & Format(DateTime.Now, "0-d-M-yy.ddd") & "-Res", 0, 1, 3, 24)

        On Error Resume Next
        If CompSetup0.BackDocman0 = "1" Then
            My.Computer.FileSystem.CopyDirectory(topath & "docman/", frompath & "docman/", True)
        End If
        ProgressBar1.Value = 90
        Refresh() : Application.DoEvents()

        On Error Resume Next
        If CompSetup0.BackPictures0 = "1" Then
            My.Computer.FileSystem.CopyDirectory(topath & "Pictures/", frompath & "Pictures/", True)
        End If
        ProgressBar1.Value = 98 : Refresh()

        On Error Resume Next
        If CompSetup0.backsign40 = "1" Then
            My.Computer.FileSystem.CopyDirectory(topath & dateyear0 & "/", frompath & dateyear0 & "/", True)
            My.Computer.FileSystem.CopyDirectory(topath & Val(dateyear0) - 1 & "/", frompath & Val(dateyear0) - 1 & "/", True)
        End If

        ProgressBar1.Value = 100 : Refresh()

        Application.Exit()
        Application.Restart()

    End Sub


    ''' <summary>
    ''' Makes the accountant copy for each ticked company that has a name in Utilfile0, after the
    ''' pin check and the Util.fil save, then restarts the application. The content ticks play no
    ''' part here.
    ''' </summary>
    Private Sub AcctBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcctBut.Click

        Refresh()
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then Exit Sub
        End If
        Application.DoEvents()
        saveNoPath("Util.fil", 0, 1, 2, utln)

        MsgBox("Only Companies Ticked in the Auto Backup panel will copied.", MsgBoxStyle.Information, "NOTE")
        Cursor = Cursors.WaitCursor
        ' backFrom is set before each call because actcopyBackup reads it as its source.
        If CoCk1.Checked And Trim(Utilfile0.Bname10) <> "" Then backFrom = Trim(Utilfile0.Bpath10) : actcopyBackup()
        If CoCk2.Checked And Trim(Utilfile0.Bname20) <> "" Then backFrom = Trim(Utilfile0.Bpath20) : actcopyBackup()
        If CoCk3.Checked And Trim(Utilfile0.Bname30) <> "" Then backFrom = Trim(Utilfile0.Bpath30) : actcopyBackup()
        If CoCk4.Checked And Trim(Utilfile0.Bname40) <> "" Then backFrom = Trim(Utilfile0.Bpath40) : actcopyBackup()
        If CoCk5.Checked And Trim(Utilfile0.Bname50) <> "" Then backFrom = Trim(Utilfile0.Bpath50) : actcopyBackup()
        If CoCk6.Checked And Trim(Utilfile0.Bname60) <> "" Then backFrom = Trim(Utilfile0.Bpath60) : actcopyBackup()
        If CoCk7.Checked And Trim(Utilfile0.Bname70) <> "" Then backFrom = Trim(Utilfile0.Bpath70) : actcopyBackup()
        If CoCk8.Checked And Trim(Utilfile0.Bname80) <> "" Then backFrom = Trim(Utilfile0.Bpath80) : actcopyBackup()
        If CoCk9.Checked And Trim(Utilfile0.Bname90) <> "" Then backFrom = Trim(Utilfile0.Bpath90) : actcopyBackup()
        If CoCk10.Checked And Trim(Utilfile0.Bname100) <> "" Then backFrom = Trim(Utilfile0.Bpath100) : actcopyBackup()
        backFrom = ""
        Cursor = Cursors.Default
        Application.Exit()
        Application.Restart()

    End Sub
    ''' <summary>
    ''' Builds a single, non-rotating copy of the company in backFrom under a fixed folder on the
    ''' backup drive. It adds the executables, libraries, Util.fil and selected help pages taken
    ''' from the working folder. No cloud copy is made, and no ticks are read.
    ''' </summary>
    Public Sub actcopyBackup()
        Dim foldername As String = ""
        Dim frompath As String = backFrom
        Dim rubb As String = ""
        ProgressBar1.Visible = True
        ProgressBar1.Value = 10
        Refresh() : Application.DoEvents()
        Enabled = False

        If driveReady(Trim(CompSetup0.BackDrive0)) = False Then
            MsgBox("Drive " & Trim(drivelistBox.Text) & "is not Ready!" & Chr(13) & "Please check Drive", MsgBoxStyle.Critical, "Back Up Stopped")
            Exit Sub
        End If

        topath = Trim(CompSetup0.BackDrive0) & "/Velravan_Cynefen/"
        getbwfolder(foldername, frompath)

        On Error Resume Next
        ' Clears the previous copy first. Kill removes only files, and Directory.Delete without
        ' recursion removes only an empty folder; any failure is ignored under Resume Next.
        Kill(topath & foldername & "/help/*.*")
        System.IO.Directory.Delete(topath & foldername & "/help/")
        ProgressBar1.Value = 15
        ' The company folder's files go next, then the folder itself once its help folder is gone.
        Kill(topath & foldername & "/*.*")
        System.IO.Directory.Delete(topath & foldername & "/")

        System.IO.Directory.CreateDirectory(topath)
        ' The relative name resolves against the working folder, which is also the source of the
        ' program files below.
        My.Computer.FileSystem.CopyFile("0-Accountant-How-To.txt", topath & "0-Accountant-How-To.txt", True)

        topath = topath & foldername & "/"

        System.IO.Directory.CreateDirectory(topath)

        ProgressBar1.Value = 20
        Refresh() : Application.DoEvents()



        ' Some patterns are wider than in backupsub, such as *.bw1 for all bw1 files, and none
        ' depend on the content ticks.
        rubb = "*.dat"
        saveto(frompath, topath, rubb)


        rubb = "?inv*.iv4"
        saveto(frompath, topath, rubb)

        rubb = "?inv*.iv3"
        saveto(frompath, topath, rubb)

        rubb = "?ord*.iv4"
        saveto(frompath, topath, rubb)

        rubb = "?ord*.iv3"
        saveto(frompath, topath, rubb)

        rubb = "*.led"
        saveto(frompath, topath, rubb)

        rubb = "*.lg3"
        saveto(frompath, topath, rubb)

        rubb = "*.arc*"
        saveto(frompath, topath, rubb)

        rubb = "*.til*"
        saveto(frompath, topath, rubb)

        rubb = "*.H*"
        saveto(frompath, topath, rubb)

        rubb = "*.bw1"
        saveto(frompath, topath, rubb)

        rubb = "*.bw3"
        saveto(frompath, topath, rubb)

        rubb = "*.pb?"
        saveto(frompath, topath, rubb)


        rubb = "*.fil"
        saveto(frompath, topath, rubb)
        rubb = "*.bmp"
        saveto(frompath, topath, rubb)

        rubb = "*.gif"
        saveto(frompath, topath, rubb)


        rubb = "*.jpg"
        saveto(frompath, topath, rubb)

        rubb = "*.run"
        saveto(frompath, topath, rubb)


        rubb = "*.txt"
        saveto(frompath, topath, rubb)

        On Error Resume Next
        saveNoPath(topath & Format(DateTime.Now, "0-d-M-yy.ddd"), 0, 1, 3, 24)
        ' Program files come from the current working folder, not from the company folder.
        Dim pictfrom As String = CurDir() & "/"
        rubb = "0*.exe"
        saveto(pictfrom, topath, rubb)
        rubb = "*.dll"
        saveto(pictfrom, topath, rubb)
        rubb = "teamviewer*.exe"
        saveto(pictfrom, topath, rubb)
        rubb = "wages.exe"
        saveto(pictfrom, topath, rubb)
        rubb = "util.fil"
        saveto(pictfrom, topath, rubb)

        ProgressBar1.Value = 90 : ProgressBar1.Refresh()
        Application.DoEvents()
        On Error Resume Next
        ' Only help files matching the four patterns below are copied into help/.
        System.IO.Directory.CreateDirectory(topath & "help/")
        pictfrom = pictfrom & "help/"
        rubb = "led*.*"
        saveto(pictfrom, topath & "help/", rubb)
        rubb = "wag*.*"
        saveto(pictfrom, topath & "help/", rubb)
        rubb = "orsupadd.htm"
        saveto(pictfrom, topath & "help/", rubb)
        rubb = "view*.*"
        saveto(pictfrom, topath & "help/", rubb)

        ProgressBar1.Value = 100 : Refresh()
        Application.DoEvents()

        Enabled = True
        ProgressBar1.Visible = False

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' One handler for many controls: the help box shows the Tag of the control under the mouse,
    ''' read late-bound through sender.
    ''' </summary>
    Private Sub AcctBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, helpBut.MouseEnter, backupBut.MouseEnter, docmanCk.MouseEnter, autobkCk.MouseEnter, PictureCk.MouseEnter, DateTimePicker1.MouseEnter, sign4Ck.MouseEnter, AllCk.MouseEnter, optPanel.MouseEnter, copysBox.MouseEnter, AcctBut.MouseEnter, allbackBut.MouseEnter, restoreBut.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    ''' <summary>
    ''' backstart is cleared first, so a pending scheduled run in Paint cannot start during or after
    ''' this manual run.
    ''' </summary>
    Private Sub allbackBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allbackBut.Click
        backstart = 0
        Refresh()
        Application.DoEvents()
        loadNoPath("Util.fil", 0, 1, 2, utln)
        MsgBox("Only Companies Ticked in the Auto Backup panel will Backup.", MsgBoxStyle.Information, "NOTE")

        ' Each ticked company with a name runs backupsub, so the content ticks apply to every
        ' company in this run.
        If CoCk1.Checked And Trim(Utilfile0.Bname10) <> "" Then backFrom = Trim(Utilfile0.Bpath10) : backupsub()
        If CoCk2.Checked And Trim(Utilfile0.Bname20) <> "" Then backFrom = Trim(Utilfile0.Bpath20) : backupsub()
        If CoCk3.Checked And Trim(Utilfile0.Bname30) <> "" Then backFrom = Trim(Utilfile0.Bpath30) : backupsub()
        If CoCk4.Checked And Trim(Utilfile0.Bname40) <> "" Then backFrom = Trim(Utilfile0.Bpath40) : backupsub()
        If CoCk5.Checked And Trim(Utilfile0.Bname50) <> "" Then backFrom = Trim(Utilfile0.Bpath50) : backupsub()
        If CoCk6.Checked And Trim(Utilfile0.Bname60) <> "" Then backFrom = Trim(Utilfile0.Bpath60) : backupsub()
        If CoCk7.Checked And Trim(Utilfile0.Bname70) <> "" Then backFrom = Trim(Utilfile0.Bpath70) : backupsub()
        If CoCk8.Checked And Trim(Utilfile0.Bname80) <> "" Then backFrom = Trim(Utilfile0.Bpath80) : backupsub()
        If CoCk9.Checked And Trim(Utilfile0.Bname90) <> "" Then backFrom = Trim(Utilfile0.Bpath90) : backupsub()
        If CoCk10.Checked And Trim(Utilfile0.Bname100) <> "" Then backFrom = Trim(Utilfile0.Bpath100) : backupsub()
        backFrom = ""
        Application.Exit()
        Application.Restart()

    End Sub

    ''' <summary>
    ''' Shared by the ten company ticks and the cloud tick.
    ''' </summary>
    Private Sub CoCk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoCk1.Click, CoCk2.Click, CoCk3.Click, CoCk4.Click, CoCk5.Click, CoCk6.Click, CoCk7.Click, CoCk8.Click, CoCk9.Click, CoCk10.Click, cloudCK.Click
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then
                ' The click has already changed the tick, so on refusal it is flipped back through
                ' the late-bound sender.
                If sender.Checked = False Then sender.Checked = True Else sender.Checked = False
                Exit Sub
            End If
        End If
        savesetup()


    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("mainback.htm")
    End Sub

    ''' <summary>
    ''' Escape acts as the exit button and F1 as help; SuppressKeyPress keeps the key from reaching
    ''' the focused control.
    ''' </summary>
    Private Sub BackForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else

        End If

    End Sub

    Private Sub AllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCk.CheckedChanged

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires for user choices only, so the selection set in Load does not
    ''' save through this handler.
    ''' </summary>
    Private Sub Backfolderlist_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Backfolderlist.SelectionChangeCommitted
        savesetup()
    End Sub

    ' get the Data Folder used for Net working
    Private Sub BrowseBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseBut.MouseEnter, PathLabel.MouseEnter, cloudCK.MouseEnter, noneBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Picks the cloud folder and stores it in this computer's pin setup file; a cancelled dialog
    ''' keeps the stored folder.
    ''' </summary>
    Private Sub BrowseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBut.Click
        ' Every error in this handler is ignored, including dialog and save failures.
        On Error Resume Next
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then Exit Sub
        End If
        Dim fname As String = ""
        Dim curdir1 As String = CurDir() & "/"
        ' The dialog opens at the stored folder when it exists; otherwise it opens with the
        ' desktop as its root.
        Dim di As New IO.DirectoryInfo(Trim(pinSetup0.cloudDrive0))
        If di.Exists = False Then
            FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop
        Else
            FolderBrowserDialog1.SelectedPath = Trim(pinSetup0.cloudDrive0)
        End If

        Dim dlgResult As System.Windows.Forms.DialogResult _
            = FolderBrowserDialog1.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.Cancel Then
            fname = ""
        Else
            fname = FolderBrowserDialog1.SelectedPath
        End If
        If Trim(fname) <> "" Then
            ' A trailing "/" is added because the backup routines join this folder directly to the
            ' company folder name.
            If Strings.Right(Trim(fname), 1) <> "/" Then
                fname = FolderBrowserDialog1.SelectedPath & "/"
            End If
        Else
            fname = Trim(pinSetup0.cloudDrive0)
            If Trim(pinSetup0.cloudDrive0) = "" Then
                ' With no stored folder and a cancelled dialog, the value becomes the text of the
                ' Desktop enum member, not a path.
                fname = System.Environment.SpecialFolder.Desktop.ToString
            End If
        End If
        PathLabel.Text = Trim(fname)
        ' Restores the working folder captured before the dialog; relative names such as Util.fil
        ' and the accountant copy's program files depend on it.
        ChDir(curdir1)
        pinSetup0.cloudDrive0 = Trim(fname)
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)


    End Sub

    ''' <summary>
    ''' Turns the cloud copy off and blanks the folder, after the same pin check as the other
    ''' settings.
    ''' </summary>
    Private Sub noneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noneBut.Click
        If Val(pinSetup0.pinBackup0) <> 0 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Backup Pin"
            password = 2 : PasswordForm.ShowDialog() : BringToFront()
            If password = 0 Then Exit Sub
        End If
        cloudCK.Checked = False
        PathLabel.Text = ""
        ' A single space is stored; Trim turns it to empty wherever the folder is read, so the
        ' cloud step is skipped.
        pinSetup0.cloudDrive0 = " "
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        savesetup()
    End Sub

    ''' <summary>
    ''' Stores the drive part of whatever the list text holds when focus leaves, and savesetup then
    ''' writes it with the rest.
    ''' </summary>
    Private Sub drivelistBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles drivelistBox.Leave
        CompSetup0.BackDrive0 = drivePart(drivelistBox.Text)
        savesetup()
    End Sub

End Class
