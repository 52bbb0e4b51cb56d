''' <summary>
''' Phone dialling setup: the modem's port (COM1..COM9) and baud rate, kept in this computer's
''' pinSetup&lt;computer&gt;.fil (pinSetup0.PhComPort0, PhBaudRate0) and read by DialComPort.
''' </summary>
Public Class setup
    Inherits System.Windows.Forms.Form
    Friend WithEvents portCombo As New ComboBox
    Friend WithEvents baudCombo As New ComboBox
    Friend WithEvents OkBut As New Button
    Friend WithEvents exitbut As New Button

    ''' <summary>
    ''' Builds every control in code; with AcceptButton and CancelButton set at the end, Enter runs
    ''' OkBut_Click and Esc runs exitbut_Click.
    ''' </summary>
    Public Sub New()
        Name = "setup" : Text = "Phone Dialing Setup"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(280, 130)
        MaximizeBox = False : MinimizeBox = False
        Controls.Add(New Label With {.Text = "Modem Com Port", .Location = New Drawing.Point(15, 18), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Baud Rate", .Location = New Drawing.Point(15, 53), .AutoSize = True})
        portCombo.SetBounds(140, 15, 120, 21)
        baudCombo.SetBounds(140, 50, 120, 21)
        ' The combo keeps its default editable style, so a port outside COM1..COM9 can still be
        ' typed in.
        For n As Integer = 1 To 9
            portCombo.Items.Add("COM" & n.ToString)
        Next
        baudCombo.Items.AddRange(New Object() {"1200", "2400", "9600", "19200", "38400", "57600", "115200"})
        OkBut.Text = "&OK" : OkBut.SetBounds(60, 90, 90, 28)
        exitbut.Text = "E&xit" : exitbut.SetBounds(170, 90, 90, 28)
        Controls.AddRange(New Control() {portCombo, baudCombo, OkBut, exitbut})
        AcceptButton = OkBut : CancelButton = exitbut
    End Sub

    ''' <summary>
    ''' Runs each time the dialog is shown, so it always opens with the saved values; the hide event
    ''' exits early.
    ''' </summary>
    Private Sub setup_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' Trim strips any surrounding spaces from the stored values before display.
        portCombo.Text = Trim(pinSetup0.PhComPort0)
        baudCombo.Text = Trim(pinSetup0.PhBaudRate0)
    End Sub

    Private Sub OkBut_Click(sender As Object, e As EventArgs) Handles OkBut.Click
        ' Reloaded first so the other settings of the record are written back as they were.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' UCase makes a typed "com3" store as "COM3", matching the list items.
        pinSetup0.PhComPort0 = UCase(Trim(portCombo.Text))
        pinSetup0.PhBaudRate0 = Trim(baudCombo.Text)
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' When shown with ShowDialog, setting DialogResult closes the dialog and returns OK.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        ' Closes without saving, so the file keeps its previous port and baud rate.
        DialogResult = DialogResult.Cancel
    End Sub
End Class
