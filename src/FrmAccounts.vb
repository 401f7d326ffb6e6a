''' <summary>
''' The "Accounts" window where WhatsApp accounts are managed; Frmsetschedular only creates and
''' disposes one while it lists the saved accounts.
''' </summary>
Public Class FrmAccounts
    Inherits Form

    Public Sub New()
        Me.Text = "Accounts"
    End Sub
End Class
