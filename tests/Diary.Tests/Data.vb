Imports Diary.My

''' <summary>
''' A working folder of the Diary's own data, made with its own structures and rwmod: Util.fil
''' naming company1, users Anna and Bob, customers in Anamedata/Snamedata and user 1's diary.
''' </summary>
Friend Module Data
    Friend dir As String
    Friend ReadOnly Today As Date = Date.Today

    Sub Make()
        ' The forms are copied to a list first, because disposing a form removes it from OpenForms
        ' while that collection is being enumerated.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        ' Clearing the My.Forms default instances makes the next access build fresh forms. Without
        ' this, a test would inherit the disposed forms or the state left by an earlier test.
        MyProject.Forms.mainWindow = Nothing : MyProject.Forms.addForm = Nothing : MyProject.Forms.todoForm = Nothing
        MyProject.Forms.custForm = Nothing : MyProject.Forms.custInputForm = Nothing : MyProject.Forms.setupform = Nothing
        MyProject.Forms.setup = Nothing
        dir = RunningProgram.NewWorkFolder()
        ChDir(dir)
        ' NetPath is set to the company folder that the files written below are placed in.
        NetPath = "company1/"
        ' Both setup files are written as 2048 spaces.
        File.WriteAllText("company1/invSetup1.fil", Space(2048))
        File.WriteAllText("company1/PhSetup1.fil", Space(2048))
        ' The PIN setup names user "01" and is saved as record 1 of pinSetup1.fil.
        pinSetup0 = New PhModule.pinSetup : pinSetup0.user0 = "01"
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        LOADFile("company1/UserName6.fil", 0, 4, Userln)
        ' Names are given to users 1 and 2 only, and only those two records are written back to
        ' the user file.
        User0(1).username0 = "Anna" : User0(2).username0 = "Bob"
        saveNoPath("company1/UserName6.fil", 0, 1, LenOf.User, Userln)
        saveNoPath("company1/UserName6.fil", 0, 2, LenOf.User, Userln)
        ' Record 1 of each customer file is written with a blank name. The named customers start
        ' at record 2, which the appointments' custNo "2" points to.
        Cust("Anamedata.bw3", 1, "")
        Cust("Anamedata.bw3", 2, "Smith", "John", "12 High St", "0299990000")
        Cust("Anamedata.bw3", 3, "Brown Plumbing", "", "5 Pipe Rd", "0298887777")
        Cust("Snamedata.bw3", 1, "")
        Cust("Snamedata.bw3", 2, "Acme Supplies", "", "1 Factory St", "0249991111")
        ' Appointments 1 to 3 fall today, at 09:00, 11:15 and 14:00. The first two are flagged as
        ' to-do items with priorities 2 and 1. Appointment 4 lies 40 days ahead, outside today's
        ' list.
        Appt(1, Today, "09:00", "Smith", custNo:="2", todo:="2")
        Appt(2, Today, "11:15", "Acme Supplies", custNo:="2", custType:="1", todo:="1")
        Appt(3, Today, "14:00", "Brown Plumbing")
        Appt(4, Today.AddDays(40), "10:00", "Later Job")
        ' Module state survives from test to test within one process, so it is reset here. An
        ' interval of 15 gives the 96 day slots that JobTests expects (24 hours × 4).
        AllSetup0 = New PhModule.AllSetup : alarmEndi = 0 : UnDeleteRec0 = Nothing : CNT = 0 : listmode = 0 : interval = 15 : password = 0
    End Sub

    Sub Cust(file As String, n As Integer, name As String, Optional first As String = "", Optional add As String = "", Optional ph As String = "")
        ClearcustRecord()
        custrec0.custnum0 = Format(n, "00000") : custrec0.name0 = name : custrec0.first0 = first
        ' ActType is "1" for the S (Snamedata) file and "0" otherwise. Every customer gets last
        ' invoice "A1001", which ViewContact later expects to find copied into the appointment.
        custrec0.add0 = add : custrec0.city0 = "Sydney" : custrec0.post0 = "2000" : custrec0.ph0 = ph : custrec0.lastinv0 = "A1001" : custrec0.ActType0 = If(file.StartsWith("S"), "1", "0")
        saveone(file, 0, n, 10, custln)
    End Sub

    Sub Appt(n As Integer, day As Date, time As String, name As String, Optional custNo As String = "", Optional custType As String = "0", Optional todo As String = "")
        CleanDiaryRec(diaryRec0)
        ' Day and month are padded to two digits and the year is written in full. The to-do date
        ' fields below are written unpadded.
        diaryRec0.Recnum0 = n.ToString : diaryRec0.day0 = Format(day.Day, "00") : diaryRec0.month0 = Format(day.Month, "00")
        diaryRec0.year0 = day.Year.ToString : diaryRec0.time0 = time : diaryRec0.min0 = "30" : diaryRec0.name0 = name
        diaryRec0.description0 = "Job for " & name : diaryRec0.custNo0 = custNo : diaryRec0.custType0 = custType
        If todo <> "" Then
            diaryRec0.todo0 = "1" : diaryRec0.priority0 = todo
            diaryRec0.todoDay0 = day.Day.ToString : diaryRec0.todoMonth0 = day.Month.ToString : diaryRec0.todoYear0 = day.Year.ToString
        End If
        ' Appointment n is written as record n of DiaryRec1.Dy4, the diary file of user 1.
        saveone("DiaryRec1.Dy4", 0, n, 2, dyln)
    End Sub

    ''' <summary>Starts the Diary's main window on the data, as the program's start does.</summary>
    Function Start() As mainWindow
        ' Because Make cleared the default instance, this access builds a new mainWindow. Show
        ' runs its Load handler, as the program's own start does.
        Dim w As mainWindow = MyProject.Forms.mainWindow
        w.Show()
        Application.DoEvents()
        Return w
    End Function

    ''' <summary>Record n of the user's diary file as it is on disk.</summary>
    Function OnDisk(n As Integer, Optional file As String = "company1/DiaryRec1.Dy4") As DiaryModule.diaryRec
        Dim r As DiaryModule.diaryRec
        ' File number 3 is opened read-only and shared, with the diary record length, and closed
        ' again at once. The program's own handles to the file are left undisturbed.
        FileOpen(3, file, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, dyln)
        FileGet(3, r, n)
        FileClose(3)
        Return r
    End Function

    ''' <summary>Puts the focus and selection on list row i (0-based), as a click does.</summary>
    Sub Pick(list As ListView, i As Integer)
        ' dyListIndex is the 1-based counterpart of the 0-based row i. It is set before the
        ' selection changes.
        dyListIndex = i + 1
        list.SelectedIndices.Clear()
        list.Items(i).Focused = True
        list.Items(i).Selected = True
    End Sub

    Function Row(time As String) As Integer
        For i As Integer = 1 To listEndi
            ' listArray0 is 1-based, so the first match is returned as row i − 1. For example, if
            ' 14:00 is entry 57, Row gives 56. A time not in the list gives −1.
            If Trim(listArray0(i).time0) = time Then Return i - 1
        Next
        Return -1
    End Function
End Module
