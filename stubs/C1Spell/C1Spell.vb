' Stand-in for the ComponentOne C1.Win.C1Spell spell checker (not served by any registry).
' Only the members the suite calls. Spelling is done for real by WeCantSpell.Hunspell with Debian's
' en_AU Hunspell dictionary (package hunspell-en-au) plus the words of CustomDictFiles (one a line).
' Each unknown word is shown in a small dialog (change / ignore / cancel).
' CheckTyping checks a box's text when the user leaves it and writes the result back. MainDictFile,
' when it names a .dic file with its .aff beside it, replaces the en_AU dictionary. The underline
' colour and the help and option buttons are held only.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports WeCantSpell.Hunspell

Namespace C1.Win.C1Spell

    Public Enum BadWordDialogEnum
        COMSpellDlg
        Suggestions
        EnhancedDialog
        Structured
    End Enum

    Public Class DialogProperties
        Public Property Font As Font = SystemFonts.DialogFont
        Public Property Location As Point
        Public Property Title As String = "Spelling Check"
    End Class

    Public Class C1Spell
        Inherits Component

        Private Const DefaultDict As String = "/usr/share/hunspell/en_AU.dic"
        Private Shared Lists As New Dictionary(Of String, WordList)
        Private ReadOnly Ignored As New HashSet(Of String)
        Private ReadOnly Watched As New HashSet(Of Control)
        Private Busy As Boolean

        Public Property CustomDictFiles As String() = New String() {}
        Public Property DialogChangedWord As String = ""
        Public Property DialogProp As New DialogProperties
        Public Property HelpBtnVisible As Boolean
        Public Property OptionBtnVisible As Boolean
        Public Property IgnoreWithNumbers As Boolean = True
        Public Property IntegerTag As Integer
        Public Property MainDictFile As String = ""
        Public Property Tag As Object
        Public Property UnderlineColor As Color = Color.Red
        ''' <summary>True when the user pressed Cancel in the last check.</summary>
        Public Property CancelSpelling As Boolean

        ''' <summary>Checks the box's text each time the user leaves it, once the focus change (and
        ''' the click that made it) is done, so the dialog takes no click from the form.</summary>
        Public Sub CheckTyping(box As Control)
            If box Is Nothing OrElse Not Watched.Add(box) Then Exit Sub
            AddHandler box.Leave, Sub(s, e)
                                      If Busy Then Exit Sub
                                      box.BeginInvoke(New MethodInvoker(Sub()
                                                                            Dim t = CheckString(box.Text, BadWordDialogEnum.Suggestions)
                                                                            If t <> box.Text Then box.Text = t
                                                                        End Sub))
                                  End Sub
        End Sub

        ''' <summary>Words not in the dictionary, in order (digits skipped when IgnoreWithNumbers).</summary>
        Private Function BadWords(text As String) As List(Of Match)
            Dim list = GetList(), custom = CustomWords(), bad As New List(Of Match)
            For Each m As Match In Regex.Matches(If(text, ""), "[\p{L}\p{N}]+(?:'[\p{L}]+)*")
                Dim w = m.Value
                If IgnoreWithNumbers AndAlso Regex.IsMatch(w, "\d") Then Continue For
                If Ignored.Contains(w) OrElse custom.Contains(w.ToLower()) OrElse list.Check(w) Then Continue For
                bad.Add(m)
            Next
            Return bad
        End Function

        Public Function CheckString(text As String, dialog As BadWordDialogEnum) As String
            CancelSpelling = False
            If String.IsNullOrEmpty(text) Then Return text
            Busy = True
            Try
                Dim shift = 0
                For Each m In BadWords(text)
                    If Ignored.Contains(m.Value) Then Continue For
                    Dim word = AskWord(m.Value, GetList().Suggest(m.Value))
                    If word Is Nothing Then CancelSpelling = True : Exit For
                    If word = m.Value Then Continue For
                    text = text.Substring(0, m.Index + shift) & word & text.Substring(m.Index + shift + m.Length)
                    shift += word.Length - m.Length
                Next
            Finally
                Busy = False
            End Try
            Return text
        End Function

        ''' <summary>Returns the word to use, or Nothing when the user cancels.</summary>
        Private Function AskWord(word As String, suggestions As IEnumerable(Of String)) As String
            Using f As New Form, lab As New Label, box As New TextBox, lst As New ListBox,
                  chg As New Button, ign As New Button, cnl As New Button
                f.Text = DialogProp.Title : f.Font = DialogProp.Font
                f.FormBorderStyle = FormBorderStyle.FixedDialog : f.MinimizeBox = False : f.MaximizeBox = False
                f.ClientSize = New Size(330, 190)
                If DialogProp.Location.IsEmpty Then f.StartPosition = FormStartPosition.CenterScreen Else f.StartPosition = FormStartPosition.Manual : f.Location = DialogProp.Location
                lab.Name = "wordLabel" : lab.SetBounds(10, 10, 310, 20) : lab.Text = "Not in dictionary: " & word
                box.Name = "changeBox" : box.SetBounds(10, 35, 210, 20)
                lst.Name = "suggestList" : lst.SetBounds(10, 60, 210, 120)
                For Each s In suggestions : lst.Items.Add(s) : Next
                box.Text = If(lst.Items.Count > 0, CStr(lst.Items(0)), word)
                AddHandler lst.SelectedIndexChanged, Sub() If lst.SelectedItem IsNot Nothing Then box.Text = CStr(lst.SelectedItem)
                chg.Name = "changeButton" : chg.Text = "Change" : chg.SetBounds(230, 35, 90, 25) : chg.DialogResult = DialogResult.OK
                ign.Name = "ignoreButton" : ign.Text = "Ignore" : ign.SetBounds(230, 65, 90, 25) : ign.DialogResult = DialogResult.Ignore
                cnl.Name = "cancelButton" : cnl.Text = "Cancel" : cnl.SetBounds(230, 95, 90, 25) : cnl.DialogResult = DialogResult.Cancel
                f.Controls.AddRange(New Control() {lab, box, lst, chg, ign, cnl})
                f.AcceptButton = chg : f.CancelButton = cnl
                Select Case f.ShowDialog()
                    Case DialogResult.OK : Return box.Text
                    Case DialogResult.Ignore : Ignored.Add(word) : Return word
                    Case Else : Return Nothing
                End Select
            End Using
        End Function

        Private Function GetList() As WordList
            Dim dic = If(MainDictFile <> "" AndAlso IO.File.Exists(MainDictFile), MainDictFile, DefaultDict)
            SyncLock Lists
                If Not Lists.ContainsKey(dic) Then Lists(dic) = WordList.CreateFromFiles(dic, IO.Path.ChangeExtension(dic, ".aff"))
                Return Lists(dic)
            End SyncLock
        End Function

        Private Function CustomWords() As HashSet(Of String)
            Dim words As New HashSet(Of String)
            For Each f In If(CustomDictFiles, New String() {})
                If IO.File.Exists(f) Then
                    For Each l In IO.File.ReadAllLines(f)
                        If l.Trim() <> "" Then words.Add(l.Trim().ToLower())
                    Next
                End If
            Next
            Return words
        End Function
    End Class
End Namespace
