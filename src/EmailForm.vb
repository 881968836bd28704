Public Class EmailForm

    ''' <summary>
    ''' What SendSMTPEmail gives back. Each failure also leaves in Rub the thing to check, which the
    ''' callers add to their "please check the" message.
    ''' </summary>
    Public Enum EmailModError
        None = 0
        NoServer = 1
        Refused = 2
        BadAddress = 3
        NoAttachment = 4
    End Enum

    Public Host As String
    Public From As String
    Public [To] As String
    Public Subject As String
    Public Message As String
    ''' <summary>An order's HTML, or " " for a plain supplier email.</summary>
    Public HTMLMessage As String
    Public Attachments() As String
    Public attachLHeadFile As Boolean

    ''' <summary>
    ''' Runs on every show and fills the boxes from what the caller set.
    ''' </summary>
    Private Sub EmailForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = False Then Exit Sub
        Me.Text = "Email  -  SMTP Server " & Trim(Host)
        FromTxt.Text = Trim(From)
        ToTxt.Text = Trim([To])
        SubjectTxt.Text = Subject
        MessageTxt.Text = Message
        Attachlst.Items.Clear()
        If Attachments IsNot Nothing Then Attachlst.Items.AddRange(Attachments)
        MessageTxt.Select()
    End Sub

    Private Sub sendBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sendBut.Click
        ' The callers send Message, so the typed text goes there.
        Message = MessageTxt.Text
        ' The letterhead box shows only for a supplier email; an order email sets attachLHeadFile
        ' itself.
        If lheadCk.Visible Then attachLHeadFile = lheadCk.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sends through the SMTP server host. A port may follow the server's name after a colon, as
    ''' in "mail.example.com:587"; otherwise port 25. With html set the mail is HTML: the message
    ''' and then the order's HTML. A supplier email with the letterhead is HTML too: the letterhead
    ''' and then the message.
    ''' </summary>
    Public Function SendSMTPEmail(ByVal host As String, ByVal message As String, ByVal html As String, ByVal from As String, ByVal sendTo As String, ByVal subject As String, ByVal attachments() As String) As EmailModError
        Dim mail As New System.Net.Mail.MailMessage
        Dim smtp As System.Net.Mail.SmtpClient
        Dim lhead As System.Net.Mail.Attachment
        Dim port As Integer = 25

        Try
            If InStr(host, ":") > 0 Then
                port = Val(Mid(host, InStr(host, ":") + 1))
                host = Mid(host, 1, InStr(host, ":") - 1)
            End If
            mail.From = New System.Net.Mail.MailAddress(Trim(from))
            mail.To.Add(Trim(sendTo))
            mail.Subject = subject
            mail.Body = message
            If Trim(html) <> "" Then
                mail.Body = Replace(Replace(message, vbCrLf, vbLf), vbLf, "<BR>") & "<BR>" & html
                mail.IsBodyHtml = True
            ElseIf attachLHeadFile Then
                mail.Body = letterheadhtml() & Replace(Replace(message, vbCrLf, vbLf), vbLf, "<BR>")
                mail.IsBodyHtml = True
            End If
            If attachments IsNot Nothing Then
                ' The mail names each file without its folders, which the paths join with "\".
                For Each f As String In attachments
                    mail.Attachments.Add(New System.Net.Mail.Attachment(f) With {.Name = Mid(f, InStrRev(f, "\") + 1)})
                Next
            End If
            ' The letterhead picture goes with the mail, and the HTML's link to it on this computer
            ' becomes a link to the attachment.
            If attachLHeadFile And System.IO.File.Exists(NetPath & "lheadpic.jpg") Then
                lhead = New System.Net.Mail.Attachment(NetPath & "lheadpic.jpg")
                lhead.ContentId = "lheadpic.jpg"
                lhead.ContentDisposition.Inline = True
                mail.Attachments.Add(lhead)
                mail.Body = Replace(mail.Body, IIf(NetPath = "", CurDir() & "\", NetPath) & "lheadpic.jpg", "cid:lheadpic.jpg")
            End If
            smtp = New System.Net.Mail.SmtpClient(Trim(host), port)
            If Trim(pinSetup0.smtpUser0) <> "" Then
                smtp.Credentials = New System.Net.NetworkCredential(Trim(pinSetup0.smtpUser0), Trim(pinSetup0.smtpPassword0))
            End If
            smtp.Send(mail)
            Return EmailModError.None
        Catch ex As FormatException
            Rub = "email addresses ( " & ex.Message & " )"
            Return EmailModError.BadAddress
        Catch ex As ArgumentException
            Rub = "email addresses ( " & ex.Message & " )"
            Return EmailModError.BadAddress
        Catch ex As System.IO.IOException
            Rub = "attachments ( " & ex.Message & " )"
            Return EmailModError.NoAttachment
        Catch ex As System.Net.Mail.SmtpException
            ' A server that answers gives its reply code; one that can't be reached gives none.
            If ex.StatusCode = System.Net.Mail.SmtpStatusCode.GeneralFailure Or ex.InnerException IsNot Nothing Then
                Rub = "SMTP Server " & Trim(host) & " ( " & ex.Message & " )"
                Return EmailModError.NoServer
            End If
            Rub = "SMTP Server's answer ( " & ex.Message & " )"
            Return EmailModError.Refused
        Catch ex As InvalidOperationException
            ' No server name set.
            Rub = "SMTP Server in setup"
            Return EmailModError.NoServer
        Finally
            mail.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The path taken when pinSetup0.useOutlook0 is set: Outlook sends it, driven late bound.
    ''' </summary>
    Public Sub SendOutlookEmail(ByVal message As String, ByVal html As String, ByVal sendTo As String, ByVal subject As String, ByVal attachments() As String)
        Dim olApp As Object
        Dim olMail As Object

        On Error GoTo err_outlook
        olApp = CreateObject("Outlook.Application")
        ' Item type 0 is a mail.
        olMail = olApp.CreateItem(0)
        olMail.To = Trim(sendTo)
        olMail.Subject = subject
        olMail.HTMLBody = message & html
        If attachments IsNot Nothing Then
            For Each f As String In attachments
                olMail.Attachments.Add(f)
            Next
        End If
        If attachLHeadFile And System.IO.File.Exists(NetPath & "lheadpic.jpg") Then olMail.Attachments.Add(NetPath & "lheadpic.jpg")
        olMail.Send()
        Exit Sub
err_outlook:
        MsgBox("ERROR in sending mail through Outlook " & Err.Description, MsgBoxStyle.Critical, "EMAIL ERROR")
    End Sub

    ''' <summary>
    ''' The letterhead as HTML: the letterhead picture laid out as in the order's HTML
    ''' (listForm.GetHTMLMessage), then the business lines of HEAD0.
    ''' </summary>
    Public Function letterheadhtml() As String
        Dim hTmlString As New HTMLProducer.HTMLMake
        Dim i As Integer

        ' Any failing step is skipped, so a partial letterhead is still returned.
        On Error Resume Next

        hTmlString.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        hTmlString.ColumnHeaderWidths(New Integer() {100, 0})
        hTmlString.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        HEAD0(0).textdata0 = "lheadpic.jpg" : HEAD0(0).width0 = "650" : HEAD0(0).height0 = "165"
        If Not System.IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
            HEAD0(0).textdata0 = "white.jpg" : HEAD0(0).width0 = "360" : HEAD0(0).height0 = "10"
        End If
        If NetPath = "" Then
            hTmlString.TableHeaderCaptions(New String() {hTmlString.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            hTmlString.TableHeaderCaptions(New String() {hTmlString.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        ' The business lines in their colour, bold as set.
        For i = 1 To 8
            If Trim(HEAD0(i).textdata0) <> "" Then
                hTmlString.TableAddInlineRow(New String() {hTmlString.HTMLSpecialFontString("<font color=" & Trim(HEAD0(i).colorname0) & ">" & Trim(HEAD0(i).textdata0), Trim(HEAD0(i).fontname0), 3, IIf(Trim(HEAD0(i).boldtype0) = "1", HTMLProducer.HTMLFontStyle.Strong, HTMLProducer.HTMLFontStyle.Normal)), ""})
            End If
        Next
        hTmlString.EndTable()
        hTmlString.WriteSpace()

        Return hTmlString.HTML
    End Function

End Class
