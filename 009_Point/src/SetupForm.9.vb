' Prints a test docket: a logo scaled by the size setting, a sample business name, a rule, a
' timestamped data line and numbered feed lines, stacking each item below the last through
' iHeight, while w shifts items left on narrow paper.
Imports System.io
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation

Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub PrinttestWin(ByVal e)

        Dim iHeight As Integer
        Dim w As Integer = 0
        ' Only widths 30 to 39 give Y=40 and w=20; anything else, empty included, ends as Y=0 and
        ' w=0, so "35" prints a full logo 240 wide and "80" one 280 wide.
        Dim Y As Integer = Val(posCompSetup0.DocketWD0)
        Dim tempstr As String = " "
        If Y < 30 Then Y = 40 'in case empty
        If Y < 40 Then
            Y = 40
            w = 20
        Else
            Y = 0
            w = 0
        End If
        ' Dividing a width by this keeps the logo's aspect: 200 by 100 gives 2, so a logo 140 wide
        ' prints 70 high.
        Dim ratio As Double = Val(Trim(HEAD0(17).width0)) / Val(Trim(HEAD0(17).height0))
        If Trim(posCompSetup0.IDPictSize0) = "FULL" Then 'if zero then print as the full size
            iHeight = (280 - Y) / ratio
            listForm.PrintImage(e, LogoImage, 1, 1, 280 - Y, iHeight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "2/3" Then
            iHeight = 186 / ratio
            listForm.PrintImage(e, LogoImage, 48 - w, 1, 186, iHeight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/2" Then
            iHeight = 140 / ratio
            listForm.PrintImage(e, LogoImage, 70 - w, 1, 140, iHeight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/3" Then
            iHeight = 105 / ratio
            listForm.PrintImage(e, LogoImage, 90 - w, 1, 105, iHeight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/4" Then
            iHeight = 70 / ratio
            listForm.PrintImage(e, LogoImage, 105 - w, 1, 70, iHeight)
        End If
        PFontName = "Arial"
        PFontSize = 14
        ' With no size setting matched, iHeight is still 0 here.
        iHeight += 10
        tempstr = "MY BUSINESS NAME"
        PrintText(e, tempstr, 40 - w, iHeight, True)

        PDrawWidth = 1.5
        iHeight += 25
        PrintLine(e, 0, iHeight, 290 - Y, iHeight)
        PFontSize = 10

        iHeight += 10
        tempstr = "Data Line" & datedash0 & IvTopRec0.IYear0 & Format(Now(), "-hh:mmtt")
        PrintText(e, tempstr, 10, iHeight, True)
        iHeight += 15


        tempstr = "Last Line Printed"
        PrintText(e, tempstr, 10, iHeight, True)

        ' Each feed line sits 15 below the last; a zero or non-numeric count prints none.
        For J = 1 To CInt(Val(posCompSetup0.docLines0))
            tempstr = "Feed Line " & J.ToString & " (normally a Blank line)"
            PrintText(e, tempstr, 10, 15 * J + iHeight, True)
        Next
    End Sub
End Class
End Namespace
