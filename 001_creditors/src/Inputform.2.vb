' When loaded, titles the form with the working directory and bizName, fills it with mainpanel,
' and sets printCk from CompSetup0.remitprint0.
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Creditors - " & bizName
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
        ' Val yields 0 for blank or non-numeric text, so only a setting that reads as 1 checks
        ' printCk.
        If Val(CompSetup0.remitprint0) = 1 Then
            printCk.Checked = True
        Else
            printCk.Checked = False
        End If
    End Sub
End Class
