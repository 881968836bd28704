' Stand-in for Outlook (Interop.Outlook.Application, ProgId "Outlook.Application"), a host program
' that can't be had here. Written from the late-bound calls of EmailForm.SendOutlookEmail and no
' more. Each mail it is asked to send is written as a .eml file into the folder "outbox" of the
' data folder (the working folder), so a run can be seen.
Namespace Interop.Outlook

    <System.Runtime.InteropServices.ProgId("Outlook.Application")>
    Public Class Application
        Public Function CreateItem(ByVal itemType As Integer) As MailItem
            Return New MailItem
        End Function
    End Class

    Public Class MailItem
        Public Property [To] As String = ""
        Public Property Subject As String = ""
        Public Property HTMLBody As String = ""
        ''' <summary>Paths of the files to attach.</summary>
        Public ReadOnly Property Attachments As New System.Collections.Generic.List(Of String)

        Public Sub Send()
            Dim outbox = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory(), "outbox")
            System.IO.Directory.CreateDirectory(outbox)
            Using mail As New System.Net.Mail.MailMessage
                mail.From = New System.Net.Mail.MailAddress("outlook@localhost")
                mail.To.Add([To])
                mail.Subject = Subject
                mail.Body = HTMLBody
                mail.IsBodyHtml = True
                For Each f In Attachments
                    mail.Attachments.Add(New System.Net.Mail.Attachment(f))
                Next
                Dim writer As New System.Net.Mail.SmtpClient With {.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = outbox}
                writer.Send(mail)
            End Using
        End Sub
    End Class

End Namespace
