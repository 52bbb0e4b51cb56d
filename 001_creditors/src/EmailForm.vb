Imports System.Net.Mail

''' <summary>
''' The suite's mail dialog and its senders (shared: 009, 011, 012 and 013 link this file). It reads
''' only the names every linking program's globals module holds: pinSetup0, NetPath, computer and
''' mailSent. Mail goes through System.Net.Mail to the SMTP host of pinSetup.
''' </summary>
Public Class EmailForm

    Public Host, From, [To], Subject, Message, HTMLMessage As String
    Public Attachments() As String
    Public attachLHeadFile As Boolean
    ' The values the caller set before ShowDialog, put back by defaultbut.
    Private keepTo, keepFrom, keepSubject, keepMessage As String
    Private keepAttachments() As String

    ''' <summary>None = 0 is a sent mail; every other value is a failure (True in an If).</summary>
    Public Enum EmailModError
        None = 0
        NoRecipient = 1
        AttachmentMissing = 2
        SendFailed = 3
    End Enum

    Private Sub EmailForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        keepTo = Trim([To]) : keepFrom = Trim(From) : keepSubject = Subject : keepMessage = Message
        keepAttachments = Attachments
        defaultbut_Click(sender, e)
        ToTxt.Focus()
    End Sub

    Private Sub defaultbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles defaultbut.Click
        ToTxt.Text = keepTo
        FromTxt.Text = keepFrom
        SubjectTxt.Text = keepSubject
        MessageTxt.Text = keepMessage
        Attachlst.Items.Clear()
        If keepAttachments IsNot Nothing Then
            For Each a As String In keepAttachments
                If a IsNot Nothing Then Attachlst.Items.Add(a)
            Next
        End If
    End Sub

    Private Sub sendbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sendbut.Click
        [To] = ToTxt.Text
        From = FromTxt.Text
        Subject = SubjectTxt.Text
        Message = MessageTxt.Text
        If Attachlst.Items.Count = 0 Then
            Attachments = Nothing
        Else
            ReDim Attachments(Attachlst.Items.Count - 1)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        If lheadCk.Checked Then
            If Trim(HTMLMessage) = "" Then HTMLMessage = letterheadhtml() Else HTMLMessage = letterheadhtml() & HTMLMessage
            attachLHeadFile = True
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cancelbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelbut.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub attachbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles attachbut.Click
        Using d As New OpenFileDialog
            If d.ShowDialog() = DialogResult.OK Then Attachlst.Items.Add(d.FileName)
        End Using
    End Sub

    Private Sub removebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles removebut.Click
        If Attachlst.SelectedIndex >= 0 Then Attachlst.Items.RemoveAt(Attachlst.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The letterhead as an HTML table: NP lheadpic-(computer).jpg at 650 x 165, or white.jpg at 360 x 10
    ''' when the picture is missing.
    ''' </summary>
    Public Function letterheadhtml() As String
        Dim pic As String = NetPath & "lheadpic-" & computer & ".jpg"
        Dim w As Integer = 650, h As Integer = 165
        If Not IO.File.Exists(pic) Then pic = NetPath & "white.jpg" : w = 360 : h = 10
        If Not IO.Path.IsPathRooted(pic) Then pic = IO.Path.Combine(CurDir(), pic)
        Return "<table border=0><tr><td align=center><img src=""" & pic & """ width=" & w & " height=" & h & "></td></tr></table>"
    End Function

    ''' <summary>
    ''' Sends one mail through the SMTP host (a "host:port" there wins over pinSetup0.port0, 25 when
    ''' blank). to and cc are comma lists; cc goes as Bcc when to is blank. The body is HTML when
    ''' htmlMessage is not blank, with message after it. Sets mailSent on return.
    ''' </summary>
    Public Function SendSMTPEmail(ByVal host As String, ByVal message As String, ByVal htmlMessage As String, ByVal from As String,
                                  Optional ByVal [to] As String = "", Optional ByVal cc As String = "", Optional ByVal subject As String = "",
                                  Optional ByVal attachments() As String = Nothing) As EmailModError
        Try
            If Trim(from) = "" Then Rub = "From address" : Return EmailModError.NoRecipient
            Dim mail As New MailMessage()
            mail.From = New MailAddress(Trim(from))
            Dim sent As New System.Collections.Generic.List(Of String)
            For Each a As String In Split([to] & "", ",")
                If Trim(a) <> "" AndAlso Not sent.Contains(LCase(Trim(a))) Then mail.To.Add(Trim(a)) : sent.Add(LCase(Trim(a)))
            Next
            For Each a As String In Split(cc & "", ",")
                If Trim(a) <> "" AndAlso Not sent.Contains(LCase(Trim(a))) Then
                    If mail.To.Count = 0 Then mail.Bcc.Add(Trim(a)) Else mail.CC.Add(Trim(a))
                    sent.Add(LCase(Trim(a)))
                End If
            Next
            If sent.Count = 0 Then Rub = "To address" : Return EmailModError.NoRecipient
            If attachments IsNot Nothing Then
                For Each f As String In attachments
                    If f Is Nothing OrElse Trim(f) = "" Then Continue For
                    If Not IO.File.Exists(Trim(f)) Then Rub = "attachment " & Trim(f) : Return EmailModError.AttachmentMissing
                    mail.Attachments.Add(New Attachment(Trim(f)))
                Next
            End If
            mail.Subject = subject
            If Trim(htmlMessage & "") = "" Then
                mail.Body = message
            Else
                Dim html As String = htmlMessage & Replace(System.Net.WebUtility.HtmlEncode(message & ""), vbLf, "<BR>")
                Dim pics As New System.Collections.Generic.List(Of LinkedResource)
                If attachLHeadFile Then
                    ' Local pictures the HTML links to go inside the mail.
                    For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(html, "src=""([^""]+)""")
                        If IO.File.Exists(m.Groups(1).Value) Then
                            pics.Add(New LinkedResource(m.Groups(1).Value) With {.ContentId = "pic" & (pics.Count + 1)})
                            html = html.Replace(m.Value, "src=""cid:pic" & pics.Count & """")
                        End If
                    Next
                End If
                Dim view As AlternateView = AlternateView.CreateAlternateViewFromString(html, Nothing, "text/html")
                For Each r As LinkedResource In pics
                    view.LinkedResources.Add(r)
                Next
                mail.AlternateViews.Add(view)
                ' Mono sends a lone HTML view without its pictures; a plain part beside it keeps them.
                If pics.Count > 0 Then mail.Body = message
            End If
            Dim port As Integer = CInt(Val(pinSetup0.port0))
            If port = 0 Then port = 25
            host = Trim(host)
            If InStr(host, ":") > 0 Then port = CInt(Val(Mid(host, InStr(host, ":") + 1))) : host = Microsoft.VisualBasic.Left(host, InStr(host, ":") - 1)
            Dim client As New SmtpClient(host, port)
            client.EnableSsl = (Trim(pinSetup0.SSL0) = "1")
            If Trim(pinSetup0.smtpUser0) <> "" Then client.Credentials = New System.Net.NetworkCredential(Trim(pinSetup0.smtpUser0), Trim(pinSetup0.smtpPassword0))
            client.Send(mail)
            mail.Dispose()
            Return EmailModError.None
        Catch ex As Exception
            Rub = "email settings (" & host & "): " & ex.Message : Return EmailModError.SendFailed
        Finally
            mailSent = True
        End Try
    End Function

    ''' <summary>
    ''' Outlook is not on this machine: the same mail goes by SMTP to pinSetup0.EmailSMTP0 from the
    ''' form's From, the body being message followed by html.
    ''' </summary>
    Public Function SendOutlookEmail(ByVal message As String, ByVal html As String, Optional ByVal [to] As String = "",
                                     Optional ByVal subject As String = "", Optional ByVal attachments() As String = Nothing) As EmailModError
        Dim r As EmailModError = SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), "", message & html, Trim(From), [to], "", subject, attachments)
        If r <> EmailModError.None Then MsgBox("ERROR in sending mail", MsgBoxStyle.Critical, "EMAIL ERROR")
        Return r
    End Function

End Class
