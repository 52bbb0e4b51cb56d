' Reads and writes fixed-length records in random-access files and whole text files, and also
' provides a string-keyed array sort and a keypad launcher. The record routines all use file
' number 1 and follow one path: open with a read/write lock, put the record count in endi, move
' the single record chosen by typ between the file and a module-level buffer, then close. On error
' 70 or 75 they wait a second and retry, asking the user after six failed tries whether to keep
' going. Any other failure shows a message and, except in loadfiletext, sets endi to 0.
' loadfiletext and loadone put NetPath in front of the name, while loadNoPath and saveNoPath use
' the name as given.
Option Strict Off
Option Explicit On
Imports System.IO
Namespace Point
Partial Module rwmod
    ''' <summary>
    ''' Set from ArraySort's insortindex argument each time ArraySort runs.
    ''' </summary>
    Public SortIndex As Integer
    ''' <summary>
    ''' VBFixedString makes this take exactly 5 characters when written to or read from a file,
    ''' padded or cut as needed.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String

    Private TNetPath As String
    ''' <summary>
    ''' Saves the caller and position in formname and toppos, shows and resets the keypad, then
    ''' gives focus back to the caller so typing stays on that form.
    ''' </summary>
    Sub loadkeys(ByVal formfrom As Form, ByVal topposs As Integer)
        '---- opens a numeric keypad, the calling form name (formfrom) should be passed on with the top position (toppos)
        formname = formfrom
        toppos = topposs
        keypad.Visible = True
        keypad.resetkeys()
        formname.Focus()
    End Sub
    Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        Dim i As Integer
        SortIndex = insortindex
        ' Keys are built for indices 0 through last, but only start through last are sorted.
        ' Array.Sort reorders arr in step with these string keys, so numbers compare as text and
        ' "10" comes before "9". For example, start 2 and last 5 sorts four elements.
        Dim strarr(last) As String
        For i = 0 To last
            strarr(i) = arr.GetValue(i).ToString
        Next
        Array.Sort(strarr, arr, start, last - start + 1)
    End Sub
    Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer)
        Dim cnt As Integer

        ' rw 0 reads the whole file into textstr. Any other value writes textstr over the file's
        ' contents, because append is False.
        On Error GoTo Failoutfalse
        If rw = 0 Then
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & openname)
        Else
            My.Computer.FileSystem.WriteAllText(NetPath & openname, textstr, False)
        End If
        Exit Sub
Failoutfalse:
        ' Errors 70 and 75 are the permission and path/file access errors that a file locked by
        ' another user raises. These retry the failing statement once a second.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt = cnt + 1
            ' After six retries the user may choose Retry, which resets the counter for six more
            ' tries, or Cancel, which falls through to the failure message.
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        ' On failure textstr keeps whatever value the caller passed in.
        Return
    End Sub
    Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        On Error GoTo errr
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' The record count is rounded, so a partly written record still counts. For example, 260
        ' bytes with ln 100 gives 2.6, which becomes 3.
        endi = Val(Format(LOF(1) / ln, "0"))
        ' typ picks the buffer: 2 for Utilfile0, 4 for User0(rcnum), 30 for pupfile0. With any
        ' other typ nothing is written, but endi is still set.
        If typ = 2 Then
            FilePut(1, Utilfile0, rcnum)
        End If

        If typ = 4 Then
            FilePut(1, User0(rcnum), rcnum)
        End If
        If typ = 30 Then
            FilePut(1, pupfile0, rcnum)
        End If
        FileClose(1)
        Exit Sub
errr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt = cnt + 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' File 1 may still be open from before the error, so it is closed before the message.
        FileClose(1)
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.SystemModal + MsgBoxStyle.Critical)
        endi = 0
    End Sub
    Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer

        On Error GoTo Failoutfalse
        ' A missing file is not an error here. The caller just sees zero records.
        If Not File.Exists(openname) Then
            endi = 0
            Exit Sub
        End If
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If
        If typ = 4 Then
            FileGet(1, User0(rcnum), rcnum)
        End If
        If typ = 30 Then
            FileGet(1, pupfile0, rcnum)
        End If
        FileClose(1)
        Exit Sub
Failoutfalse:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt = cnt + 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        endi = 0
    End Sub

    Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim cnt As Integer
Openfailed:
        On Error GoTo Failoutfalse
        If Not File.Exists(NetPath & openname) Then endi = 0 : Exit Sub
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Option Strict Off lets the formatted string go straight into the Integer endi.
        endi = Format(LOF(1) / ln, "0")
        ' False compares as 0, so typ 0 on an empty file closes early. typ 0 matches no branch
        ' below, so it only reports the record count.
        If endi = False And typ = 0 Then
            FileClose(1)
            Exit Sub
        End If
        If typ = 1 Then  'partsfile
            FileGet(1, partrec0, rcnum)
        End If
        If typ = 2 Then  'Category
            FileGet(1, cat0(rcnum), rcnum) ' size of record =22
        End If
        If typ = 3 Then  'Cat
            FileGet(1, CATREC0, rcnum) ' size of record =22
        End If
        If typ = 5 Then  'quotes invoices etc
            FileGet(1, HEAD0(rcnum), rcnum)
        End If
        If typ = 6 Then  'setup
            FileGet(1, Allsetup0, rcnum) ' 1
        End If
        If typ = 7 Then  'comp setup only one
            FileGet(1, IvCompSetup0, rcnum) ' 74
        End If
        If typ = 9 Then  'check for existing customer 2115 per record
            FileGet(1, CHECKcust0, rcnum) ' 1
        End If
        If typ = 10 Then  'customer
            ' For customer, memo and notes, record 1 is never read. A blank record is put in its
            ' place instead.
            If rcnum = 1 Then 'previous code
                ClearcustRecord()
            Else
                FileGet(1, custrec0, rcnum) ' size of record =873
            End If
        End If
        If typ = 11 Then  'customer memo
            If rcnum = 1 Then
                memo0.TextMemo0 = "  "
            Else
                FileGet(1, memo0, rcnum)
            End If
        End If
        If typ = 12 Then
            If rcnum = 1 Then
                notes0.TextNotes0 = "  "
            Else
                FileGet(1, notes0, rcnum)
            End If
        End If
        If typ = 13 Then
            ' Types 13, 21, 22, 24 and 27 fill one field of a structure rather than the whole
            ' record.
            FileGet(1, contactaray0.cLine0, rcnum, , )
        End If
        If typ = 17 Then   'pos setup file
            FileGet(1, posCompSetup0, rcnum) ' size of record =1
        End If
        If typ = 19 Then  'invoice temporary top 
            FileGet(1, IvToptemp0, rcnum)
        End If
        If typ = 20 Then  'invoice top
            FileGet(1, IvTopRec0, rcnum)
        End If
        If typ = 21 Then  'Inv bottom line
            FileGet(1, IvBot10.line0, rcnum, , )
        End If
        If typ = 22 Then  'Inv bottom repair final invoicing
            FileGet(1, IvBot20.line0, rcnum, , )
        End If
        If typ = 23 Then 'linked products file
            FileGet(1, linkpartrec0, rcnum)
        End If
        If typ = 24 Then 'sales file
            FileGet(1, salefileRec0.salesmonth0, rcnum, , )
        End If
        If typ = 25 Then 'build file
            FileGet(1, Buildrec0, rcnum)
        End If
        If typ = 26 Then  'pin setup file
            FileGet(1, pinSetup0, rcnum) ' size of record =1
        End If
        If typ = 27 Then  'POS bottom
            FileGet(1, posBot0.posItem0, rcnum, , ) ' size of record =62
        End If
        If typ = 28 Then  'pos  top 
            FileGet(1, PosTop0, rcnum)
        End If
        If typ = 29 Then 'last invoice number
            ' Always reads record 1, whatever rcnum is. False tells FileGet that the string is
            ' stored with its length in front, not as a fixed-length string.
            FileGet(1, lastinvNo0.Number0, 1, False)
        End If
        If typ = 32 Then  'recent customer
            FileGet(1, rcb0, rcnum) ' size of record =33
        End If
        FileClose(1)
        Exit Sub
Failoutfalse:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            cnt = cnt + 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        ' An error 5 on the POS setup file shows the reset notice and tries once more from the
        ' start. Setting cnt to -1 keeps a second error 5 from looping again.
        If Err.Number = 5 And typ = 17 And cnt <> -1 Then
            MsgBox("POS SETUPS NEEDED TO BE RESET PLEASE REDO SETUP OPTION BEFORE USING POS", MsgBoxStyle.Exclamation, "You should only get this message when Updating ")
            cnt = -1
            GoTo Openfailed
        End If
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
        ' A zero count tells the caller that no record was loaded.
        endi = 0
    End Sub
End Module
End Namespace
