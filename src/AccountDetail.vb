''' <summary>
''' One saved WhatsApp account, as stored in Accounts.xml.
''' </summary>
Public Class AccountDetail
    Public Property AccountName As String
    Public Property AccountPath As String
End Class
