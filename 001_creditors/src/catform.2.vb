' Sets up a form that lists categories. On load it sizes the form around the list panel, titles it
' with the current directory and bizName, and sets grid lines from a flag. Each time the form is
' shown it may reload category names, sets the note labels, sorts and lists the categories, then
' lays out the buttons according to CredNew.
Option Strict Off
Option Explicit On

Partial Public Class catform
    Inherits System.Windows.Forms.Form

    Private Sub catform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        listpanel.Dock = DockStyle.Fill

        Width = listpanel.Width + 6

        Text = CurDir() & "\ Creditors - " & bizName

        ' pntcodebut starts in allbut's spot, and VisibleChanged moves it again when CredNew is 3.
        pntcodebut.Location = allbut.Location
        ' Grid lines are off only when the flag is exactly "1". Any other value shows them.
        If Utilfile0.windowsXP0 = "1" Then
            catlist.GridLines = False
        Else
            catlist.GridLines = True

        End If
    End Sub

    Private Sub catform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Hiding the form also raises this event, so the setup runs only when the form becomes
        ' visible.
        If Not Visible Then Exit Sub

        Enabled = False

        Enabled = True

        ' catnames.fil is reloaded only when listreturn is 0. A nonzero listreturn skips the
        ' reload.
        If listreturn = 0 Then
            LOADFile("catnames.fil", 150, 2, catln)
        End If

        ' All list and button setup is skipped while changePanel is showing.
        If changePanel.Visible = False Then

            If CredNew = 1 Then
                notetoplabel.Text = "Last Record Entered"
                notelabel.Text = lastrecin
            Else
                notetoplabel.Text = "G.S.T. Codes && Personal"
                notelabel.Text = " "
            End If

            If catnum = 0 Then catnum = 1

            catexit = 0

            listexpbut_Click(0, e)


            catlisttype = 0

            If pinSetup0.catsort0 = "1" Then
                catsortCk.Checked = True
                sort = 1
            Else
                catsortCk.Checked = False
                sort = 0
            End If


            catlist.MultiSelect = False


            ArraySort(cat0, sort, 1, 100)

            ' listexpbut_Click runs again after ArraySort, so it works on the sorted cat0.
            listexpbut_Click(0, e)

            listincbut.Visible = False
            catlist.MultiSelect = True

            pntcodebut.Visible = False
            allexpbut.Visible = True

            allincbut.Visible = False

            allbut.Visible = True

            exitBut.Left = 301
            exitBut.Top = 51

            ' CredNew 3 puts pntcodebut and exitBut in the places of the all buttons. Values below
            ' 2 hide those buttons and move exitBut to allincbut's spot. Other values keep exitBut
            ' at 301,51.
            If CredNew = 3 Then
                catlist.MultiSelect = False

                pntcodebut.Location = allincbut.Location
                pntcodebut.Visible = True

                exitBut.Location = allexpbut.Location

                allexpbut.Visible = False
                allincbut.Visible = False
                allbut.Visible = False
            End If

            If CredNew < 2 Then
                catlist.MultiSelect = False

                exitBut.Location = allincbut.Location
                pntcodebut.Visible = False

                allexpbut.Visible = False
                allincbut.Visible = False
                allbut.Visible = False
            End If

            exitBut.Visible = True
        End If

    End Sub

End Class
