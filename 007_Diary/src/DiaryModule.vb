''' <summary>
''' The diary's own globals: the appointment record of DiaryRec&lt;user&gt;.Dy4, the alarm record it
''' shares with Alarm.exe in alarmRec.Dy4, and the routines that load, find and list them.
''' </summary>
Module DiaryModule
    Public Structure diaryRec
        <VBFixedString(10)> Dim Recnum0 As String
        <VBFixedString(2)> Dim day0 As String
        <VBFixedString(2)> Dim month0 As String
        <VBFixedString(4)> Dim year0 As String
        <VBFixedString(5)> Dim time0 As String           'HH:mm
        <VBFixedString(5)> Dim min0 As String            'duration in minutes
        <VBFixedString(40)> Dim name0 As String
        <VBFixedString(15)> Dim first0 As String
        <VBFixedString(251)> Dim description0 As String
        <VBFixedString(30)> Dim contact0 As String
        <VBFixedString(50)> Dim address0 As String
        <VBFixedString(40)> Dim city0 As String
        <VBFixedString(8)> Dim postCode0 As String
        <VBFixedString(14)> Dim phone0 As String
        <VBFixedString(14)> Dim mob0 As String
        <VBFixedString(1)> Dim todo0 As String
        <VBFixedString(1)> Dim alarm0 As String
        <VBFixedString(5)> Dim alarmtime0 As String
        <VBFixedString(10)> Dim Alarmrec0 As String      'record of alarmRec.Dy4
        <VBFixedString(5)> Dim custNo0 As String
        <VBFixedString(1)> Dim custType0 As String       '0 customer, 1 supplier
        <VBFixedString(1)> Dim highlight0 As String
        <VBFixedString(1)> Dim priority0 As String
        <VBFixedString(2)> Dim todoDay0 As String
        <VBFixedString(2)> Dim todoMonth0 As String
        <VBFixedString(4)> Dim todoYear0 As String
        <VBFixedString(6)> Dim LastInvNo0 As String
        '
        Public Overrides Function ToString() As String
            ' Keys 0-5 are the diarylist columns, 6-11 the ToDoList columns. Each ends in the
            ' record number, so equal values still sort by record.
            Dim dat As String = Format(Val(year0), "0000") & Format(Val(month0), "00") & Format(Val(day0), "00")
            Dim tim As String = Format(Val(Mid(time0, 1, 2)), "00") & ":" & Format(Val(Mid(time0, 4, 2)), "00")
            Dim rec As String = Format(Val(Recnum0), "0000000000")
            Select Case rwmod.SortIndex
                Case 1
                    ' Day view shows the finish time in this column, the other views the day.
                    Dim fin As Integer = Val(Mid(time0, 1, 2)) * 60 + Val(Mid(time0, 4, 2)) + Val(min0)
                    ToString = dat & Format(fin \ 60, "00") & ":" & Format(fin Mod 60, "00") & rec
                Case 2 : ToString = Format(Val(min0), "00000") & rec
                Case 3 : ToString = UCase(Trim(name0)) & rec
                Case 4 : ToString = UCase(Trim(description0)) & rec
                Case 5, 11 : ToString = UCase(Trim(address0) & " " & Trim(city0)) & rec
                Case 6 : ToString = Format(Val(priority0), "0") & rec
                Case 7 : ToString = Format(Val(todoYear0), "0000") & Format(Val(todoMonth0), "00") & Format(Val(todoDay0), "00") & rec
                Case 8 : ToString = UCase(Trim(name0)) & rec
                Case 9 : ToString = dat & tim & rec
                Case 10 : ToString = UCase(Trim(description0)) & rec
                Case Else : ToString = dat & tim & rec
            End Select
        End Function
    End Structure
    ' Laid out as 010_Alarm's alarmRec: Alarm.exe and the menu read the same file.
    Public Structure alarmRec
        <VBFixedString(10)> Dim Recnum0 As String           'rrrrrrrrrr
        <VBFixedString(10)> Dim diarynum0 As String           'pppppppppp
        <VBFixedString(2)> Dim month0 As String           'mm
        <VBFixedString(2)> Dim day0 As String           'dd
        <VBFixedString(4)> Dim year0 As String           'yyyy
        <VBFixedString(5)> Dim time0 As String           'HH:mm
        <VBFixedString(1)> Dim company0 As String           'vvv
        <VBFixedString(40)> Dim name0 As String           'nnnnnnnnnnnnnnnnnnnnnnnnnnnnnnnnv
        <VBFixedString(30)> Dim contact0 As String           'cccccccccccccccccccccccccccv
        <VBFixedString(40)> Dim address0 As String           'aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaav
        <VBFixedString(30)> Dim city0 As String           'uuuuuuuuuuuuuuuuuuuuuuuuuuuuuuv
        <VBFixedString(14)> Dim phone0 As String           'ppppppppppppppv
        <VBFixedString(14)> Dim mob0 As String           'mmmmmmmmmmmmmmv
        <VBFixedString(5)> Dim alarmtime0 As String           'hh:mm
        <VBFixedString(2)> Dim user0 As String           'uu
        <VBFixedString(251)> Dim description0 As String           ' dddddddddddddddd
    End Structure

    ' typ codes that loadone/saveone/saveNoPath take for these records
    Public Enum LenOf
        dy = 1
        User = 4
    End Enum

    Public diaryRec0 As diaryRec
    Public UnDeleteRec0 As diaryRec
    ' Sized from the start: the list's designer VirtualListSize (24) asks for rows before Load.
    Public diaryArray0(100) As diaryRec
    Public listArray0(100) As diaryRec
    Public diaryfound0(10) As diaryRec
    Public alarmrec0 As alarmRec
    Public tempalarmrec0 As alarmRec
    Public dyListIndex As Integer
    Public todoListIndex As Integer
    Public listEndi As Integer
    Public DyFoundEndi As Integer
    Public DiaryEndi As Integer
    Public alarmEndi As Integer
    Public alarmrecnum As Integer
    Public arrayrecnum As Integer
    Public Usernum As Integer
    ' Today until the calendar is read: the day scroll bar's designer values already build dates.
    Public SelDay As Integer = Now.Day
    Public SelMonth As Integer = Now.Month
    Public SelYear As Integer = Now.Year
    Public SelTime As String
    Public selStart As String
    Public selEnd As String
    Public listmode As Integer
    Public StopRelist As Integer
    Public AddChangeMode As Integer
    Public addReturn As Integer
    Public interval As Integer = 15
    Public deleteDays As Integer
    Public dyln As Integer = 529
    Public alarmLn As Integer = 460

    ' Every field blank: spaces, as an empty string would go to the file as nulls.
    Public Sub CleanDiaryRec(ByRef rec As diaryRec)
        rec.Recnum0 = Space(10) : rec.day0 = Space(2) : rec.month0 = Space(2) : rec.year0 = Space(4) : rec.time0 = Space(5)
        rec.min0 = Space(5) : rec.name0 = Space(40) : rec.first0 = Space(15) : rec.description0 = Space(251)
        rec.contact0 = Space(30) : rec.address0 = Space(50) : rec.city0 = Space(40) : rec.postCode0 = Space(8)
        rec.phone0 = Space(14) : rec.mob0 = Space(14) : rec.todo0 = " " : rec.alarm0 = " " : rec.alarmtime0 = Space(5)
        rec.Alarmrec0 = Space(10) : rec.custNo0 = Space(5) : rec.custType0 = " " : rec.highlight0 = " " : rec.priority0 = " "
        rec.todoDay0 = Space(2) : rec.todoMonth0 = Space(2) : rec.todoYear0 = Space(4) : rec.LastInvNo0 = Space(6)
    End Sub

    ''' <summary>
    ''' Reads every record of the user's diary file under NetPath into diaryArray0(1..endi), with
    ''' room left for new ones.
    ''' </summary>
    Public Sub LOADDiaryFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim I As Integer
        endi = 0
        If IO.File.Exists(NetPath & openname) Then
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, ln)
            endi = CInt(Int(LOF(1) / ln))
            ReDim diaryArray0(endi + 100)
            For I = 1 To endi
                FileGet(1, diaryArray0(I), I)
            Next
            FileClose(1)
        Else
            ReDim diaryArray0(endi + 100)
        End If
        ReDim listArray0(endi + 100)
        ReDim diaryfound0(endi + 10)
    End Sub

    ''' <summary>
    ''' rcnum = the first diary record with a blank name, else endi + 1 (endi and the arrays grow).
    ''' </summary>
    Public Sub FindEmptyDryRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim temprec0 As diaryRec
        Dim filend As Integer
        rcnum = 0
        If IO.File.Exists(NetPath & openname) Then
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, ln)
            filend = CInt(Int(LOF(1) / ln))
            For R As Integer = 1 To filend
                FileGet(1, temprec0, R)
                If Trim(temprec0.name0) = "" Then rcnum = R : Exit For
            Next
            FileClose(1)
        End If
        If rcnum = 0 Then rcnum = Math.Max(filend, endi) + 1
        If rcnum > endi Then endi = rcnum
        If endi > UBound(diaryArray0) Then ReDim Preserve diaryArray0(endi + 100)
        If endi > UBound(listArray0) Then ReDim Preserve listArray0(endi + 100)
    End Sub

    ''' <summary>
    ''' rcnum = the first record of alarmRec.Dy4 (working folder) whose date is cleared, else endi + 1.
    ''' A record with diarynum0 "0" and a date is an alarm still open in Alarm.exe.
    ''' </summary>
    Public Sub FindEmptyAlarmRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim temprec0 As alarmRec
        rcnum = 0 : endi = 0
        If IO.File.Exists(openname) Then
            FileOpen(1, openname, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, ln)
            endi = CInt(Int(LOF(1) / ln))
            For R As Integer = 1 To endi
                FileGet(1, temprec0, R)
                If Val(temprec0.day0) = 0 Then rcnum = R : Exit For
            Next
            FileClose(1)
        End If
        If rcnum = 0 Then endi = endi + 1 : rcnum = endi
    End Sub

    ''' <summary>
    ''' The day view: listArray0(1..listEndi) holds one row per slot from 00:00, slotsPerHour to the
    ''' hour; the day's appointments (diaryfound0) take the rows at their times, and ones that share
    ''' a time or fall between slots get rows of their own in time order. Also fills addForm's
    ''' TimeBox and alarmCombo with the slot times.
    ''' </summary>
    Public Sub makeDayArray(ByVal slotsPerHour As Double)
        Dim stepmin As Double = 60 / slotsPerHour
        Dim slots As Integer = CInt(Int(24 * 60 / stepmin))
        Dim s, j, nextmin, appmin As Integer
        Dim taken(DyFoundEndi) As Boolean
        If UBound(listArray0) < slots + DyFoundEndi + 1 Then ReDim Preserve listArray0(slots + DyFoundEndi + 100)
        If addForm.TimeBox.Items.Count <> slots Then
            addForm.TimeBox.Items.Clear() : addForm.alarmCombo.Items.Clear()
            For s = 0 To slots - 1
                addForm.TimeBox.Items.Add(Format(CInt(Int(s * stepmin)) \ 60, "00") & ":" & Format(CInt(Int(s * stepmin)) Mod 60, "00"))
                addForm.alarmCombo.Items.Add(addForm.TimeBox.Items(s))
            Next
        End If
        listEndi = 0
        For s = 0 To slots - 1
            Dim slotmin As Integer = CInt(Int(s * stepmin))
            If s = slots - 1 Then nextmin = 24 * 60 Else nextmin = CInt(Int((s + 1) * stepmin))
            listEndi = listEndi + 1
            CleanDiaryRec(listArray0(listEndi))
            listArray0(listEndi).time0 = Format(slotmin \ 60, "00") & ":" & Format(slotmin Mod 60, "00")
            listArray0(listEndi).year0 = "0"
            listArray0(listEndi).Recnum0 = "0"
            Dim slotRow As Integer = listEndi
            ' diaryfound0 is sorted by time, so the rows come out in time order.
            For j = 1 To DyFoundEndi
                If Not taken(j) Then
                    appmin = Val(Mid(diaryfound0(j).time0, 1, 2)) * 60 + Val(Mid(diaryfound0(j).time0, 4, 2))
                    If appmin >= slotmin And appmin < nextmin Then
                        taken(j) = True
                        If appmin = slotmin And slotRow = listEndi And Val(listArray0(slotRow).Recnum0) = 0 Then
                            listArray0(slotRow) = diaryfound0(j)
                        Else
                            listEndi = listEndi + 1
                            listArray0(listEndi) = diaryfound0(j)
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ' The Phone's PhModule, linked, holds the shared globals; these are the diary's own.
    Public doctype As Integer
    Public keysfind As String
    Public keyrept As Integer

    ''' <summary>
    ''' Sends keystr to the list, then keeps resending it while keyrept stays 1 (a scroll button
    ''' held down); the button's MouseUp or MouseLeave clears keyrept.
    ''' </summary>
    Public Sub keyRepeat(ByVal keystr As String, ByRef list As ListView, ByRef timer1 As Timer)
        If timer1 IsNot Nothing Then timer1.Enabled = False
        keyrept = 1
        list.Focus()
        SendListKey(keystr, list)
        Dim watch As New Stopwatch
        watch.Start()
        Do While watch.ElapsedMilliseconds < 500
            Application.DoEvents()
            ' A click (released at once) also gets its timer back, as the key's KeyUp gives it.
            If keyrept = 0 Then Exit Do
        Loop
        Do While keyrept <> 0
            SendListKey(keystr, list)
            Threading.Thread.Sleep(50)
            Application.DoEvents()
            list.Focus()
        Loop
        If timer1 IsNot Nothing Then timer1.Enabled = True
    End Sub
End Module
