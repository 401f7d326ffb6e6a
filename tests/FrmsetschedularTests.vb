''' <summary>
''' Opens Frmsetschedular as the example does, works its controls and reads the shared fields it
''' writes. Saved accounts and the cache file live under a temporary XDG_DATA_HOME.
''' </summary>
Public Class FrmsetschedularTests
    Implements IDisposable

    ''' <summary>
    ''' Each test class instance gets its own random folder under the temp path, so saved accounts
    ''' and cache files from one test never reach another.
    ''' </summary>
    Private ReadOnly dataHome As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly dataFolder As String = IO.Path.Combine(dataHome, "Chatsup")

    Public Sub New()
        ' The Chatsup folder is created before any dialog opens, so WriteAccounts and the cache
        ' test can write into it straight away.
        IO.Directory.CreateDirectory(dataFolder)
        ' On Unix, .NET builds LocalApplicationData from XDG_DATA_HOME, so pointing it at the
        ' temporary tree keeps the program's data folder out of the real profile.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form list is copied first because disposing a form removes it from
        ' Application.OpenForms, and changing a collection while enumerating it throws; this also
        ' leaves no open form for the next test's MessageFrom search.
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToList()
            dialog.Dispose()
        Next
        IO.Directory.Delete(dataHome, True)
    End Sub

    Private Function Open(layout As String) As Frmsetschedular
        ' The layout flag is set before the dialog is created and shown: "" gives the WhatsApp
        ' layout and "1" the SMS one.
        LicenseSettings.issmsbtn = layout
        Dim dialog As New Frmsetschedular
        ' Show runs inside MessageFrom, so a message box raised while the form loads would be
        ' caught, and the assertion requires that none appears.
        Assert.Equal("", MessageFrom(AddressOf dialog.Show))
        Return dialog
    End Function

    ''' <summary>Runs an action and returns the text of the message box it showed, or "".</summary>
    Private Function MessageFrom(action As Action) As String
        Dim shown As String = ""
        ' A WinForms timer ticks on the UI thread; a modal message box keeps pumping messages, so
        ' the tick runs while the action is still blocked inside that box.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                ' The box is found by the framework's internal form type name, and its text is
                ' read from a private field, because the public API exposes neither.
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                If box IsNot Nothing Then
                    shown = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                    ' Closing the box ends its modal loop, so the action returns; if no box
                    ' appears, shown stays "".
                    box.Close()
                End If
            End Sub
        closer.Start()
        action()
        ' The timer is disposed as soon as the action returns, so it cannot close a box raised
        ' later by another call.
        closer.Dispose()
        Return shown
    End Function

    Private Function Submit(dialog As Frmsetschedular) As String
        Return MessageFrom(AddressOf dialog.btnsubmit.PerformClick)
    End Function

    ''' <summary>Raises a control's event as the framework does, through its protected On method.</summary>
    Private Sub Raise(box As Control, onMethod As String, e As EventArgs)
        ' The method is looked up on Control itself, so any derived box works; passing the
        ' caller's args object lets it read what the handlers set, such as Handled.
        GetType(Control).GetMethod(onMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
    End Sub

    ''' <summary>Types one key into a box and tells whether the box took it.</summary>
    Private Function Takes(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        Raise(box, "OnKeyPress", e)
        ' A KeyPress handler rejects a key by setting Handled, so Not Handled means the key would
        ' have been typed.
        Return Not e.Handled
    End Function

    Private Sub Pump(seconds As Double, done As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(seconds)
        ' DoEvents lets timers, tooltips and redraws run; the loop ends at the deadline or as soon
        ' as done returns True, and the 20 ms sleep keeps it from spinning.
        While DateTime.Now < until AndAlso Not done()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Sub WriteAccounts(ParamArray names As String())
        ' The root and element names follow what XmlSerializer expects for a List(Of
        ' AccountDetail). Names are inserted as they are, so they must contain no XML special
        ' characters.
        IO.File.WriteAllText(IO.Path.Combine(dataFolder, "Accounts.xml"),
            "<ArrayOfAccountDetail>" & String.Concat(names.Select(Function(n) "<AccountDetail><AccountName>" & n & "</AccountName><AccountPath>profiles\" & n & "</AccountPath></AccountDetail>")) & "</ArrayOfAccountDetail>")
    End Sub

    <Fact>
    Public Sub OpensForWhatsAppWithSavedAccountsInOrder()
        WriteAccounts("Sales", "Support", "Home")
        ' Ticks are taken before the dialog opens, so the default schedule date it writes must
        ' fall between this moment and the assertion.
        Dim before = DateTime.Now.Ticks
        Dim dialog = Open("")
        Assert.Equal("Send or Schedule WhatsApp", dialog.Text)
        Assert.Equal("Schedule WhatsApp Date and Time", dialog.GroupBox1.Text)
        Assert.True(dialog.pnlwhatsappswtich.Visible)
        Assert.False(dialog.pnlcampaigncountry.Visible)
        Assert.Equal({"Sales", "Support", "Home"}, dialog.chkaccountlist.Items.Cast(Of String)())
        Assert.Equal(New Size(32, 32), dialog.Icon.Size)
        Assert.True(dialog.rdbsendnow.Checked)
        Assert.Equal("1", LicenseSettings.frmscheduledvalues)
        Assert.InRange(CLng(LicenseSettings.scheduledate), before, DateTime.Now.Ticks)
    End Sub

    <Fact>
    Public Sub OpensWithNoAccountsWhenNoFileIsSaved()
        ' No Accounts.xml is written here, so LoadAccount finds no file and the list stays empty.
        Assert.Empty(Open("").chkaccountlist.Items)
    End Sub

    <Fact>
    Public Sub OpensForSmsWithCampaignPanel()
        Dim dialog = Open("1")
        Assert.Equal("Send or Schedule SMS", dialog.Text)
        Assert.Equal("Schedule SMS Date and Time", dialog.GroupBox1.Text)
        Assert.True(dialog.pnlcampaigncountry.Visible)
        ' The campaign panel must lie wholly inside the client area, so none of it is cut off.
        Assert.True(dialog.ClientRectangle.Contains(dialog.pnlcampaigncountry.Bounds))
        Assert.False(dialog.pnlbuttons.Visible)
        Assert.False(dialog.pnlwhatsappswtich.Visible)
        Assert.Equal(New Size(523, 382), dialog.Size)
        ' The default campaign name ends in a timestamp, e.g. "Campaign - 05.03.2024 14.30".
        Assert.Matches("^Campaign - \d\d\.\d\d\.\d{4} \d\d\.\d\d$", dialog.txtcampaign.Text)
    End Sub

    <Fact>
    Public Sub SendLaterStoresThePickedDateWithinTenDays()
        Dim before = DateTime.Now
        Dim dialog = Open("")
        Assert.False(dialog.DateTimePicker1.Enabled)
        dialog.rdbsendlater.PerformClick()
        Assert.Equal("2", LicenseSettings.frmscheduledvalues)
        Assert.True(dialog.DateTimePicker1.Enabled)
        ' Send later limits the picker to a window that starts at the current time and ends ten
        ' days later.
        Assert.InRange(dialog.DateTimePicker1.MinDate, before, DateTime.Now)
        Assert.InRange(dialog.DateTimePicker1.MaxDate, before.AddDays(10), DateTime.Now.AddDays(10))
        Dim later = DateTime.Now.AddDays(2)
        dialog.DateTimePicker1.Value = later
        ' Changing the picker writes its ticks to scheduledate at once, before any submit.
        Assert.Equal(later.Ticks.ToString(), LicenseSettings.scheduledate)
        Assert.Equal("", Submit(dialog))
        Assert.Equal("2", LicenseSettings.frmscheduledvalues)
        Assert.Equal(later.Ticks.ToString(), LicenseSettings.scheduledate)
    End Sub

    <Fact>
    Public Sub SendNowLocksThePickerAtTheCurrentTime()
        Dim dialog = Open("")
        dialog.rdbsendlater.PerformClick()
        dialog.DateTimePicker1.Value = DateTime.Now.AddDays(2)
        ' The timestamp is taken after a future date is set, so the range check proves Send now
        ' moved the date back to the current time.
        Dim before = DateTime.Now.Ticks
        dialog.rdbsendnow.PerformClick()
        Assert.Equal("1", LicenseSettings.frmscheduledvalues)
        Assert.False(dialog.DateTimePicker1.Enabled)
        Assert.InRange(CLng(LicenseSettings.scheduledate), before, DateTime.Now.Ticks)
    End Sub

    <Fact>
    Public Sub TimerMovesAPickerThatFellBehindUpToNow()
        Dim dialog = Open("")
        dialog.rdbsendlater.PerformClick()
        ' The picker rejects a Value below MinDate, so MinDate is lowered by an hour to allow a
        ' time five minutes in the past.
        dialog.DateTimePicker1.MinDate = DateTime.Now.AddHours(-1)
        dialog.DateTimePicker1.Value = DateTime.Now.AddMinutes(-5)
        Dim before = DateTime.Now
        ' The test pumps messages for up to 2 seconds until the dialog's timer moves the picker
        ' forward to at least the current time.
        Pump(2, Function() dialog.DateTimePicker1.Value >= before)
        Assert.InRange(dialog.DateTimePicker1.Value, before, DateTime.Now)
        Assert.Equal(dialog.DateTimePicker1.Value.Ticks.ToString(), LicenseSettings.scheduledate)
    End Sub

    <Fact>
    Public Sub SmsSubmitAsksForCountryCodeThenCampaignName()
        Dim dialog = Open("1")
        ' With both fields empty, the first message names the country code, which shows the order
        ' of the checks.
        dialog.txtcampaign.Text = ""
        Assert.Equal("Please Enter your Country Code", Submit(dialog))
        dialog.txtcountrycode.Text = "91"
        Assert.Equal("Please Enter your Campaign Name", Submit(dialog))
        ' A refused submit keeps the dialog open; only a successful one hides it.
        Assert.True(dialog.Visible)
        dialog.txtcampaign.Text = "Spring sale"
        Assert.Equal("", Submit(dialog))
        Assert.False(dialog.Visible)
        Assert.Equal("91", LicenseSettings.countrycode)
        Assert.Equal("Spring sale", LicenseSettings.campaignname)
        Assert.Equal("1", LicenseSettings.frmscheduledvalues)
    End Sub

    <Fact>
    Public Sub CountryCodeTakesDigitsOnly()
        Dim box = Open("1").txtcountrycode
        Assert.True(Takes(box, "4"c))
        Assert.True(Takes(box, ControlChars.Back))
        Assert.False(Takes(box, "+"c))
        Assert.Equal(3, box.MaxLength)
    End Sub

    <Fact>
    Public Sub AccountSwitchSubmitStoresTickedPositions()
        WriteAccounts("Sales", "Support", "Home")
        Dim dialog = Open("")
        dialog.chkaccountlist.SetItemChecked(0, True)
        dialog.chkaccountlist.SetItemChecked(2, True)
        dialog.txtswitchaftermsg.Text = "30"
        Assert.Equal("", Submit(dialog))
        ' The ticked positions are written as zero-based indexes joined by commas: items 0 and 2
        ' give "0,2".
        Assert.Equal("0,2", LicenseSettings.AccountSwitchIds)
        Assert.Equal("30", LicenseSettings.aftermessageswtich)
        Submit(Open(""))
        ' Shared fields outlive each dialog, so a submit with nothing ticked must overwrite the
        ' earlier "0,2" with "".
        Assert.Equal("", LicenseSettings.AccountSwitchIds)
    End Sub

    <Fact>
    Public Sub SwitchAfterTakesDigitsAndRisesToFive()
        Dim box = Open("").txtswitchaftermsg
        Assert.True(Takes(box, "9"c))
        Assert.False(Takes(box, "a"c))
        box.Text = "3"
        ' On leaving the box, a value below 5 is raised to 5, while an empty box stays empty.
        Raise(box, "OnLeave", EventArgs.Empty)
        Assert.Equal("5", box.Text)
        box.Text = ""
        Raise(box, "OnLeave", EventArgs.Empty)
        Assert.Equal("", box.Text)
    End Sub

    <Fact>
    Public Sub ButtonMessageStoresPhoneUrlAndDefaultLabels()
        Dim dialog = Open("")
        dialog.chkconfirm.Checked = True
        dialog.txtbuttoncall.Text = "919876543210"
        dialog.txturlbutton.Text = "https://shop.example.com/offers"
        ' Empty labels are replaced at submit by "Call Us" and "Visit Us".
        dialog.txtcallbuttonlabel.Text = ""
        dialog.txturlbuttonlabel.Text = ""
        Assert.Equal("", Submit(dialog))
        Assert.True(Whatsapp.sendbuttonmessage)
        Assert.Equal("919876543210", Whatsapp.phoneNumberbuttontext)
        Assert.Equal("https://shop.example.com/offers", Whatsapp.urlbuttontext)
        Assert.Equal("Call Us", Whatsapp.phoneNumberbuttonlabel)
        Assert.Equal("Visit Us", Whatsapp.urlbuttonlabel)
    End Sub

    <Fact>
    Public Sub ButtonMessageRefusesABadUrlAndClearsWhenUnticked()
        Dim dialog = Open("")
        dialog.chkconfirm.Checked = True
        dialog.txtbuttoncall.Text = "12345"
        dialog.txturlbutton.Text = "shop example"
        dialog.txturlbuttonlabel.Text = "Shop"
        ' "shop example" is refused as a URL, and the dialog stays open.
        Assert.Equal("Please enter a valid url", Submit(dialog))
        Assert.True(dialog.Visible)
        dialog.chkconfirm.Checked = False
        ' Once the box is unticked, submit clears the phone and URL texts but keeps a label the
        ' user typed.
        Assert.Equal("", Submit(dialog))
        Assert.False(Whatsapp.sendbuttonmessage)
        Assert.Equal("", Whatsapp.phoneNumberbuttontext)
        Assert.Equal("", Whatsapp.urlbuttontext)
        Assert.Equal("Shop", Whatsapp.urlbuttonlabel)
    End Sub

    <Fact>
    Public Sub PhoneOnButtonTakesDigitsAndOneDot()
        Dim box = Open("").txtbuttoncall
        Assert.True(Takes(box, "5"c))
        Assert.False(Takes(box, "x"c))
        Assert.True(Takes(box, "."c))
        box.Text = "12.5"
        ' A dot is accepted only while the text has none, so "12.5" refuses a second one.
        Assert.False(Takes(box, "."c))
    End Sub

    <Fact>
    Public Sub ClearCacheDeletesXpathDetailsAndToleratesItsAbsence()
        Dim cache = IO.Path.Combine(dataFolder, "XpathDetails.xml")
        IO.File.WriteAllText(cache, "<xpaths />")
        Dim dialog = Open("")
        dialog.chkclearwhatsapppath.Checked = True
        Assert.Equal("", Submit(dialog))
        Assert.False(IO.File.Exists(cache))
        Assert.False(dialog.Visible)
        ' A second dialog is submitted with the cache file already gone, and it must still close
        ' without a message.
        dialog = Open("")
        dialog.chkclearwhatsapppath.Checked = True
        Assert.Equal("", Submit(dialog))
        Assert.False(dialog.Visible)
    End Sub

    <Fact>
    Public Sub CancelOrCloseLeavesThree()
        Open("").btnCancel.PerformClick()
        Assert.Equal("3", LicenseSettings.frmscheduledvalues)
        ' Closing the window without a button must also leave "3".
        Open("").Close()
        Assert.Equal("3", LicenseSettings.frmscheduledvalues)
    End Sub

    <Fact>
    Public Sub CloseAfterARefusedSubmitLeavesThree()
        Dim dialog = Open("1")
        dialog.txtcountrycode.Text = ""
        Assert.Equal("Please Enter your Country Code", Submit(dialog))
        dialog.Close()
        Assert.Equal("3", LicenseSettings.frmscheduledvalues)
    End Sub

    <Fact>
    Public Sub HoverOnButtonInfoShowsTheTemplateTooltip()
        Dim dialog = Open("")
        Dim popup As Size, drawn As Rectangle
        AddHandler dialog.ToolTip1.Popup, Sub(s, e) popup = e.ToolTipSize
        AddHandler dialog.ToolTip1.Draw, Sub(s, e) drawn = e.Bounds
        ' Xvfb has no window manager, so no form becomes active; ShowAlways lets the tip show anyway.
        dialog.ToolTip1.ShowAlways = True
        ' The cursor is parked away from the label and messages are pumped first, so the move onto
        ' Label10 counts as a fresh hover.
        Cursor.Position = Point.Empty
        Pump(0.3, Function() False)
        Cursor.Position = dialog.Label10.PointToScreen(New Point(5, 5))
        Pump(3, Function() Not drawn.IsEmpty)
        Dim template = dialog.PictureBox1.Image.Size
        ' The tip is sized to the template image plus 50 pixels each way, e.g. a 400x300 image
        ' gives a 450x350 tip, and Draw must use that same size.
        Assert.Equal(template + New Size(50, 50), popup)
        Assert.Equal(popup, drawn.Size)
    End Sub
End Class
