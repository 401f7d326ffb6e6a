''' <summary>
''' The program's data folder and the saved accounts kept in it.
''' </summary>
Public Module WhatsappBulkSenderModule
    Public Function GetDataProfile() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Chatsup"
    End Function

    ''' <summary>
    ''' Reads Accounts.xml from the data folder in the file's order; no file gives an empty list.
    ''' </summary>
    Public Function LoadAccount() As List(Of AccountDetail)
        Dim path As String = GetDataProfile() & "\Accounts.xml"
        If Not IO.File.Exists(path) Then
            Return New List(Of AccountDetail)
        End If
        Using reader As New IO.StreamReader(path)
            Return CType(New Xml.Serialization.XmlSerializer(GetType(List(Of AccountDetail))).Deserialize(reader), List(Of AccountDetail))
        End Using
    End Function
End Module
