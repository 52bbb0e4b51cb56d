' Sizes and places the form on load, then reads the setup record and shows its flags in the
' reconciliation checkbox and import-days options.
Namespace Ledger
Partial Public Class bankinform
    Inherits System.Windows.Forms.Form

   Private Sub bankinform_Load(sender As Object, e As EventArgs) Handles MyBase.Load


      ' Any width above 1185 becomes 1184.
      If wt > 1185 Then wt = 1184

      ' Centres the form on a point 366 pixels right of abkform's left edge.
      Left = abkform.Left + 366 - CInt(wt / 2)
      Width = wt
      Text = CurDir() & "\ Ledger - " & bizName
      Hgt = Screen.PrimaryScreen.WorkingArea.Size.Height
      topp = (Hgt - Ht) / 2
      ' On working areas under 780 pixels high, the top is pinned at 5.
      If Hgt < 780 Then topp = 5
      If pinSetup0.MaxList0 = "1" Then
         WindowState = FormWindowState.Maximized
      Else
         If pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 20
         Else
            Me.Top = topp
            Me.Height = Ht
         End If
      End If


      Dim FLrw As String = "AllSetup.fil"
      Dim LastP As Integer = 0
      Dim LastR As Integer = 1
      loadone(FLrw, LastP, LastR, 6, SUln)
      setonly = 1
      If AllSetup0.recchk0 = "1" Then
         RecCheck.Checked = True
      Else
         RecCheck.Checked = False
         ' Any value other than "1" becomes "0".
         AllSetup0.recchk0 = "0"
      End If
      ' A value other than 7, 14, 30 or 60 checks none of these options.
      If AllSetup0.BKimpDays0 = "7" Then DaysOpt1.Checked = True
      If AllSetup0.BKimpDays0 = "14" Then DaysOpt2.Checked = True
      If AllSetup0.BKimpDays0 = "30" Then DaysOpt3.Checked = True
      If AllSetup0.BKimpDays0 = "60" Then DaysOpt4.Checked = True
      setonly = 0

   End Sub
End Class
End Namespace
