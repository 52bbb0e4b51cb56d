' Prints a till drawer cash count docket to a printer-like object, listing each note and coin
' count and amount from the form's text boxes and labels, followed by the float, cash total and
' difference rows. Printer control sequences depend on posCompSetup0.IDocketBrand0: "0" and "2"
' share most sequences, while "1" uses its own. Each style set before a block is reset after it.
' Every row is padded and clipped to the docket width so the columns line up. A runtime error
' stops printing and shows a message naming the configured docket port.
Imports System.IO.Ports
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports RareFind.DigitalDocumentCreation

Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is late-bound, so any object exposing Write and WriteLine that take strings works. Counts
    ''' and totals are printed exactly as the form shows them, so they must be filled in before this
    ''' is called.
    ''' </summary>
    Public Sub escTillCashPrint(ByVal e As Object)
        ' Any failure, including a member e does not support, jumps to L0, and whatever was
        ' already written stays sent.
        On Error GoTo L0
        Dim m As Integer = CInt(Val(posCompSetup0.DocketWD0))
        Dim n As String = " "
        ' A width below 30 becomes 40, and so does an empty or non-numeric DocketWD0, which Val
        ' reads as 0. For example, "20" gives 40 and "32" gives 32.
        If m < 30 Then
            m = 40
        End If
        ' This opening sequence goes to every brand before any brand-specific styling.
        e.Write(Chr(27) & "@")
        ' Brand values other than "0", "1" and "2" get no styling, but the text still prints.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(24))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "h1")
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E")
        End If
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "a" & Chr(1))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & Chr(29) & "a" & Chr(1))
        End If
        ' Mid takes up to 10 characters starting at the 9th of dayFileNameDate, and a shorter
        ' string gives fewer characters, or none, without an error.
        Dim dayAndCompany As String = Mid(dayFileNameDate, 9, 10) & " Co." & Trim(Utilfile0.CompanyNum0)
        e.WriteLine("Till " & computer & " Drawer Cash " & dayAndCompany)
        ' The heading style is switched back for each brand before the header text and date lines.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "h" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If
        e.WriteLine(Trim(HEAD0(1).textdata0))
        e.WriteLine(Format(Now, "Long Date"))
        ' The style set here frames the column header and is reset before the denomination rows.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E")
        End If
        e.WriteLine("_".PadRight(m, "_"c))
        ' Appending Space(m) and then taking Mid(...,1,m) pads or clips to exactly m characters,
        ' and every row below uses the same pattern.
        e.WriteLine(Mid("Type           Qty.       Amount" & Space(m), 1, m))
        e.WriteLine("_".PadRight(m, "_"c))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If
        ' Each row is an 11-character label, a 10-character count and an 11-character amount, 32
        ' characters in all. At m=40 it gets 8 trailing spaces, and at m=30 the last two
        ' characters of the amount are cut off.
        e.WriteLine(Mid("100 Dollar".PadRight(11) & TextBox11.Text.PadLeft(10) & totLabel11.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("50 Dollar".PadRight(11) & TextBox10.Text.PadLeft(10) & totLabel10.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("20 Dollar".PadRight(11) & TextBox9.Text.PadLeft(10) & totLabel9.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("10 Dollar".PadRight(11) & TextBox8.Text.PadLeft(10) & totLabel8.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("5 Dollar".PadRight(11) & TextBox7.Text.PadLeft(10) & totLabel7.Text.PadLeft(11) & Space(m), 1, m))
        ' The caption is right-aligned in 21 characters, so the subtotal ends at column 32, under
        ' the amount column of the rows above.
        e.WriteLine(Mid("   = Notes only total".PadLeft(21) & NotesLabel.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("2 Dollar".PadRight(11) & TextBox6.Text.PadLeft(10) & totLabel6.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("1 Dollar".PadRight(11) & TextBox5.Text.PadLeft(10) & totLabel5.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("50 cents".PadRight(11) & TextBox4.Text.PadLeft(10) & totLabel4.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("20 cents".PadRight(11) & TextBox3.Text.PadLeft(10) & totLabel3.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("10 cents".PadRight(11) & TextBox2.Text.PadLeft(10) & totLabel2.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("5 cents".PadRight(11) & TextBox1.Text.PadLeft(10) & totLabel1.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("   = Coins only total".PadLeft(21) & coinLabel.Text.PadLeft(11) & Space(m), 1, m))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E")
        End If
        e.WriteLine("_".PadRight(m, "_"c))
        ' The reconciliation rows print TextBox12 to TextBox16 as displayed, and nothing is
        ' recalculated here.
        e.WriteLine(Mid("= Drawer Cash".PadRight(21) & TextBox12.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("- Start Float".PadRight(21) & TextBox13.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine("_".PadRight(m, "_"c))
        e.WriteLine(Mid("= Cash Total".PadRight(21) & TextBox14.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine(Mid("- Days Cash Total".PadRight(21) & TextBox15.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine("_".PadRight(m, "_"c))
        e.WriteLine(Mid("= Difference".PadRight(21) & TextBox16.Text.PadLeft(11) & Space(m), 1, m))
        e.WriteLine("_".PadRight(m, "_"c))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If
        ' The alignment value 1 set at the start is changed to 0 before the feed lines.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "a" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & Chr(29) & "a" & Chr(0))
        End If
        ' docLines0 sets how many blank lines feed the docket out, and a value of 0, a negative
        ' value or non-numeric text gives none.
        Dim p As Integer = CInt(Val(posCompSetup0.docLines0))
        For H = 1 To p
            e.WriteLine(" ")
        Next
        ' A cut is sent only when IDCuter0 is "1", with one sequence per brand, so brands other
        ' than "0", "1" and "2" get no cut.
        If posCompSetup0.IDCuter0 = "1" Then
            If posCompSetup0.IDocketBrand0 = "0" Then
                e.WriteLine(Chr(29) & "VB")
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.WriteLine(Chr(27) & "d1")
            End If
            If posCompSetup0.IDocketBrand0 = "2" Then
                e.WriteLine(Chr(27) & "V" & Chr(1))
            End If
        End If
        Exit Sub
L0:
        ' The message shows IDocketPort0 so the user can check which port was configured.
        MsgBox("Error in printing to Docket Printer. codename (EscDaytakePrint) " & posCompSetup0.IDocketPort0, MsgBoxStyle.OkOnly, "Printing Error")
    End Sub
End Class
End Namespace
