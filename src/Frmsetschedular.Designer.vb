<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmsetschedular
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.rdbsendnow = New System.Windows.Forms.RadioButton()
        Me.rdbsendlater = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btnsubmit = New System.Windows.Forms.Button()
        Me.cmbtimezone = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtcountrycode = New System.Windows.Forms.TextBox()
        Me.txtcampaign = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlcampaigncountry = New System.Windows.Forms.Panel()
        Me.pnlsendschedule = New System.Windows.Forms.Panel()
        Me.pnlwhatsappswtich = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkaccountlist = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtswitchaftermsg = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txturlbuttonlabel = New System.Windows.Forms.TextBox()
        Me.txtcallbuttonlabel = New System.Windows.Forms.TextBox()
        Me.txturlbutton = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtbuttoncall = New System.Windows.Forms.TextBox()
        Me.chkconfirm = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlbuttons = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkclearwhatsapppath = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlcampaigncountry.SuspendLayout()
        Me.pnlsendschedule.SuspendLayout()
        Me.pnlwhatsappswtich.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlbuttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdbsendnow
        '
        Me.rdbsendnow.AutoSize = True
        Me.rdbsendnow.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbsendnow.Location = New System.Drawing.Point(16, 31)
        Me.rdbsendnow.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbsendnow.Name = "rdbsendnow"
        Me.rdbsendnow.Size = New System.Drawing.Size(95, 24)
        Me.rdbsendnow.TabIndex = 0
        Me.rdbsendnow.TabStop = True
        Me.rdbsendnow.Text = "Send Now"
        Me.rdbsendnow.UseVisualStyleBackColor = True
        '
        'rdbsendlater
        '
        Me.rdbsendlater.AutoSize = True
        Me.rdbsendlater.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbsendlater.Location = New System.Drawing.Point(151, 31)
        Me.rdbsendlater.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbsendlater.Name = "rdbsendlater"
        Me.rdbsendlater.Size = New System.Drawing.Size(102, 24)
        Me.rdbsendlater.TabIndex = 1
        Me.rdbsendlater.TabStop = True
        Me.rdbsendlater.Text = "Send Later"
        Me.rdbsendlater.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy hh:mm tt"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(16, 84)
        Me.DateTimePicker1.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(215, 25)
        Me.DateTimePicker1.TabIndex = 3
        '
        'btnsubmit
        '
        Me.btnsubmit.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(9, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.btnsubmit.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsubmit.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnsubmit.Location = New System.Drawing.Point(546, 673)
        Me.btnsubmit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnsubmit.Name = "btnsubmit"
        Me.btnsubmit.Size = New System.Drawing.Size(105, 37)
        Me.btnsubmit.TabIndex = 5
        Me.btnsubmit.Text = "Send"
        Me.btnsubmit.UseVisualStyleBackColor = False
        '
        'cmbtimezone
        '
        Me.cmbtimezone.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbtimezone.FormattingEnabled = True
        Me.cmbtimezone.Location = New System.Drawing.Point(248, 78)
        Me.cmbtimezone.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbtimezone.Name = "cmbtimezone"
        Me.cmbtimezone.Size = New System.Drawing.Size(352, 28)
        Me.cmbtimezone.TabIndex = 6
        Me.cmbtimezone.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(410, 673)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(103, 37)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbtimezone)
        Me.GroupBox1.Controls.Add(Me.rdbsendnow)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.rdbsendlater)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(17, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(615, 126)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Schedule SMS Date and Time"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtcountrycode)
        Me.GroupBox2.Controls.Add(Me.txtcampaign)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 4)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(615, 123)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Set Campaign and Country Code"
        '
        'txtcountrycode
        '
        Me.txtcountrycode.Location = New System.Drawing.Point(164, 73)
        Me.txtcountrycode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcountrycode.MaxLength = 3
        Me.txtcountrycode.Name = "txtcountrycode"
        Me.txtcountrycode.Size = New System.Drawing.Size(132, 25)
        Me.txtcountrycode.TabIndex = 3
        '
        'txtcampaign
        '
        Me.txtcampaign.Location = New System.Drawing.Point(164, 39)
        Me.txtcampaign.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcampaign.Name = "txtcampaign"
        Me.txtcampaign.Size = New System.Drawing.Size(273, 25)
        Me.txtcampaign.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Country Code : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Campaign Name : "
        '
        'pnlcampaigncountry
        '
        Me.pnlcampaigncountry.Controls.Add(Me.GroupBox2)
        Me.pnlcampaigncountry.Location = New System.Drawing.Point(297, 613)
        Me.pnlcampaigncountry.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlcampaigncountry.Name = "pnlcampaigncountry"
        Me.pnlcampaigncountry.Size = New System.Drawing.Size(29, 17)
        Me.pnlcampaigncountry.TabIndex = 10
        '
        'pnlsendschedule
        '
        Me.pnlsendschedule.Controls.Add(Me.GroupBox1)
        Me.pnlsendschedule.Location = New System.Drawing.Point(16, 13)
        Me.pnlsendschedule.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlsendschedule.Name = "pnlsendschedule"
        Me.pnlsendschedule.Size = New System.Drawing.Size(647, 140)
        Me.pnlsendschedule.TabIndex = 11
        '
        'pnlwhatsappswtich
        '
        Me.pnlwhatsappswtich.Controls.Add(Me.GroupBox3)
        Me.pnlwhatsappswtich.Location = New System.Drawing.Point(16, 377)
        Me.pnlwhatsappswtich.Name = "pnlwhatsappswtich"
        Me.pnlwhatsappswtich.Size = New System.Drawing.Size(649, 282)
        Me.pnlwhatsappswtich.TabIndex = 12
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.chkaccountlist)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtswitchaftermsg)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(615, 262)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Switch WhatsApp accounts"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(12, 241)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "and ""Add Account"""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(12, 213)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(524, 18)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = """To add more WhatsApp accounts, close this window and go to ""Accounts"" menu"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 27)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(228, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Note: For advanced users only."
        '
        'chkaccountlist
        '
        Me.chkaccountlist.FormattingEnabled = True
        Me.chkaccountlist.Location = New System.Drawing.Point(16, 101)
        Me.chkaccountlist.Name = "chkaccountlist"
        Me.chkaccountlist.ScrollAlwaysVisible = True
        Me.chkaccountlist.Size = New System.Drawing.Size(583, 104)
        Me.chkaccountlist.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(158, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "message"
        '
        'txtswitchaftermsg
        '
        Me.txtswitchaftermsg.Location = New System.Drawing.Point(116, 62)
        Me.txtswitchaftermsg.Margin = New System.Windows.Forms.Padding(4)
        Me.txtswitchaftermsg.MaxLength = 3
        Me.txtswitchaftermsg.Name = "txtswitchaftermsg"
        Me.txtswitchaftermsg.Size = New System.Drawing.Size(34, 25)
        Me.txtswitchaftermsg.TabIndex = 4
        Me.txtswitchaftermsg.Text = "20"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Switch after"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.txturlbuttonlabel)
        Me.GroupBox4.Controls.Add(Me.txtcallbuttonlabel)
        Me.GroupBox4.Controls.Add(Me.txturlbutton)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txtbuttoncall)
        Me.GroupBox4.Controls.Add(Me.chkconfirm)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(618, 197)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Set Buttons"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 150)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(418, 36)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Sometimes button messages will not appear on your own phone." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "But it will be shown o" & _
    "n the phone you sent the message."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(219, 26)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 23)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "(i)"
        Me.ToolTip1.SetToolTip(Me.Label10, "Enter the email address through which you have made the payment on the Lanbelor web" & _
        "site.")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.buttonTemplate
        Me.PictureBox1.Location = New System.Drawing.Point(340, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 24)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'txturlbuttonlabel
        '
        Me.txturlbuttonlabel.Location = New System.Drawing.Point(223, 113)
        Me.txturlbuttonlabel.Margin = New System.Windows.Forms.Padding(4)
        Me.txturlbuttonlabel.MaxLength = 15
        Me.txturlbuttonlabel.Name = "txturlbuttonlabel"
        Me.txturlbuttonlabel.Size = New System.Drawing.Size(109, 25)
        Me.txturlbuttonlabel.TabIndex = 9
        Me.txturlbuttonlabel.Text = "Visit Us"
        '
        'txtcallbuttonlabel
        '
        Me.txtcallbuttonlabel.Location = New System.Drawing.Point(223, 78)
        Me.txtcallbuttonlabel.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcallbuttonlabel.MaxLength = 15
        Me.txtcallbuttonlabel.Name = "txtcallbuttonlabel"
        Me.txtcallbuttonlabel.Size = New System.Drawing.Size(110, 25)
        Me.txtcallbuttonlabel.TabIndex = 8
        Me.txtcallbuttonlabel.Text = "Call Us"
        '
        'txturlbutton
        '
        Me.txturlbutton.Location = New System.Drawing.Point(340, 111)
        Me.txturlbutton.Margin = New System.Windows.Forms.Padding(4)
        Me.txturlbutton.MaxLength = 2000
        Me.txturlbutton.Name = "txturlbutton"
        Me.txturlbutton.Size = New System.Drawing.Size(259, 25)
        Me.txturlbutton.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 114)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 20)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "URL on button :"
        '
        'txtbuttoncall
        '
        Me.txtbuttoncall.Location = New System.Drawing.Point(341, 78)
        Me.txtbuttoncall.Margin = New System.Windows.Forms.Padding(4)
        Me.txtbuttoncall.MaxLength = 15
        Me.txtbuttoncall.Name = "txtbuttoncall"
        Me.txtbuttoncall.Size = New System.Drawing.Size(259, 25)
        Me.txtbuttoncall.TabIndex = 5
        '
        'chkconfirm
        '
        Me.chkconfirm.AutoSize = True
        Me.chkconfirm.Location = New System.Drawing.Point(6, 25)
        Me.chkconfirm.Name = "chkconfirm"
        Me.chkconfirm.Size = New System.Drawing.Size(211, 24)
        Me.chkconfirm.TabIndex = 0
        Me.chkconfirm.Text = "Add button with message"
        Me.chkconfirm.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 78)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(198, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Phone number on button :"
        '
        'pnlbuttons
        '
        Me.pnlbuttons.Controls.Add(Me.GroupBox4)
        Me.pnlbuttons.Location = New System.Drawing.Point(16, 160)
        Me.pnlbuttons.Name = "pnlbuttons"
        Me.pnlbuttons.Size = New System.Drawing.Size(649, 211)
        Me.pnlbuttons.TabIndex = 14
        '
        'ToolTip1
        '
        Me.ToolTip1.OwnerDraw = True
        '
        'chkclearwhatsapppath
        '
        Me.chkclearwhatsapppath.AutoSize = True
        Me.chkclearwhatsapppath.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkclearwhatsapppath.Location = New System.Drawing.Point(33, 683)
        Me.chkclearwhatsapppath.Name = "chkclearwhatsapppath"
        Me.chkclearwhatsapppath.Size = New System.Drawing.Size(190, 24)
        Me.chkclearwhatsapppath.TabIndex = 13
        Me.chkclearwhatsapppath.Text = "Clear WhatsApp Cache"
        Me.chkclearwhatsapppath.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(224, 684)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 23)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "(i)"
        Me.ToolTip2.SetToolTip(Me.Label12, "Only tick this checkbox if your WhatsApp messages are not going properly, else ke" & _
        "ep it unchecked.")
        '
        'Frmsetschedular
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 734)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkclearwhatsapppath)
        Me.Controls.Add(Me.pnlbuttons)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnsubmit)
        Me.Controls.Add(Me.pnlwhatsappswtich)
        Me.Controls.Add(Me.pnlsendschedule)
        Me.Controls.Add(Me.pnlcampaigncountry)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frmsetschedular"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send or Schedule SMS"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlcampaigncountry.ResumeLayout(False)
        Me.pnlsendschedule.ResumeLayout(False)
        Me.pnlwhatsappswtich.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlbuttons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents rdbsendnow As RadioButton
    Friend WithEvents rdbsendlater As RadioButton
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents btnsubmit As Button
    Friend WithEvents cmbtimezone As ComboBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtcountrycode As TextBox
    Friend WithEvents txtcampaign As TextBox
    Friend WithEvents pnlcampaigncountry As Panel
    Friend WithEvents pnlsendschedule As Panel
    Friend WithEvents pnlwhatsappswtich As Panel
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtswitchaftermsg As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents chkaccountlist As CheckedListBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents pnlbuttons As Panel
    Friend WithEvents chkconfirm As CheckBox
    Friend WithEvents txtbuttoncall As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txturlbutton As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txturlbuttonlabel As TextBox
    Friend WithEvents txtcallbuttonlabel As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents chkclearwhatsapppath As CheckBox
    Friend WithEvents Label12 As Label
    Friend WithEvents ToolTip2 As ToolTip
End Class
