''' <summary>
''' Shared fields for the button message that Frmsetschedular sets at submit.
''' </summary>
Public Class Whatsapp
    Public Shared sendbuttonmessage As Boolean
    Public Shared phoneNumberbuttontext As String
    Public Shared phoneNumberbuttonlabel As String
    Public Shared urlbuttontext As String
    Public Shared urlbuttonlabel As String
End Class
