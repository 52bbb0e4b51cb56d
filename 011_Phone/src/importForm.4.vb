' Fills the import form's controls from the saved settings held in importsetup0, trimming each
' stored text value before showing it. Most settings go straight into text boxes. Numeric or
' letter flags become check box and option button states. Two default boxes are forced into a
' small set of allowed letters, so the form always opens with a usable value there.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Partial Public Class Importform
    Inherits System.Windows.Forms.Form

    Private Sub loadsettings()
        FieldsBox.Text = Trim(importsetup0.fields0)
        ' Val gives 0 for blank or non-numeric text, so only a value reading as 99 ticks CrCk.
        If Val(FieldsBox.Text) = 99 Then
            CrCk.Checked = True
        Else
            CrCk.Checked = False
        End If
        FromFileBox.Text = Trim(importsetup0.csvFile0)
        ' A comma0 of 1 picks comma and 0 picks tab; any other value sets neither option to true.
        commaOpt.Checked = Val(importsetup0.comma0) = 1
        TabOpt.Checked = Val(importsetup0.comma0) = 0
        ' Only the exact string "1" selects customer; anything else, blank included, falls to
        ' supplier.
        If importsetup0.CustomerCk0 = "1" Then
            AddcustomerOpt.Checked = True
        Else
            AddSupplierOpt.Checked = True
        End If
        nameRecBox.Text = Trim(importsetup0.nameRec0)
        firstRecBox.Text = Trim(importsetup0.firstRec0)
        contactRecBox.Text = Trim(importsetup0.contactRec0)
        Add1RecBox.Text = Trim(importsetup0.Add1Rec0)
        City1RecBox.Text = Trim(importsetup0.City1Rec0)
        City1RecBox2.Text = Trim(importsetup0.city1Rec20)
        post1RecBox.Text = Trim(importsetup0.Post1Rec0)

        If Val(importsetup0.post1Ck0) = 1 Then
            Post1Ck.Checked = True
        Else
            Post1Ck.Checked = False
        End If
        ' Only "0" selects Add1Opt; every other value, blank included, selects Add2Opt.
        If importsetup0.ADDTAG0 = "0" Then
            Add1Opt.Checked = True
        Else
            Add2Opt.Checked = True
        End If

        Add2RecBox.Text = Trim(importsetup0.Add2Rec0)
        City2RecBox.Text = Trim(importsetup0.City2Rec0)
        City2RecBox2.Text = Trim(importsetup0.city2Rec20)
        Post2RecBox.Text = Trim(importsetup0.Post2Rec0)

        If Val(importsetup0.post2Ck0) = 1 Then
            Post2Ck.Checked = True
        Else
            Post2Ck.Checked = False
        End If
        PhRecBox.Text = Trim(importsetup0.PhRec0)
        FaxRecBox.Text = Trim(importsetup0.FaxRec0)
        MobRecBox.Text = Trim(importsetup0.MobRec0)
        EmailRecBox.Text = Trim(importsetup0.EmailRec0)
        AbnRecbox.Text = Trim(importsetup0.AbnRec0)
        LastInvRecBox.Text = Trim(importsetup0.LastInvRec0)
        LinkActRecBox.Text = Trim(importsetup0.LinkActRec0)

        KeepPointsRecBox.Text = Trim(importsetup0.KeepPointsRec0)
        KeepPointsDfBox.Text = Trim(importsetup0.KeepPointsDf0)
        TermRecBox.Text = Trim(importsetup0.TermsRec0)
        TermDfBox.Text = Trim(importsetup0.TermsDf0)
        AgeRecBox.Text = Trim(importsetup0.AgeRec0)
        AgeDfBox.Text = Trim(importsetup0.AgeDf0)
        ' Anything other than D or M, including blank, is reset to D.
        If Trim(AgeDfBox.Text) <> "D" And Trim(AgeDfBox.Text) <> "M" Then AgeDfBox.Text = "D"

        DiscountRecBox.Text = Trim(importsetup0.RateRec0)
        DiscountDfBox.Text = Trim(importsetup0.RateDf0)
        ' InStr returns 0 when the text is not found and 1 for an empty string or a leading space.
        ' Both cases reset the box to R. A value such as "W" returns 2 and is kept, as is a
        ' substring like "WB".
        If InStr(" WBTR", Trim(DiscountDfBox.Text)) < 2 Then DiscountDfBox.Text = "R"
        ServiceRecBox.Text = Trim(importsetup0.ServiceRec0)
        ServiceDfBox.Text = Trim(importsetup0.ServiceDf0)
        codeRecBox.Text = Trim(importsetup0.CodeRec0)
        codeDfBox.Text = Trim(importsetup0.CodeDf0)
        SpareRecBox.Text = Trim(importsetup0.SpareRec0)
        SpareDfBox.Text = Trim(importsetup0.SpareDf0)
        NoteRecBox1.Text = Trim(importsetup0.NoteRec10)
        NoteRecBox2.Text = Trim(importsetup0.NoteRec20)
        NoteRecBox3.Text = Trim(importsetup0.NoteRec30)
        NoteRecBox4.Text = Trim(importsetup0.NoteRec40)
        memoRecBox.Text = Trim(importsetup0.memoRec0)
        memoDfBox.Text = Trim(importsetup0.memoDf0)
    End Sub

End Class
