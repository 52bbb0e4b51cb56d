' Fills the supplier account form from shared record variables each time the form is shown. Load
' only sets the title and docks the main panel. VisibleChanged resets the form and panel sizes and
' reads AllSetup.fil. It gives any blank code or spare caption a default and saves it back. It
' then either blanks the fields for a new supplier (CUSTNEW = 1) or copies custrec0, custbank0,
' notes0 and memo0 into the controls, so those records must be filled before the form is shown for
' an existing account.
Imports System.Math
Imports DigitalDocumentCreation.Common_lib
Imports System.Drawing.Printing
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The title joins the current directory with bizName.
    ''' </summary>
    Private Sub custinputform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = (CurDir() & "\ Creditors - " & bizName)
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
    End Sub


    Private Sub custinputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The event also fires when the form is hidden, and the refill is skipped then.
        If Me.Visible = False Then Exit Sub
        Me.Width = 852
        Me.Height = 662
        Notepanel.Left = 546
        Notepanel.Width = 274
        Notepanel.Height = 238


        loadone("AllSetup.fil", 0, 1, 6, SUln)


        ' A blank caption gets a default and is written back with the same arguments used to read
        ' it, so later openings find it set.
        If Trim(AllSetup0.OrdCodeName0) = "" Then
            AllSetup0.OrdCodeName0 = "Code"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        If Trim(AllSetup0.OrdSpareName0) = "" Then
            AllSetup0.OrdSpareName0 = "Spare"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        Codelabel.Text = (Trim(AllSetup0.OrdCodeName0) & " ")
        SpareLabel.Text = (Trim(AllSetup0.OrdSpareName0) & " ")

        optStd.Checked = True

        If CUSTNEW = 1 Then
            topLabel.Text = "Start New " + "Supplier" + " Account"
            ' New accounts get space-filled notes and memo buffers of 2000 and 256 characters.
            notes0.TextNotes0 = Space(2000)
            memo0.TextMemo0 = Space(256)

            memoBox.Text = " "
            notesbox.Text = " "

            namebox.Text = ""


            ABAck.Checked = False
            bsbnameBox.Text = ""
            bsbNoBox.Text = ""
            bankactbox.Text = ""
            taxexCk.Checked = False

            ' New accounts start active, so the deactivate check below comes out unchecked.
            custrec0.deActive0 = "0"
            CreditBox.Text = "0"
        Else
            topLabel.Text = "Change " + "Supplier" + " Account " & custrecnum
            namebox.Text = Trim(custrec0.name0)

            notesbox.Text = Trim(notes0.TextNotes0)

            memo0.TextMemo0 = Trim(memo0.TextMemo0) & " "

            If custbank0.useAba0 = "1" Then
                ABAck.Checked = True
            Else
                ABAck.Checked = False
            End If
            bsbnameBox.Text = Trim(custbank0.CustBankActName0)
            ' BsbAcct0 holds the BSB in its first 7 characters and the account number after them,
            ' so "123-456987654321" gives "123-456" and "987654321".
            bsbNoBox.Text = Trim(Mid(custbank0.BsbAcct0, 1, 7))
            ' Padding with 9 spaces keeps Substring(7) from throwing when the stored value is
            ' shorter than 7 characters, but trailing spaces stay in the box.
            bankactbox.Text = (Trim(custbank0.BsbAcct0) & Space(9)).Substring(7)


            If custrec0.employtag0 = "C" Then
                ' chtag is 1 only while optContr is being checked and is reset to 0 straight
                ' after.
                chtag = 1
                optContr.Checked = True
                chtag = 0
            End If

            ' A tag other than "C" or "E" leaves optStd checked from above.
            If custrec0.employtag0 = "E" Then
                optEmpy.Checked = True
            End If
            If custrec0.nogstTag0 = "1" Then
                taxexCk.Checked = True
            Else
                taxexCk.Checked = False
            End If
            CreditBox.Text = Val(custrec0.CredLimit0).ToString()

        End If
        ' Runs for new and existing accounts alike and colours the box magenta when deactivated.
        If custrec0.deActive0 = "1" Then
            DeactivateCK.Checked = True
        Else
            DeactivateCK.Checked = False
        End If
        If DeactivateCK.Checked = True Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If
        If Val(custrec0.add2Tag0) <> 0 Then
            mailOpt2.Checked = True
        Else
            mailOpt1.Checked = True
        End If
        If Val(custrec0.doc0) <> 0 Then
            docCk.Checked = True
            Docbut.BackColor = Color.DeepSkyBlue
        Else
            docCk.Checked = False
            Docbut.BackColor = Color.Transparent
        End If
        Firstbox.Text = Trim(custrec0.first0)
        LinkBox.Text = Trim(custrec0.LINK0)
        ' Pay-to-account is checked only when the link is a number of 1 or more and ActToPay0 is
        ' 1.
        If Val(LinkBox.Text) < 1 Then
            payActCk.Checked = False
        Else
            If Val(custrec0.ActToPay0) = 1 Then
                payActCk.Checked = True
            Else
                payActCk.Checked = False
            End If
        End If
        contactNumbox.Text = Trim(custrec0.contactNum0)
        Contactbox.Text = Trim(custrec0.contact0)
        Addressbox1.Text = Trim(custrec0.add0)
        citybox1.Text = Trim(custrec0.city0)
        Pcodebox1.Text = Trim(custrec0.post0)
        AddressBox2.Text = Trim(custrec0.Dadd0)
        cityBox2.Text = Trim(custrec0.Dcity0)
        PcodeBox2.Text = Trim(custrec0.Dpost0)

        phbox.Text = Trim(custrec0.ph0)
        Faxbox.Text = Trim(custrec0.fax0)
        mobBox.Text = Trim(custrec0.MOB0)
        EmailBox.Text = Trim(custrec0.email0)

        If InStr(EmailBox.Text, "@") > 0 Then
            Emailbut.BackColor = Color.LawnGreen
        Else
            Emailbut.BackColor = Color.Transparent
        End If

        taxbox.Text = Trim(custrec0.taxnum0)
        Termsbox.Text = Trim(custrec0.term0)
        MDBox.Text = Trim(custrec0.md0)

        acctbox.Text = Trim(custrec0.credact0)
        CodeBox.Text = Trim(custrec0.code0)

        ' The rate is always shown as "C", whatever the record holds.
        RateBox.Text = "C"

        SpareBox.Text = Trim(custrec0.spare10)
        PointBALBox.Text = Format(Val(custrec0.pointBAL0), "0.00")
        ServDaysBox.Text = Trim(custrec0.serday0)
        LastDatebox.Text = Trim(custrec0.lastdate0)
        LastINVbox.Text = Trim(custrec0.lastinv0)

        ' The first memo character is a flag: "*" ticks MemoCk, and characters 2 to 256 are the
        ' memo text.
        If Mid(memo0.TextMemo0, 1, 1) = "*" Then
            MemoCk.Checked = True
        Else
            MemoCk.Checked = False
        End If

        memoBox.Text = Trim(Mid(memo0.TextMemo0, 2, 255))
    End Sub

End Class
