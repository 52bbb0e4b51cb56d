' Sizes and places the creditor list window when it loads, using string flags from
' creditorModule.pinSetup0 and the primary screen's working area. It sets the title from the
' current directory and business name, and shows either the scroll button panel or the button that
' opens it.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents crdate As System.Windows.Forms.ColumnHeader
    Friend WithEvents RefreshBut As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents findPanel As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents SubFindBut As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents findTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents findOkBut As System.Windows.Forms.Button
    Friend WithEvents FindExitBut As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button

    Dim sort As Integer
    Dim Hgt As Integer
    Dim topp As Integer

    Private Sub listForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = CurDir() & "\ Creditors - " & creditorModule.bizName

        sort = 1

        Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
        ' Centres the form vertically: with Hgt 1000 and Ht 600, topp is (1000 - 600) / 2 = 200.
        ' Working areas under 780 pixels tall pin the top at 5.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' The flags are compared as the string "1". Maximizing takes precedence, so Maxheight0 is
        ' checked only when MaxList0 is not "1".
        If creditorModule.pinSetup0.MaxList0 = "1" Then
            WindowState = FormWindowState.Maximized

        Else
            If creditorModule.pinSetup0.Maxheight0 = "1" Then
                Top = 5  'specially for 1650s res
                ' Stretches the form to nearly the full working height: with Hgt 1000 and Top 5,
                ' Height is 980.
                Height = Hgt - 20
                Width = wt

            Else
                Top = topp
                Height = Ht
                Width = wt

            End If

        End If

        'scroll or ..tool bar?
        If creditorModule.pinSetup0.scrollbut0 = "1" Then
            ' When scrollbut0 is not "1", both controls keep their designer visibility.
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

    End Sub

End Class
