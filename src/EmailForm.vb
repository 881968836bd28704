Public Class EmailForm

    Public Enum EmailModError
        None = 0
    End Enum

    Public Host As String
    Public From As String
    Public [To] As String
    Public Subject As String
    Public Message As String
    Public HTMLMessage As Boolean
    Public Attachments() As String
    Public attachLHeadFile As Boolean

    Public Function SendSMTPEmail(ByVal host As String, ByVal message As String, ByVal html As Boolean, ByVal from As String, ByVal sendTo As String, ByVal subject As String, ByVal attachments() As String) As EmailModError
        Return EmailModError.None
    End Function

    Public Sub SendOutlookEmail(ByVal message As String, ByVal html As Boolean, ByVal sendTo As String, ByVal subject As String, ByVal attachments() As String)
    End Sub

    Public Function letterheadhtml() As String
        Return ""
    End Function

End Class
