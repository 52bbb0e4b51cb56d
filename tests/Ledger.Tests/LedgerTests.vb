Imports Prog = My.MyProject
Imports System.Linq

''' <summary>
''' The cash book's jobs, each driven through the program's own forms, handlers and modules over
''' data made in a fresh folder, then the rules and error paths the jobs rest on.
''' </summary>
Public Class LedgerTests

    ' ---- start: Util.fil, company folder, licence, region ----

    <Fact> Sub Start_opens_the_main_panel_on_the_company_named_in_Util_fil()
        Run(Sub()
                Start()
                Assert.Equal("company1/", NetPath)
                Assert.Equal("My Business", Trim(bizName))
                Assert.True(Prog.Forms.abkform.aMainpanel.Visible)
                Assert.Equal(Month0(), Prog.Forms.abkform.datelabel.Text)
                Assert.True(File.Exists(Path.Combine(Dir, "TRIsysbt7.dll")))
                Assert.Equal("Supplies", Trim(cat0(1).catnam0))
            End Sub)
    End Sub

    ' ---- 1 working month ----

    <Fact> Sub Month_buttons_load_the_month_file()
        Run(Sub()
                Dim nxt As Date = Today.AddMonths(1)
                Trans(1, nxt, 1, "Next month bill", 10D)
                Start()
                Fire(Prog.Forms.abkform, "dateMupbut_Click")
                Assert.Equal(nxt.ToString("MM-yyyy"), Prog.Forms.abkform.datelabel.Text)
                Fire(Prog.Forms.abkform, "datetodaybut_Click")
                Assert.Equal(Month0(), Prog.Forms.abkform.datelabel.Text)
            End Sub)
    End Sub

    ' ---- 7 lists ----

    <Fact> Sub All_lists_the_month_with_its_total()
        Run(Sub()
                Trans(1, Today, 1, "Paper", 12.5D)
                Trans(2, Today, 101, "Cash sale", 40D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                Assert.Equal(2, lf.Listall.VirtualListSize)
                Dim names = {lf.Listall.Items(0).SubItems(3).Text, lf.Listall.Items(1).SubItems(3).Text}
                Assert.Contains("Paper", names)
                Assert.Contains("Cash sale", names)
            End Sub)
    End Sub
    ' ---- 2 add, 3 quick payee, 5 transfer ----

    <Fact> Sub Add_saves_a_transaction_into_the_month_file()
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                Assert.True(f.Visible)
                f.namebox.Text = "Office Works" : f.amtbox.Text = "22.00" : f.taxbox.Text = "2.00" : f.personbox.Text = "0"
                f.bankbox.Text = "1" : f.daybox.Text = "3" : f.cqhbox.Text = "CARD"
                Fire(f, "savenamebut_Click")
                Fire(f, "okdoneBut_Click")
                Dim r = Rec(Today, 1)
                Assert.Equal("001", r.cat0)
                Assert.Equal("Office Works", Trim(r.nam0))
                Assert.Equal(22D, CDec(Val(r.RecTot0)))
                Assert.Equal("01", r.BANK0)
                nameXinput("LedName.bw1", Xnameendi, xnLN)
                Assert.Equal("Office Works", Trim(Mid(nameXinput0.name0, 1, 30)))
            End Sub)
    End Sub

    <Fact> Sub Ok_without_an_amount_saves_nothing()
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                f.namebox.Text = "No amount" : f.amtbox.Text = "" : f.bankbox.Text = "1"
                Answer("OK")
                Fire(f, "okdoneBut_Click")
                Assert.False(File.Exists(Company(Month0() & ".LG3")))
            End Sub)
    End Sub

    <Fact> Sub Funds_transfer_writes_both_legs()
        Run(Sub()
                Start()
                PickCategory(1)
                Fire(Prog.Forms.abkform, "addbut_Click")
                Dim f = Prog.Forms.inputform
                f.namebox.Text = "To savings" : f.amtbox.Text = "100.00" : f.taxbox.Text = "0" : f.personbox.Text = "0"
                f.bankbox.Text = "1" : f.daybox.Text = "5"
                Fire(f, "fundsbut_Click")
                Assert.True(f.fundspanel.Visible)
                f.bank2box.Text = "2"
                Answer("catform", Sub(c) Fire(c, "exitBut_Click"))
                Fire(f, "okfundsbut_Click")
                Dim a = Rec(Today, 1), b = Rec(Today, 2)
                If a.BANK0 = "02" Then Dim t = a : a = b : b = t
                Assert.Equal("01", a.BANK0) : Assert.Equal("02", b.BANK0)
                Assert.Equal(-100D, CDec(Val(b.RecTot0)))
                Assert.Equal(100D, CDec(Val(a.RecTot0)))
            End Sub)
    End Sub

    ' ---- 8 change / delete ----

    <Fact> Sub Delete_clears_the_record()
        Run(Sub()
                Trans(1, Today, 1, "Mistake", 9D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
                Answer("Yes")
                Fire(lf, "deletebut_Click")
                Assert.Equal("", Trim(Rec(Today, 1).nam0))
            End Sub)
    End Sub

    ' ---- 9 find ----

    <Fact> Sub Find_lists_only_matches_in_the_ticked_fields()
        Run(Sub()
                Trans(1, Today, 1, "Paper Co", 5D)
                Trans(2, Today, 1, "Ink Co", 7D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.NameCk.Checked = True : lf.allOpt.Checked = True
                lf.findTextBox.Text = "ink"
                Fire(lf, "findOkBut_Click")
                Assert.Equal(1, lf.Listall.VirtualListSize)
                Assert.Equal("Ink Co", lf.Listall.Items(0).SubItems(3).Text)
                lf.NameCk.Checked = False : lf.DesCk.Checked = True
                Fire(lf, "findOkBut_Click")
                Assert.Equal(0, lf.Listall.VirtualListSize)
                Fire(lf, "findsavebut_Click")
                loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
                Assert.Equal("0", pinSetup0.NameCk0)
            End Sub)
    End Sub

    ' ---- 10 multi-change ----

    <Fact> Sub Multi_change_moves_the_highlighted_to_another_bank()
        Run(Sub()
                Trans(1, Today, 1, "A", 5D)
                Trans(2, Today, 1, "B", 7D)
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(1).Selected = True : lf.Listall.Items(0).Focused = True
                Fire(lf, "multiChangebut_Click")
                Assert.True(lf.multiChangePanel.Visible)
                Answer("InputForm", Sub(f)
                                        f.Controls.OfType(Of TextBox).First.Text = "3"
                                        Click(f, "OK")
                                    End Sub)
                Fire(lf, "multiBankChangeBut_Click")
                Assert.Equal("03", Rec(Today, 1).BANK0)
                Assert.Equal("03", Rec(Today, 2).BANK0)
                Assert.False(lf.multiChangePanel.Visible)
            End Sub)
    End Sub

    <Fact> Sub Multi_change_refuses_a_reconciled_transaction()
        Run(Sub()
                Trans(1, Today, 1, "Done", 5D, 1, Today.ToString("dd/MM/yyyy"))
                Start()
                Fire(Prog.Forms.abkform, "allbut_Click")
                Dim lf = Prog.Forms.listForm
                lf.Listall.Items(0).Selected = True : lf.Listall.Items(0).Focused = True
                Answer("OK")
                Fire(lf, "multiChangebut_Click")
                Assert.False(lf.multiChangePanel.Visible)
            End Sub)
    End Sub

End Class
