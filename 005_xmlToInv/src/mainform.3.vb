' Event handlers for the main form, which list XML files in two network folders, keep the
' xmlUtilfil0 settings and launch outside programs. Setting changes are written back at once
' through saveone to xmlUtilfil.fil. Buttons 1 and 2 run ftpsync.exe from the folder in Infile0
' with the inbound or outbound control file, and open a file browser to pick that folder if the
' launch fails. refreshLabel1 and refreshLabel2 are shown after anything that may change a folder,
' and hidden again when that list is reloaded.
Imports System.IO
Imports Microsoft.VisualBasic.FileSystem
Namespace xmlToInv
Partial Public Class mainform
    Inherits System.Windows.Forms.Form

    Private Sub refreshBut_Click(sender As Object, e As EventArgs) Handles refreshBut.Click
        ' Reloads the inbound list from NetPath & filefolder, then hides refreshLabel1 because the
        ' list is now current.
        fileFillList(fileListBox1, NetPath & filefolder, "*.XML ", 0)
        fileListBox1.Refresh()
        refreshLabel1.Visible = False
    End Sub

    Private Sub stockfileBox_Leave(sender As Object, e As System.EventArgs) Handles stockfileBox.Leave
        ' Blank or whitespace-only text leaves the stored stock file unchanged and skips the save.
        If Trim(stockfileBox.Text) = "" Then Exit Sub
        xmlUtilfil0.xmlstockfile0 = stockfileBox.Text
        saveone("xmlUtilfil.fil", 0, 1, 33, utln)
    End Sub

    Private Sub devdockCh_CheckedChanged(sender As Object, e As EventArgs) Handles devdockCh.CheckedChanged
        ' The checkbox state is stored as the text "1" or "0", and every toggle is saved at once.
        If devdockCh.Checked Then
            xmlUtilfil0.devdock0 = "1"
        Else
            xmlUtilfil0.devdock0 = "0"
        End If
        saveone("xmlUtilfil.fil", 0, 1, 33, utln)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error GoTo L0
        ' The control file passed selects the incoming run; Infile0 must end in a slash.
        Process.Start(Trim(xmlUtilfil0.Infile0) & "ftpsync.exe", NetPath & "inbw.ctl")
        refreshLabel1.Visible = True
        Exit Sub
L0:
        ' Resume Next keeps an error in the message box or the browse dialog from being raised
        ' again.
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Trim(xmlUtilfil0.Infile0) & "ftpsync.exe")
        ' Lets the user pick the right ftpsync.exe, so the next click uses the new folder.
        BrowseBut_Click(Nothing, e)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error GoTo L0
        ' Same as Button1, but it runs the outbound control file and flags the outgoing list.
        Process.Start(Trim(xmlUtilfil0.Infile0) & "ftpsync.exe", NetPath & "outbw.ctl")
        refreshLabel2.Visible = True
        Exit Sub
L0:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Trim(xmlUtilfil0.Infile0) & "ftpsync.exe")
        BrowseBut_Click(Nothing, e)
    End Sub
    Private Sub BrowseBut_Click(sender As Object, e As EventArgs) Handles BrowseBut1.Click
        ' IF ERROR CONTINUE 

        On Error Resume Next

        Dim lfile As String, curr As String
        lfile = Trim(xmlUtilfil0.Infile0)
        ' The current directory is remembered and restored at the end, since the file dialog may
        ' change it.
        curr = CurDir() & "/"
        OpenFileDialog1.InitialDirectory = lfile
        ' Clearing FileName makes a cancelled dialog return an empty name, so nothing is saved.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "DAT Files (ftpsync.exe)|ftpsync.exe|All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()

        lfile = OpenFileDialog1.FileName

        If Trim(lfile) <> "" Then
            ' Keeps only the folder with its trailing slash, because "ftpsync.exe" is appended
            ' later; /tools/ftpsync.exe is stored as /tools/.
            xmlUtilfil0.Infile0 = lfile.Substring(0, lfile.LastIndexOf("/") + 1)
            saveone("xmlUtilfil.fil", 0, 1, 33, utln)
        End If
        ChDir(curr)
    End Sub

    Private Sub refreshBut2_Click(sender As Object, e As EventArgs) Handles refreshBut2.Click
        fileFillList(fileListBx2, NetPath & filefolder2, "*.XML ", 0)
        fileListBx2.Refresh()
        refreshLabel2.Visible = False
    End Sub
    Private Sub explorerBut1_Click(sender As Object, e As EventArgs) Handles explorerBut1.Click
        On Error GoTo L0
        refreshLabel1.Visible = True
        ' The process id goes into x1, and refreshLabel1 is shown because files may be changed in
        ' the browser.
        x1 = Shell("explorer.exe " + NetPath & filefolder, vbNormalFocus, False)
        Exit Sub
L0:
        MsgBox("PROGRAM FILE COULD NOT LOAD explorer.exe")
    End Sub
    Private Sub explorerBut2_Click(sender As Object, e As EventArgs) Handles explorerBut2.Click
        On Error GoTo L0
        refreshLabel2.Visible = True
        x1 = Shell("explorer.exe " + NetPath & filefolder2, vbNormalFocus, False)
        Exit Sub
L0:
        MsgBox("PROGRAM FILE COULD NOT LOAD explorer.exe")
    End Sub

    Private Sub invloadbut_Click(sender As Object, e As EventArgs) Handles invloadbut.Click
        ' Flags the outgoing list as stale before Invoice.exe is started.
        refreshLabel2.Visible = True
        loadprogramNoDir("Invoice.exe")
    End Sub

    Private Sub mainform_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloads the outgoing list each time the form is activated, such as when the user returns
        ' from another program.
        fileFillList(fileListBx2, NetPath & filefolder2, "*.XML ", 0)
        fileListBx2.Refresh()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
