''' <summary>
''' Collects how and when a batch of messages is sent and hands the choices to the rest of the
''' program through shared fields on LicenseSettings and Whatsapp rather than through return values.
''' Load picks the SMS or chat layout from LicenseSettings.issmsbtn and fills the account list.
''' While the form is open, the radio handlers, the date picker and the timer keep
''' frmscheduledvalues and scheduledate current. Submit validates the input, writes the button,
''' campaign or account-switch settings, then closes. frmscheduledvalues ends as "1" for send now,
''' "2" for later, or "3" for any other close, which depends on submit clearing isClosedClicked
''' before Close runs.
''' </summary>
Public Class Frmsetschedular
    ''' <summary>
    ''' Send-now mode locks the picker, resets it to the current time and stores its ticks, so the
    ''' stored date is never an earlier future choice.
    ''' </summary>
    Private Sub rdbsendnow_CheckedChanged(sender As Object, e As EventArgs) Handles rdbsendnow.CheckedChanged
        DateTimePicker1.Enabled = False
        LicenseSettings.frmscheduledvalues = "1"
        cmbtimezone.Enabled = False
        DateTimePicker1.Value = DateTime.Now
        cmbtimezone.SelectedItem = TimeZoneInfo.Local
        LicenseSettings.scheduledate = DateTimePicker1.Value.Ticks.ToString()
    End Sub
    ''' <summary>
    ''' Send-later mode stores the picker's current ticks; later edits reach scheduledate through
    ''' DateTimePicker1_ValueChanged.
    ''' </summary>
    Private Sub rdbsendlater_CheckedChanged(sender As Object, e As EventArgs) Handles rdbsendlater.CheckedChanged
        DateTimePicker1.Enabled = True
        LicenseSettings.frmscheduledvalues = "2"
        cmbtimezone.Enabled = True
        LicenseSettings.scheduledate = DateTimePicker1.Value.Ticks.ToString()
    End Sub

    Private Sub setschedular_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        chkclearwhatsapppath.Checked = False
        ToolTip1.SetToolTip(PictureBox1, "Enter the email address through which you have made the payment on the vendor.example website.")
        ToolTip2.SetToolTip(Label12, "Only tick this checkbox if your WhatsApp messages are not going properly, else keep it unchecked.")
        AddHandler Me.ToolTip1.Popup, AddressOf ToolTip1_Popup
        Try
            bindAccounts()
            isClosedClicked = True
            Me.cmbtimezone.DataSource = TimeZoneInfo.GetSystemTimeZones()
            Me.cmbtimezone.SelectedItem = TimeZoneInfo.Local
            ' Checking the radio here runs rdbsendnow_CheckedChanged before MinDate and MaxDate
            ' are set, so scheduledate already holds the current time when the form appears.
            rdbsendnow.Checked = True
            rdbsendlater.Checked = False
            LicenseSettings.frmscheduledvalues = "1"
            ' Limits a schedule to the span from now to ten days ahead; the picker clamps values
            ' outside it.
            DateTimePicker1.MinDate = DateTime.Now
            DateTimePicker1.MaxDate = DateTime.Now.AddDays(10)
            DateTimePicker1.Enabled = False
            cmbtimezone.Enabled = False
            txtcampaign.Text = "Campaign - " & DateTime.Now.ToString("dd.MM.yyyy hh.mm")
            ' "1" selects the SMS layout: the campaign panel is shown at the top, the button-message
            ' panel is hidden, the form shrinks and the buttons move to fixed positions; any other
            ' value keeps the designer layout with the account-switch panel.
            If LicenseSettings.issmsbtn = "1" Then
                GroupBox1.Text = "Schedule SMS Date and Time"
                Me.Text = "Send or Schedule SMS"
                GroupBox2.Visible = True
                pnlcampaigncountry.Visible = True
                pnlcampaigncountry.Size = New Size(487, 117)
                pnlcampaigncountry.Location = New Point(12, 13)
                pnlbuttons.Visible = False
                Me.Size = New Size(523, 382)
                pnlsendschedule.Location = New Point(12, 139)
                pnlwhatsappswtich.Visible = False
                btnCancel.Location = New Point(300, 300)
                btnsubmit.Location = New Point(400, 300)
            Else
                pnlwhatsappswtich.Visible = True
                GroupBox1.Text = "Schedule WhatsApp Date and Time"
                Me.Text = "Send or Schedule WhatsApp"
                GroupBox2.Visible = False
                pnlcampaigncountry.Visible = False
            End If
            ' The icon path is built from the executable's folder, so any working directory finds it.
            Me.Icon = New Icon(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Images", "favicon.ico"), 32, 32)
        Catch ex As Exception
            ' Any load failure shows the stack trace and leaves the form open with whatever was
            ' set so far.
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the checklist with account names in the order LoadAccount returns them; submit saves
    ''' the checked positions, not names or paths. A load error leaves the list empty or partly
    ''' filled.
    ''' </summary>
    Public Sub bindAccounts()
        Try
            chkaccountlist.Items.Clear()
            Using addForm As New FrmAccounts
                For Each accountDetail In WhatsappBulkSenderModule.LoadAccount()
                    chkaccountlist.Items.Add(accountDetail.AccountName)
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cleared by btnsubmit_Click just before it closes the form; while it stays True, FormClosed
    ''' records the close as a cancel ("3").
    ''' </summary>
    Dim isClosedClicked = True
    Private Sub btnsubmit_Click(sender As Object, e As EventArgs) Handles btnsubmit.Click
        Try
            ' Reads the picker again so the stored ticks match what is on screen at submit time.
            LicenseSettings.scheduledate = DateTimePicker1.Value.Ticks.ToString()

            ' Resets the shared button fields first, so values from an earlier submit never carry
            ' over when the box is unchecked.
            Whatsapp.sendbuttonmessage = False
            Whatsapp.phoneNumberbuttontext = ""
            Whatsapp.phoneNumberbuttonlabel = "Call Us"

            Whatsapp.urlbuttontext = ""
            Whatsapp.urlbuttonlabel = "Visit Us"

            ' Blank labels fall back to the defaults set just above.
            If Not String.IsNullOrEmpty(txtcallbuttonlabel.Text) Then
                Whatsapp.phoneNumberbuttonlabel = txtcallbuttonlabel.Text
            End If
            If Not String.IsNullOrEmpty(txturlbuttonlabel.Text) Then
                Whatsapp.urlbuttonlabel = txturlbuttonlabel.Text
            End If

            If chkconfirm.Checked = True Then
                Whatsapp.sendbuttonmessage = True
                If Not String.IsNullOrEmpty(txturlbutton.Text) Then
                    If Not Uri.IsWellFormedUriString(txturlbutton.Text, UriKind.Absolute) Then
                        MessageBox.Show("Please enter a valid url")
                        Exit Sub
                    End If
                End If
                Whatsapp.phoneNumberbuttontext = txtbuttoncall.Text

                Whatsapp.urlbuttontext = txturlbutton.Text
            Else
                Whatsapp.phoneNumberbuttontext = ""
                Whatsapp.urlbuttontext = ""
            End If

            If LicenseSettings.issmsbtn = "1" Then
                ' The country code is checked before the campaign name, so only the first missing
                ' field is reported.
                If txtcountrycode.Text = "" Then
                    MessageBox.Show("Please Enter your Country Code")
                    Exit Sub
                ElseIf txtcampaign.Text = "" Then
                    MessageBox.Show("Please Enter your Campaign Name")
                    Exit Sub
                End If
                LicenseSettings.countrycode = txtcountrycode.Text
                LicenseSettings.campaignname = txtcampaign.Text
            Else
                Dim accswitchids As String = ""
                ' Builds a comma list of checked positions: ticking items 0 and 2 gives "0,2," and
                ' TrimEnd makes it "0,2"; with nothing ticked it is "".
                If chkaccountlist.CheckedIndices.Count > 0 Then
                    For i = 0 To chkaccountlist.CheckedIndices.Count() - 1
                        accswitchids = accswitchids & chkaccountlist.CheckedIndices(i).ToString() & ","
                    Next
                End If
                LicenseSettings.AccountSwitchIds = accswitchids.TrimEnd(",")
                LicenseSettings.aftermessageswtich = txtswitchaftermsg.Text
            End If
            ' This deletion is all the "clear cache" checkbox does; the existence check means a
            ' missing file raises no error.
            If chkclearwhatsapppath.Checked Then
                If IO.File.Exists(WhatsappBulkSenderModule.GetDataProfile & "\XpathDetails.xml") Then
                    IO.File.Delete(WhatsappBulkSenderModule.GetDataProfile & "\XpathDetails.xml")
                End If
            End If
            ' An exception anywhere above is caught below: its message is shown and the form stays open.
            isClosedClicked = False
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        LicenseSettings.scheduledate = DateTimePicker1.Value.Ticks().ToString()
    End Sub

    ''' <summary>
    ''' Cancel sets the result to "3" directly, whatever isClosedClicked holds.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DateTimePicker1.Enabled = False
        LicenseSettings.frmscheduledvalues = "3"
        Me.Close()
    End Sub

    Private Sub Frmsetschedular_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        DateTimePicker1.Enabled = False
        ' Only a close that did not come through submit overwrites the mode with "3".
        If isClosedClicked = True Then
            LicenseSettings.frmscheduledvalues = "3"
        End If
        Me.Close()
    End Sub

    Dim currTime As DateTime
    ''' <summary>
    ''' Each tick moves a picker value that has fallen behind the clock up to now, using only the
    ''' minutes component of the difference: picker 10:00 and clock 10:03 give 3, so the value
    ''' becomes 10:03.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        currTime = DateTime.Now
        Dim minutes As Integer = (currTime - DateTimePicker1.Value).Minutes
        If minutes > 0 Then
            DateTimePicker1.Value = currTime
        End If
    End Sub

    ''' <summary>
    ''' Digits and control keys such as backspace pass; every other keystroke is dropped.
    ''' </summary>
    Private Sub txtcountrycode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcountrycode.KeyPress
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Frmsetschedular_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
    End Sub

    ''' <summary>
    ''' Only backspace and ASCII digits 48–57 pass, so with MaxLength 3 the box holds a plain
    ''' number of up to three digits.
    ''' </summary>
    Private Sub txtswitchaftermsg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtswitchaftermsg.KeyPress
        If e.KeyChar <> ControlChars.Back Then
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtswitchaftermsg_Leave(sender As Object, e As EventArgs) Handles txtswitchaftermsg.Leave
        ' Raises any value below 5 to 5, so "3" becomes "5", and so does pasted text that is no
        ' number; empty text is left alone.
        Dim switchafter As Integer
        If Not String.IsNullOrEmpty(Me.txtswitchaftermsg.Text) AndAlso (Not Integer.TryParse(Me.txtswitchaftermsg.Text, switchafter) OrElse switchafter < 5) Then
            Me.txtswitchaftermsg.Text = "5"
        End If
    End Sub
    ''' <summary>
    ''' Allows digits, control keys and a dot, but only when the text has no dot yet.
    ''' </summary>
    Private Sub txtbuttoncall_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbuttoncall.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "." Then
            e.Handled = True
        End If

        ' only allow one decimal point
        If e.KeyChar = "." AndAlso CType(sender, TextBox).Text.IndexOf("."c) > -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' ToolTip1 is owner-drawn: this clears it to white and draws the template image at its own
    ''' size.
    ''' </summary>
    Private Sub ToolTip1_Draw(sender As Object, e As DrawToolTipEventArgs) Handles ToolTip1.Draw
        e.DrawBackground()
        e.Graphics.Clear(Color.White)
        e.Graphics.DrawImage(My.Resources.buttonTemplate, 0, 0, My.Resources.buttonTemplate.Width(), My.Resources.buttonTemplate.Height())
    End Sub

    ''' <summary>
    ''' Sizes the popup to the image plus 50 pixels each way, so a 100×40 image gives 150×90;
    ''' without the image the tooltip is cancelled.
    ''' </summary>
    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup
        Dim template = My.Resources.buttonTemplate

        If template IsNot Nothing Then
            e.ToolTipSize = New Size(template.Width + 50, template.Height + 50)
        Else
            e.Cancel = True
        End If

    End Sub
End Class
