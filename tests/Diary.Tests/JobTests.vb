Imports System.Drawing.Printing
Imports Diary.My

''' <summary>The Diary's jobs, each from the program's start (mainWindow_Load) on the data of Data.Make.</summary>
Public Class JobTests
    Public Sub New()
        UI.Run(AddressOf Data.Make)
    End Sub

    <Fact>
    Public Sub ViewListsTheDayBySlotsAndTheWeekMonthYearByRecord()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Assert.Equal("01 - Anna", Trim(w.salesCombo.Text))
                   Assert.Equal(96, listEndi)          ' 15-minute slots
                   Assert.Equal("Smith", Trim(listArray0(Row("09:00") + 1).name0))
                   Assert.Equal(listEndi, w.diarylist.VirtualListSize)
                   Assert.Equal("09:30", Trim(w.diarylist.Items(Row("09:00")).SubItems(1).Text))
                   Assert.DoesNotContain("&", w.WeekOpt.Text)
                   w.YearOpt.PerformClick()
                   If Today.Month = Today.AddDays(40).Month Or Today.Year = Today.AddDays(40).Year Then Assert.True(listEndi >= 3)
                   w.MonthOpt.PerformClick()
                   Assert.Equal(3 + If(Today.AddDays(40).Month = Today.Month, 1, 0), listEndi)
                   Assert.Equal("Smith", Trim(listArray0(1).name0))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintGivesTheListAndOneAppointmentAndTheToDoPages()
        UI.Run(Sub()
                   Dim w As mainWindow = Data.Start()
                   Dim pages As New List(Of Integer)
                   For Each doc As Integer In {4, 5, 6, 7}
                       Dim pc As New PreviewPrintController
                       MyProject.Forms.custForm.DiaryPrintDoc.PrintController = pc
                       If doc = 6 Then MyProject.Forms.todoForm.Show() : Application.DoEvents()
                       dyListIndex = Row("09:00") + 1 : arrayrecnum = 2 : CNT = 0 : PhModule.doctype = doc
                       UI.AnswerPrint()
                       MyProject.Forms.custForm.printtype()
                       pages.Add(pc.GetPreviewPageInfo().Length)
                   Next
                   Assert.Equal({2, 1, 1, 1}, pages.ToArray())
               End Sub)
    End Sub
End Class
