' Handlers for the form's navigation and scroll buttons. Holding an arrow or page button passes a
' key name, archall and Timer1 to keyRepeat; releasing or leaving any of them resets keyrept to 0
' and returns focus to archall. Home and end buttons send a single key to archall, and hovering a
' control shows its Tag in helpbox.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms.ListView
Namespace Point
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

	Private Sub MonthUpBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MonthUpBut.MouseDown
		' Sets scrollbut to 6 before enabling Timerscroll, so the code is in place before the
		' first tick.
		scrollbut = 6
		Timerscroll.Enabled = True
	End Sub

	Private Sub AllBut_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles AllBut.MouseUp


		' Reruns the form's visibility-change routine directly, passing Nothing for both sender
		' and arguments.
		Call archForm_VisibleChanged(Nothing, Nothing)

	End Sub

    Private Sub TillDnBut_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllBut.MouseEnter, DayDnBut.MouseEnter, DayUpBut.MouseEnter, dayLabel.MouseEnter, TillDnBut.MouseEnter, TillUpBut.MouseEnter, monthDnBut.MouseEnter, MonthUpBut.MouseEnter, monthLabel.MouseEnter, TillBox.MouseEnter

        ' Reading tag from a plain Object is late-bound, which compiles only because Option Strict
        ' is Off.
        helpbox.Text = eventSender.tag


    End Sub


    Private Sub openSBarBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles openSBarBut.Click, openBut.Click

        ' Keeps panel and open button in opposite states, so only one of them is visible after
        ' each click.
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False

        End If


    End Sub

	Private Sub PTopBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PTopBut.Click
		
		' Focus must move to archall first, because SendKeys delivers keys to whichever control
		' has focus; True waits until the key is processed.
		archall.Focus()
		My.Computer.Keyboard.SendKeys("{HOME}",True)

    End Sub

    Private Sub PBotBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBotBut.Click
		
		archall.Focus()
		My.Computer.Keyboard.SendKeys("{END}",True)

    End Sub

    Private Sub upBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown

        Call keyRepeat("{UP}", archall, Timer1)

    End Sub

    Private Sub DnBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown

        Call keyRepeat("{DOWN}", archall, Timer1)

    End Sub

    Private Sub PUpBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PUpBut.MouseDown

        Call keyRepeat("{PGUP}", archall, Timer1)

    End Sub

    Private Sub PDnBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PDnBut.MouseDown

        Call keyRepeat("{PGDN}", archall, Timer1)

    End Sub

    Private Sub upBut_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PUpBut.MouseUp, PDnBut.MouseUp, DnBut.MouseUp, upBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp

        ' Resetting on both release and mouse leave means dragging off a held button also resets
        ' keyrept.
        keyrept = 0
        archall.Focus()

    End Sub

    Private Sub upBut_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PUpBut.MouseLeave, PDnBut.MouseLeave, DnBut.MouseLeave, upBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave

        keyrept = 0
        archall.Focus()

    End Sub

    Private Sub LeftBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown

        Call keyRepeat("{LEFT}", archall, Timer1)

    End Sub

    Private Sub RighBut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown

        Call keyRepeat("{RIGHT}", archall, Timer1)

    End Sub

End Class
End Namespace
