' Prepares the ledger input form on load by setting its title and layout, choosing bank list grid
' lines from a flag, and hiding the funds panel.
Namespace WindowsApplication1
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The title starts with the current working directory, not the application folder.
        Me.Text = CurDir() + "\ Ledger - " + bizName
        mainpanel.Dock = DockStyle.Fill


        'check the appearance of the list boxes
        If Utilfile0.windowsXP0 = "1" Then
            ' Grid lines are hidden only when the flag is exactly "1"; any other value shows them.
            banklist.GridLines = False
        Else
            banklist.GridLines = True
        End If

        mainpanel.Enabled = True
        ' The funds panel starts hidden at a fixed position.
        fundspanel.Visible = False
        fundspanel.Top = 125
        fundspanel.Left = 160

    End Sub

End Class
End Namespace
