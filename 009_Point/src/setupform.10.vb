' Writes text to a writer in columns of a set width, wrapping overlong text onto a second,
' indented line.
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub linefix(ByVal e As Object, ByVal txt As String, ByVal wd As Integer)
        Dim lb As Integer
        Dim x As Integer = 0
        If Len(txt) > wd Then
            For lb = 1 To wd
                ' Scans from position wd+1 back to 2 for the last space, so the first line holds
                ' at most wd-1 characters; with no space, the break falls at wd.
                If Mid(txt, wd + 2 - lb, 1) = " " Then
                    x = wd + 2 - lb
                    Exit For
                End If
            Next
            If x = 0 Then x = wd
            e.WriteLine(Mid(txt, 1, (x - 1)).PadRight(wd))
            ' The continuation starts at the break character and keeps only wd-4 characters, so
            ' any text beyond that is dropped.
            e.WriteLine("    " & Mid(txt & Space(wd - 4), x, wd - 4))
        Else
            e.WriteLine(Mid(txt & Space(wd), 1, wd))
        End If
    End Sub

End Class
End Namespace
