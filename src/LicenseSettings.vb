''' <summary>
''' Shared fields through which Frmsetschedular hands its choices to the rest of the program.
''' </summary>
Public Class LicenseSettings
    Public Shared frmscheduledvalues As String
    Public Shared scheduledate As String
    Public Shared issmsbtn As String
    Public Shared countrycode As String
    Public Shared campaignname As String
    Public Shared AccountSwitchIds As String
    Public Shared aftermessageswtich As String
End Class
