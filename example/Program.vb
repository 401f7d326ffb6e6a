''' <summary>
''' Does the caller's part for Frmsetschedular: picks the layout, shows the dialog and prints
''' what it wrote. Start it with "sms" for the SMS layout.
''' </summary>
Module Program
    Sub Main(args As String())
        If args.Length > 0 AndAlso args(0) = "sms" Then
            LicenseSettings.issmsbtn = "1"
        End If
        Dim dialog As New Frmsetschedular
        dialog.ShowDialog()
        Console.WriteLine("frmscheduledvalues=" & LicenseSettings.frmscheduledvalues)
        Console.WriteLine("scheduledate=" & LicenseSettings.scheduledate)
        Console.WriteLine("countrycode=" & LicenseSettings.countrycode)
        Console.WriteLine("campaignname=" & LicenseSettings.campaignname)
        Console.WriteLine("AccountSwitchIds=" & LicenseSettings.AccountSwitchIds)
        Console.WriteLine("aftermessageswtich=" & LicenseSettings.aftermessageswtich)
        Console.WriteLine("sendbuttonmessage=" & Whatsapp.sendbuttonmessage)
        Console.WriteLine("phoneNumberbuttontext=" & Whatsapp.phoneNumberbuttontext)
        Console.WriteLine("phoneNumberbuttonlabel=" & Whatsapp.phoneNumberbuttonlabel)
        Console.WriteLine("urlbuttontext=" & Whatsapp.urlbuttontext)
        Console.WriteLine("urlbuttonlabel=" & Whatsapp.urlbuttonlabel)
    End Sub
End Module
