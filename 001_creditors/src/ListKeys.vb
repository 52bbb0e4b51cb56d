''' <summary>
''' The scroll buttons' keys for a list, shared by the creditors and the diary.
''' </summary>
Module ListKeys
    ''' <summary>
    ''' Sends keystr to the list. Mono's SendKeys does not reach it, so on Linux the key's move is made
    ''' on the list itself: the focused row for HOME, END, UP, DOWN, PGUP and PGDN (LEFT and RIGHT do nothing).
    ''' </summary>
    Public Sub SendListKey(ByVal keystr As String, ByVal list As ListView)
        If Environment.OSVersion.Platform <> PlatformID.Unix Then My.Computer.Keyboard.SendKeys(keystr, True) : Exit Sub
        If list.Items.Count = 0 Then Exit Sub
        Dim n As Integer = 0
        If list.FocusedItem IsNot Nothing Then n = list.FocusedItem.Index
        Dim page As Integer = Math.Max(1, list.ClientSize.Height \ Math.Max(1, list.GetItemRect(0).Height) - 1)
        Select Case keystr
            Case "{HOME}" : n = 0
            Case "{END}" : n = list.Items.Count - 1
            Case "{UP}" : n -= 1
            Case "{DOWN}" : n += 1
            Case "{PGUP}" : n -= page
            Case "{PGDN}" : n += page
            Case Else : Exit Sub
        End Select
        n = Math.Max(0, Math.Min(list.Items.Count - 1, n))
        list.SelectedIndices.Clear()
        list.Items(n).Focused = True
        list.Items(n).Selected = True
        list.EnsureVisible(n)
    End Sub
End Module
