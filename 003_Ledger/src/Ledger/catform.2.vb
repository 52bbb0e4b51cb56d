' Prepares the form each time it is shown: it sizes the window, loads names from catnames.fil,
' copies and sorts entries 1 to 150 into lcat0, and shows either the listexpbut or the listincbut
' list depending on catnum. It then lays out the buttons and list selection mode according to
' newrec. A second VisibleChanged handler acts only when the form is hidden.
Imports RareFind.DigitalDocumentCreation
Namespace Ledger
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    Private Sub catform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then Exit Sub
        Me.Enabled = False
        Me.Enabled = True
        Me.Height = 585
        Me.Width = 425
        ' Windows keeps a form within its MinimumSize (480 x 650); Mono does not, and the change
        ' panel's OK and Exit would fall outside the window.
        Me.Size = New Size(Math.Max(Width, MinimumSize.Width), Math.Max(Height, MinimumSize.Height))
        If Utilfile0.windowsXP0 = "1" Then
            catlist.GridLines = False
        Else
            catlist.GridLines = True
        End If
        ' Only when listreturn is 0 is catnames.fil read again.
        If listreturn = 0 Then LOADFile("catnames.fil", 150, 2, catln)
        ' lcat0 gets its own copy of entries 1 to 150, so ArraySort below works on lcat0 and not
        ' on cat0.
        For I = 1 To 150
            lcat0(I) = cat0(I)
        Next
        ' With changePanel open, the labels, list and button layout are left as they were.
        If changePanel.Visible = True Then Exit Sub
        If newrec = 1 Then
            notetoplabel.Text = "Last Record Entered"
            notelabel.Text = lastrecin
        Else
            notetoplabel.Text = "G.S.T. Codes && Personal"
            notelabel.Text = " "
        End If
        ' A catnum of 1 to 100 opens the listexpbut list with catlisttype 0; 101 and up opens the
        ' listincbut list with catlisttype 100.
        If catnum < 101 Then
            Call listexpbut_Click(0, e)
            catlisttype = 0
        Else
            Call listincbut_Click(0, e)
            catlisttype = 100
        End If
        If pinSetup0.catsort0 = "1" Then
            catsortCk.Checked = True
            sort = 1
        Else
            catsortCk.Checked = False
            sort = 0
        End If
        catlist.MultiSelect = False
        ' Both ranges are always sorted; the same list handler runs again so the list is refilled
        ' from the sorted lcat0.
        If catlisttype = 0 Then
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            Call listexpbut_Click(0, e)
        Else
            ArraySort(lcat0, sort, 1, 100)
            ArraySort(lcat0, sort, 101, 150)
            Call listincbut_Click(0, e)
        End If
        dateLabel.Text = datemonth0 & datedash0 & dateyear0
        ' The date turns yellow when the working date differs from todayDate0.
        If todayDate0 <> datemonth0 & datedash0 & dateyear0 Then dateLabel.BackColor = Color.Yellow _
            Else dateLabel.BackColor = Color.White
        catlist.MultiSelect = True
        pntcodebut.Visible = False
        allexpbut.Visible = True
        allincbut.Visible = True
        allbut.Visible = True
        exitBut.Top = 51
        ' For newrec 3 the list is single-select, and pntcodebut and exitBut take the places of
        ' the hidden all-buttons.
        If newrec = 3 Then
            catlist.MultiSelect = False
            pntcodebut.Location = allincbut.Location
            pntcodebut.Visible = True
            exitBut.Location = allexpbut.Location
            allexpbut.Visible = False
            allincbut.Visible = False
            allbut.Visible = False
        End If
        ' For newrec 0 or 1 only exitBut is shown, in allincbut's place.
        If newrec < 2 Then
            catlist.MultiSelect = False
            exitBut.Location = allincbut.Location
            pntcodebut.Visible = False
            allexpbut.Visible = False
            allincbut.Visible = False
            allbut.Visible = False
        End If
        exitBut.Visible = True
    End Sub
    Private Sub catform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        listpanel.Dock = DockStyle.Fill
        Me.Width = listpanel.Width + 6
        Text = CurDir() & "\" & " Ledger - " & bizName
        pntcodebut.Location = allbut.Location
    End Sub


    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A DialogResult that was already set before hiding is kept.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
