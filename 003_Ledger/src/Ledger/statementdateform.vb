' Lists the distinct reconciliation dates of the current bank's statements so the user can pick
' one. When the form becomes visible, it filters the shared records by bank, statement number and
' category, then collects the unique dates as sortable yyyyMMdd keys. It rewrites those keys as
' dd/MM/yyyy and preselects the latest date. The OK button puts the chosen text in Rub, the shared
' field that is read after the form hides.
Namespace Ledger
Public Class statementDateForm

    Private Sub statementDateForm_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub statementDateForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Dim Podd As Integer = 0
            Dim Podb As Integer = 0
            ' Val returns 0 for a non-numeric tax year.
            Dim pYear As Integer = Val(taxyear)

            If listtype = -1 * 12 Then
                stateLabel.Text = "Select a Statement to List"
            Else
                stateLabel.Text = "Select a Statement to List up to from Year Start"
            End If
            Dim Podd2 As Date
            ' Sets the year start. With firstmonth 4 and taxyear "2024", Podd2 is 01/4/2023, while
            ' a January start keeps the same year. Podd2 then holds the last date added.
            If firstmonth > 1 Then
                pYear = pYear - 1
            End If
            Podd2 = "01/" & firstmonth.ToString & "/" & pYear.ToString
            StatmentCombo.Items.Clear()
            StatmentCombo.BeginUpdate()
            Dim K1 As String

            For I = 1 To recENDI
                If Val(rec0(I).BANK0) = banknum And Val(rec0(I).bkrec0) > 0 Then
                    If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                        Try
                            ' A date is only processed when it differs from the previous one. If
                            ' CDate cannot read reconDate0, the empty Catch skips that record.
                            If CDate(rec0(I).reconDate0) <> Podd2 OrElse StatmentCombo.Items.Count = 0 Then
                                Podd2 = CDate(rec0(I).reconDate0)
                                ' A yyyyMMdd key sorts in date order, so 5 July 2023 becomes
                                ' "20230705". The FindString check stops duplicate dates.
                                Rub = Podd2.Year.ToString & Format(Podd2.Month, "00") & Format(Podd2.Day, "00")
                                Podb = StatmentCombo.FindString((Podd2.Year.ToString & Format(Podd2.Month, "00") & Format(Podd2.Day, "00")))
                                StatmentCombo.Sorted = True
                                If Podb = -1 Then
                                    StatmentCombo.Items.Add(Rub)
                                End If
                            End If
                        Catch
                        End Try
                    End If
                End If
            Next
            ' Sorting is turned off first so the rewritten text is not reordered by day.
            StatmentCombo.Sorted = False

            For Podd = 0 To StatmentCombo.Items.Count - 1
                StatmentCombo.SelectedValue = Podd
                K1 = StatmentCombo.Items(Podd).ToString
                ' "20230705" becomes "05/07/2023".
                StatmentCombo.Items(Podd) = ((Mid(K1, 7, 2) & "/") & Mid(K1, 5, 2) & "/") & Mid(K1, 1, 4)
            Next

            StatmentCombo.EndUpdate()
            ' Selects the latest date. With an empty list this sets the index to -1, meaning no
            ' selection.
            StatmentCombo.SelectedIndex = StatmentCombo.Items.Count - 1
            Rub = ""

        End If
    End Sub

    Private Sub multiOkBut_Click(sender As Object, e As EventArgs) Handles multiOkBut.Click
        ' An empty Rub tells the reader that no date was chosen.
        If StatmentCombo.Items.Count = 0 Then
            MsgBox("No Statement Date was Selected")
            Rub = ""
            Me.Hide()
        Else
            Rub = StatmentCombo.Items(StatmentCombo.SelectedIndex).ToString
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' OK only hides the form and leaves DialogResult as None, so it is set to Cancel here.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
