Namespace EmailReminders
Partial Class EmailSettingsForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailSettingsForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.cbEnableEmail = New System.Windows.Forms.CheckBox()
        Me.EmailSettingsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Email = New System.Windows.Forms.TextBox()
        Me.Server = New System.Windows.Forms.TextBox()
        Me.Port = New System.Windows.Forms.TextBox()
        Me.User = New System.Windows.Forms.TextBox()
        Me.pwd = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.eResult = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cbAutoPort = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ZipCode = New System.Windows.Forms.TextBox()
        Me.phone = New System.Windows.Forms.TextBox()
        Me.Suffix = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.AreaCode = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cbWelcome = New System.Windows.Forms.CheckBox()
        Me.rulesBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.cbLongTime = New System.Windows.Forms.CheckBox()
        Me.cbThankYou = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.cbBDayafter = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.daysbeforebirth = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.reminddays = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.daysbeforeappt = New System.Windows.Forms.TextBox()
        Me.rbAppt = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.cbBDaybefore = New System.Windows.Forms.CheckBox()
        Me.cbReminder = New System.Windows.Forms.CheckBox()
        Me.cbAppointment = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.FldName = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbTemplate = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txtConfirm = New System.Windows.Forms.TextBox()
        Me.templateBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtRemind = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.txtBDay = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txtAfterBDay = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.txtWelcome = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.txtThanx = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.txtLongTime = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.EmailSettingsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.EmailTemplateAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.EmailRulesAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.sysvalsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.Panel1.SuspendLayout()
        CType(Me.EmailSettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.rulesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tbTemplate.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.templateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.Panel1.Controls.Add(Me.cbEnableEmail)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 78)
        Me.Panel1.TabIndex = 0
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(416, 31)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(111, 20)
        Me.LinkLabel2.TabIndex = 33
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Send Test Email"
        '
        'cbEnableEmail
        '
        Me.cbEnableEmail.AutoSize = True
        Me.cbEnableEmail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.EmailSettingsBindingSource, "UseEmail", True))
        Me.cbEnableEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnableEmail.ForeColor = System.Drawing.Color.Red
        Me.cbEnableEmail.Location = New System.Drawing.Point(157, 8)
        Me.cbEnableEmail.Name = "cbEnableEmail"
        Me.cbEnableEmail.Size = New System.Drawing.Size(103, 17)
        Me.cbEnableEmail.TabIndex = 5
        Me.cbEnableEmail.Text = "Enable Emails"
        Me.cbEnableEmail.UseVisualStyleBackColor = True
        '
        'EmailSettingsBindingSource
        '
        Me.EmailSettingsBindingSource.DataMember = "EmailSettings"
        Me.EmailSettingsBindingSource.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(339, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Enter your Authorized User Email Address for the following settings"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Email Account Settings"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Email Address:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "SMTP Server Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Secure Connection Required?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "SMTP Port Number:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "User Name:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Relay Credentials"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(339, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(263, 43)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Enter your Authorized User Email and password for the Mail Server configuration above"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "SMTP Port:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Password:"
        '
        'Email
        '
        Me.Email.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmailSettingsBindingSource, "Email", True))
        Me.Email.Location = New System.Drawing.Point(157, 34)
        Me.Email.Name = "email_address"
        Me.Email.Size = New System.Drawing.Size(161, 20)
        Me.Email.TabIndex = 11
        '
        'Server
        '
        Me.Server.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmailSettingsBindingSource, "smtp", True))
        Me.Server.Location = New System.Drawing.Point(154, 86)
        Me.Server.Name = "Server"
        Me.Server.Size = New System.Drawing.Size(161, 20)
        Me.Server.TabIndex = 12
        '
        'Port
        '
        Me.Port.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmailSettingsBindingSource, "port", True))
        Me.Port.Location = New System.Drawing.Point(154, 114)
        Me.Port.Name = "Port"
        Me.Port.Size = New System.Drawing.Size(33, 20)
        Me.Port.TabIndex = 13
        Me.Port.Text = "25"
        '
        'User
        '
        Me.User.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmailSettingsBindingSource, "user", True))
        Me.User.Location = New System.Drawing.Point(155, 162)
        Me.User.Name = "User"
        Me.User.Size = New System.Drawing.Size(161, 20)
        Me.User.TabIndex = 14
        '
        'pwd
        '
        Me.pwd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmailSettingsBindingSource, "pwd", True))
        Me.pwd.Location = New System.Drawing.Point(155, 188)
        Me.pwd.Name = "smtp_password"
        Me.pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwd.Size = New System.Drawing.Size(161, 20)
        Me.pwd.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(339, 61)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Show Smtp Server List"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.AutoSize = True
        Me.btn_close.Location = New System.Drawing.Point(653, 8)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(127, 23)
        Me.btn_close.TabIndex = 17
        Me.btn_close.Text = "Save E-Mail Settings"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btn_close)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(790, 44)
        Me.Panel2.TabIndex = 18
        '
        'eResult
        '
        Me.eResult.AcceptsReturn = True
        Me.eResult.BackColor = System.Drawing.SystemColors.Window
        Me.eResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.eResult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eResult.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eResult.Location = New System.Drawing.Point(339, 87)
        Me.eResult.MaxLength = 0
        Me.eResult.Multiline = True
        Me.eResult.Name = "eResult"
        Me.eResult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.eResult.Size = New System.Drawing.Size(260, 143)
        Me.eResult.TabIndex = 19
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 44)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(790, 525)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(782, 499)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Email Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.cbAutoPort)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Controls.Add(Me.eResult)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.pwd)
        Me.Panel7.Controls.Add(Me.User)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Port)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Server)
        Me.Panel7.Controls.Add(Me.Email)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Location = New System.Drawing.Point(0, 180)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(768, 268)
        Me.Panel7.TabIndex = 32
        '
        'cbAutoPort
        '
        Me.cbAutoPort.AutoSize = True
        Me.cbAutoPort.Checked = True
        Me.cbAutoPort.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutoPort.Location = New System.Drawing.Point(192, 117)
        Me.cbAutoPort.Name = "cbAutoPort"
        Me.cbAutoPort.Size = New System.Drawing.Size(141, 17)
        Me.cbAutoPort.TabIndex = 22
        Me.cbAutoPort.Text = "Use Automatic SMTP Port"
        Me.cbAutoPort.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(3, 233)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(345, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "When finished, click ""Save E-Mail Settings"" at the top of the screen. "
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Controls.Add(Me.LinkLabel1)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.ZipCode)
        Me.Panel6.Controls.Add(Me.phone)
        Me.Panel6.Controls.Add(Me.Suffix)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.AreaCode)
        Me.Panel6.Location = New System.Drawing.Point(0, 87)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(770, 87)
        Me.Panel6.TabIndex = 31
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.Location = New System.Drawing.Point(356, 36)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(186, 23)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "Relay Credentials Requirements"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(352, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(191, 20)
        Me.LinkLabel1.TabIndex = 31
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Need E-Mail Bounce Service?"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 13)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Business Zip Code:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 13)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Business Phone #: "
        '
        'ZipCode
        '
        Me.ZipCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmailSettingsBindingSource, "Netzip", True))
        Me.ZipCode.Location = New System.Drawing.Point(165, 36)
        Me.ZipCode.MaxLength = 5
        Me.ZipCode.Name = "ZipCode"
        Me.ZipCode.Size = New System.Drawing.Size(56, 20)
        Me.ZipCode.TabIndex = 30
        Me.ZipCode.Text = "00000"
        Me.ZipCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'phone
        '
        Me.phone.Location = New System.Drawing.Point(261, 13)
        Me.phone.MaxLength = 4
        Me.phone.Name = "phone"
        Me.phone.Size = New System.Drawing.Size(48, 20)
        Me.phone.TabIndex = 27
        Me.phone.Text = "0000"
        Me.phone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Suffix
        '
        Me.Suffix.Location = New System.Drawing.Point(213, 13)
        Me.Suffix.MaxLength = 3
        Me.Suffix.Name = "Suffix"
        Me.Suffix.Size = New System.Drawing.Size(32, 20)
        Me.Suffix.TabIndex = 26
        Me.Suffix.Text = "000"
        Me.Suffix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 13)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Business Number:"
        '
        'AreaCode
        '
        Me.AreaCode.Location = New System.Drawing.Point(165, 13)
        Me.AreaCode.MaxLength = 3
        Me.AreaCode.Name = "field_choices"
        Me.AreaCode.Size = New System.Drawing.Size(32, 20)
        Me.AreaCode.TabIndex = 25
        Me.AreaCode.Text = "000"
        Me.AreaCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbWelcome)
        Me.TabPage2.Controls.Add(Me.cbLongTime)
        Me.TabPage2.Controls.Add(Me.cbThankYou)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.cbBDayafter)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.cbBDaybefore)
        Me.TabPage2.Controls.Add(Me.cbReminder)
        Me.TabPage2.Controls.Add(Me.cbAppointment)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(782, 499)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Email Rules"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbWelcome
        '
        Me.cbWelcome.AutoSize = True
        Me.cbWelcome.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SendWelcome", True))
        Me.cbWelcome.Location = New System.Drawing.Point(6, 299)
        Me.cbWelcome.Name = "cbWelcome"
        Me.cbWelcome.Size = New System.Drawing.Size(176, 17)
        Me.cbWelcome.TabIndex = 19
        Me.cbWelcome.Text = "Send Welcome Email Message"
        Me.cbWelcome.UseVisualStyleBackColor = True
        '
        'rulesBindingSource
        '
        Me.rulesBindingSource.DataMember = "EmailRules"
        Me.rulesBindingSource.DataSource = Me.SolvaRex1
        '
        'cbLongTime
        '
        Me.cbLongTime.AutoSize = True
        Me.cbLongTime.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SendLongTime", True))
        Me.cbLongTime.Location = New System.Drawing.Point(6, 427)
        Me.cbLongTime.Name = "cbLongTime"
        Me.cbLongTime.Size = New System.Drawing.Size(221, 17)
        Me.cbLongTime.TabIndex = 17
        Me.cbLongTime.Text = "Send Email When Clients Haven't Visited"
        Me.cbLongTime.UseVisualStyleBackColor = True
        '
        'cbThankYou
        '
        Me.cbThankYou.AutoSize = True
        Me.cbThankYou.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SendThankYou", True))
        Me.cbThankYou.Location = New System.Drawing.Point(6, 363)
        Me.cbThankYou.Name = "cbThankYou"
        Me.cbThankYou.Size = New System.Drawing.Size(184, 17)
        Me.cbThankYou.TabIndex = 15
        Me.cbThankYou.Text = "Send Thanks For Coming Emails"
        Me.cbThankYou.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Location = New System.Drawing.Point(40, 322)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(57, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "days after visit date"
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "swDays", True))
        Me.TextBox3.Location = New System.Drawing.Point(28, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(23, 20)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.Text = "30"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(40, 450)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(57, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "days after visit date"
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "ltDays", True))
        Me.TextBox2.Location = New System.Drawing.Point(19, 10)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(32, 20)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Text = "999"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(40, 386)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(57, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(98, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "days after visit date"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "skDays", True))
        Me.TextBox1.Location = New System.Drawing.Point(28, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(23, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "30"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(776, 52)
        Me.Panel3.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(31, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(342, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Select from the list below for email actions that your system will perform."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Email Rules"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(40, 249)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(57, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 13)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "days After Bday "
        '
        'TextBox4
        '
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "bdayafterdays", True))
        Me.TextBox4.Location = New System.Drawing.Point(28, 10)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(23, 20)
        Me.TextBox4.TabIndex = 6
        Me.TextBox4.Text = "30"
        '
        'cbBDayafter
        '
        Me.cbBDayafter.AutoSize = True
        Me.cbBDayafter.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SendAfterBDay", True))
        Me.cbBDayafter.Location = New System.Drawing.Point(6, 237)
        Me.cbBDayafter.Name = "cbBDayafter"
        Me.cbBDayafter.Size = New System.Drawing.Size(194, 17)
        Me.cbBDayafter.TabIndex = 7
        Me.cbBDayafter.Text = "Send Thank You Email After Bdays"
        Me.cbBDayafter.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.daysbeforebirth)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(40, 190)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(59, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "days before bdays "
        '
        'daysbeforebirth
        '
        Me.daysbeforebirth.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "sbDays", True))
        Me.daysbeforebirth.Location = New System.Drawing.Point(30, 10)
        Me.daysbeforebirth.Name = "daysbeforebirth"
        Me.daysbeforebirth.Size = New System.Drawing.Size(23, 20)
        Me.daysbeforebirth.TabIndex = 6
        Me.daysbeforebirth.Text = "30"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.reminddays)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(40, 133)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(59, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "days before Appointment"
        '
        'reminddays
        '
        Me.reminddays.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "srDays", True))
        Me.reminddays.Location = New System.Drawing.Point(30, 10)
        Me.reminddays.Name = "reminddays"
        Me.reminddays.Size = New System.Drawing.Size(23, 20)
        Me.reminddays.TabIndex = 2
        Me.reminddays.Text = "30"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.daysbeforeappt)
        Me.GroupBox1.Controls.Add(Me.rbAppt)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(40, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 35)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'daysbeforeappt
        '
        Me.daysbeforeappt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.rulesBindingSource, "scDays", True))
        Me.daysbeforeappt.Enabled = False
        Me.daysbeforeappt.Location = New System.Drawing.Point(197, 10)
        Me.daysbeforeappt.Name = "daysbeforeappt"
        Me.daysbeforeappt.Size = New System.Drawing.Size(23, 20)
        Me.daysbeforeappt.TabIndex = 2
        Me.daysbeforeappt.Text = "30"
        '
        'rbAppt
        '
        Me.rbAppt.AutoSize = True
        Me.rbAppt.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "d4appt", True))
        Me.rbAppt.Location = New System.Drawing.Point(226, 10)
        Me.rbAppt.Name = "rbAppt"
        Me.rbAppt.Size = New System.Drawing.Size(143, 17)
        Me.rbAppt.TabIndex = 1
        Me.rbAppt.TabStop = True
        Me.rbAppt.Text = "days before Appointment"
        Me.rbAppt.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "scNow", True))
        Me.RadioButton1.Location = New System.Drawing.Point(66, 10)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "All the time"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'cbBDaybefore
        '
        Me.cbBDaybefore.AutoSize = True
        Me.cbBDaybefore.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SendBeforeBDay", True))
        Me.cbBDaybefore.Location = New System.Drawing.Point(6, 178)
        Me.cbBDaybefore.Name = "cbBDaybefore"
        Me.cbBDaybefore.Size = New System.Drawing.Size(203, 17)
        Me.cbBDaybefore.TabIndex = 4
        Me.cbBDaybefore.Text = "Send Bday Wish Before Their Bdays"
        Me.cbBDaybefore.UseVisualStyleBackColor = True
        '
        'cbReminder
        '
        Me.cbReminder.AutoSize = True
        Me.cbReminder.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SenReminder", True))
        Me.cbReminder.Location = New System.Drawing.Point(6, 120)
        Me.cbReminder.Name = "cbReminder"
        Me.cbReminder.Size = New System.Drawing.Size(130, 17)
        Me.cbReminder.TabIndex = 3
        Me.cbReminder.Text = "Send Appointment Tips"
        Me.cbReminder.UseVisualStyleBackColor = True
        '
        'cbAppointment
        '
        Me.cbAppointment.AutoSize = True
        Me.cbAppointment.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.rulesBindingSource, "SendConfirmation", True))
        Me.cbAppointment.Location = New System.Drawing.Point(6, 61)
        Me.cbAppointment.Name = "cbAppointment"
        Me.cbAppointment.Size = New System.Drawing.Size(205, 17)
        Me.cbAppointment.TabIndex = 2
        Me.cbAppointment.Text = "Send Confirmation When Appt is Made"
        Me.cbAppointment.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Controls.Add(Me.tbTemplate)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(782, 499)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Email Templates"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Controls.Add(Me.FldName)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 437)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(782, 62)
        Me.Panel5.TabIndex = 4
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.Button4.Location = New System.Drawing.Point(511, 27)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(130, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Save Email Template"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.Location = New System.Drawing.Point(293, 25)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Insert $"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FldName
        '
        Me.FldName.FormattingEnabled = True
        Me.FldName.Items.AddRange(New Object() {"<firstname>", "<lastname>", "<address>", "<city>", "<state>", "<zipcode>", "<email>", "<phone>"})
        Me.FldName.Location = New System.Drawing.Point(34, 27)
        Me.FldName.Name = "FldName"
        Me.FldName.Size = New System.Drawing.Size(239, 21)
        Me.FldName.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(31, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(235, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Insert Client Dynamic Fields into template Body"
        '
        'tbTemplate
        '
        Me.tbTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbTemplate.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbTemplate.Controls.Add(Me.TabPage4)
        Me.tbTemplate.Controls.Add(Me.TabPage5)
        Me.tbTemplate.Controls.Add(Me.TabPage6)
        Me.tbTemplate.Controls.Add(Me.TabPage7)
        Me.tbTemplate.Controls.Add(Me.TabPage8)
        Me.tbTemplate.Controls.Add(Me.TabPage9)
        Me.tbTemplate.Controls.Add(Me.TabPage10)
        Me.tbTemplate.Location = New System.Drawing.Point(3, 68)
        Me.tbTemplate.Name = "tbTemplate"
        Me.tbTemplate.SelectedIndex = 0
        Me.tbTemplate.Size = New System.Drawing.Size(776, 357)
        Me.tbTemplate.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtConfirm)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(768, 328)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Appointment Templates"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtConfirm
        '
        Me.txtConfirm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "confirm", True))
        Me.txtConfirm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConfirm.Location = New System.Drawing.Point(3, 3)
        Me.txtConfirm.Multiline = True
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtConfirm.Size = New System.Drawing.Size(762, 322)
        Me.txtConfirm.TabIndex = 3
        Me.txtConfirm.Text = "Insert appointment confirmation email template"
        '
        'templateBindingSource
        '
        Me.templateBindingSource.DataMember = "EmailTemplate"
        Me.templateBindingSource.DataSource = Me.SolvaRex1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtRemind)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(768, 328)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Appointment Reminder"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtRemind
        '
        Me.txtRemind.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "reminder", True))
        Me.txtRemind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRemind.Location = New System.Drawing.Point(3, 3)
        Me.txtRemind.Multiline = True
        Me.txtRemind.Name = "txtRemind"
        Me.txtRemind.Size = New System.Drawing.Size(762, 322)
        Me.txtRemind.TabIndex = 4
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.txtBDay)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(768, 328)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Before Bday"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'txtBDay
        '
        Me.txtBDay.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "bday", True))
        Me.txtBDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBDay.Location = New System.Drawing.Point(0, 0)
        Me.txtBDay.Multiline = True
        Me.txtBDay.Name = "txtBDay"
        Me.txtBDay.Size = New System.Drawing.Size(768, 328)
        Me.txtBDay.TabIndex = 4
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.txtAfterBDay)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(768, 328)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "After Bday"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'txtAfterBDay
        '
        Me.txtAfterBDay.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "bdayafter", True))
        Me.txtAfterBDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAfterBDay.Location = New System.Drawing.Point(0, 0)
        Me.txtAfterBDay.Multiline = True
        Me.txtAfterBDay.Name = "txtAfterBDay"
        Me.txtAfterBDay.Size = New System.Drawing.Size(768, 328)
        Me.txtAfterBDay.TabIndex = 4
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.txtWelcome)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(768, 328)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Welcome"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'txtWelcome
        '
        Me.txtWelcome.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "welcome_msg", True))
        Me.txtWelcome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWelcome.Location = New System.Drawing.Point(0, 0)
        Me.txtWelcome.Multiline = True
        Me.txtWelcome.Name = "txtWelcome"
        Me.txtWelcome.Size = New System.Drawing.Size(768, 328)
        Me.txtWelcome.TabIndex = 6
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.txtThanx)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(768, 328)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "Thank You"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'txtThanx
        '
        Me.txtThanx.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "thankyou", True))
        Me.txtThanx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtThanx.Location = New System.Drawing.Point(0, 0)
        Me.txtThanx.Multiline = True
        Me.txtThanx.Name = "txtThanx"
        Me.txtThanx.Size = New System.Drawing.Size(768, 328)
        Me.txtThanx.TabIndex = 6
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.txtLongTime)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(768, 328)
        Me.TabPage10.TabIndex = 6
        Me.TabPage10.Text = "Long Time No Visit"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'txtLongTime
        '
        Me.txtLongTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.templateBindingSource, "longtime", True))
        Me.txtLongTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLongTime.Location = New System.Drawing.Point(0, 0)
        Me.txtLongTime.Multiline = True
        Me.txtLongTime.Name = "txtLongTime"
        Me.txtLongTime.Size = New System.Drawing.Size(768, 328)
        Me.txtLongTime.TabIndex = 7
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(782, 62)
        Me.Panel4.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(31, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(351, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Set up automatic email messages with automatically generated client information"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(3, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "E-Mail Templates"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmailSettingsAdapter
        '
        Me.EmailSettingsAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmailSettingsAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmailSettingsAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmailSettingsAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmailSettings", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Email", "Email"), New System.Data.Common.DataColumnMapping("smtp", "smtp"), New System.Data.Common.DataColumnMapping("port", "port"), New System.Data.Common.DataColumnMapping("user", "user"), New System.Data.Common.DataColumnMapping("pwd", "pwd"), New System.Data.Common.DataColumnMapping("smtp_email_subject", "smtp_email_subject"), New System.Data.Common.DataColumnMapping("Netzip", "Netzip"), New System.Data.Common.DataColumnMapping("automatic_login", "automatic_login"), New System.Data.Common.DataColumnMapping("UseEmail", "UseEmail")})})
        Me.EmailSettingsAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Email1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "smtp", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "smtp", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_port", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "port", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_port1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "port", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_user", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "user", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_user1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "user", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_pwd", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "pwd", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_pwd1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pwd", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp_email_subject", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "smtp_email_subject", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp_email_subject1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "smtp_email_subject", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Netzip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Netzip", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Netzip1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Netzip", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_automatic_login", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "automatic_login", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_automatic_login1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "automatic_login", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_UseEmail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UseEmail", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_UseEmail1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UseEmail", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO EmailSettings (ID, Email, smtp, " & _
            "port, [user], pwd, smtp_email_subject, Netzip, automatic_login, " & _
            "UseEmail) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"), New System.Data.OleDb.OleDbParameter("smtp", System.Data.OleDb.OleDbType.VarWChar, 0, "smtp"), New System.Data.OleDb.OleDbParameter("port", System.Data.OleDb.OleDbType.VarWChar, 0, "port"), New System.Data.OleDb.OleDbParameter("user", System.Data.OleDb.OleDbType.VarWChar, 0, "user"), New System.Data.OleDb.OleDbParameter("pwd", System.Data.OleDb.OleDbType.VarWChar, 0, "pwd"), New System.Data.OleDb.OleDbParameter("smtp_email_subject", System.Data.OleDb.OleDbType.VarWChar, 0, "smtp_email_subject"), New System.Data.OleDb.OleDbParameter("Netzip", System.Data.OleDb.OleDbType.VarWChar, 0, "Netzip"), New System.Data.OleDb.OleDbParameter("automatic_login", System.Data.OleDb.OleDbType.[Boolean], 0, "automatic_login"), New System.Data.OleDb.OleDbParameter("UseEmail", System.Data.OleDb.OleDbType.[Boolean], 0, "UseEmail")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, Email, smtp, port, [user], " & _
            "pwd, smtp_email_subject, Netzip, automatic_login, UseEmail, NetPhone FROM EmailSet" & _
            "tings"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"), New System.Data.OleDb.OleDbParameter("smtp", System.Data.OleDb.OleDbType.VarWChar, 0, "smtp"), New System.Data.OleDb.OleDbParameter("port", System.Data.OleDb.OleDbType.VarWChar, 0, "port"), New System.Data.OleDb.OleDbParameter("user", System.Data.OleDb.OleDbType.VarWChar, 0, "user"), New System.Data.OleDb.OleDbParameter("pwd", System.Data.OleDb.OleDbType.VarWChar, 0, "pwd"), New System.Data.OleDb.OleDbParameter("smtp_email_subject", System.Data.OleDb.OleDbType.VarWChar, 0, "smtp_email_subject"), New System.Data.OleDb.OleDbParameter("Netzip", System.Data.OleDb.OleDbType.VarWChar, 0, "Netzip"), New System.Data.OleDb.OleDbParameter("automatic_login", System.Data.OleDb.OleDbType.[Boolean], 0, "automatic_login"), New System.Data.OleDb.OleDbParameter("UseEmail", System.Data.OleDb.OleDbType.[Boolean], 0, "UseEmail"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Email1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "smtp", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "smtp", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_port", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "port", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_port1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "port", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_user", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "user", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_user1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "user", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_pwd", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "pwd", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_pwd1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pwd", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp_email_subject", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "smtp_email_subject", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_smtp_email_subject1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "smtp_email_subject", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Netzip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Netzip", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Netzip1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Netzip", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_automatic_login", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "automatic_login", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_automatic_login1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "automatic_login", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_UseEmail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UseEmail", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_UseEmail1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UseEmail", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmailTemplateAdapter
        '
        Me.EmailTemplateAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmailTemplateAdapter.InsertCommand = Me.OleDbCommand2
        Me.EmailTemplateAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmailTemplateAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmailTemplate", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("confirm", "confirm"), New System.Data.Common.DataColumnMapping("reminder", "reminder"), New System.Data.Common.DataColumnMapping("bday", "bday"), New System.Data.Common.DataColumnMapping("bdayafter", "bdayafter"), New System.Data.Common.DataColumnMapping("welcome_msg", "welcome_msg"), New System.Data.Common.DataColumnMapping("thankyou", "thankyou"), New System.Data.Common.DataColumnMapping("longtime", "longtime")})})
        Me.EmailTemplateAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM [template] WHERE (ID = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO [template] (ID, confirm, reminder, bday, bdayafter, welcome_m" & _
            "sg, thankyou, longtime) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("confirm", System.Data.OleDb.OleDbType.LongVarWChar, 0, "confirm"), New System.Data.OleDb.OleDbParameter("reminder", System.Data.OleDb.OleDbType.LongVarWChar, 0, "reminder"), New System.Data.OleDb.OleDbParameter("bday", System.Data.OleDb.OleDbType.LongVarWChar, 0, "bday"), New System.Data.OleDb.OleDbParameter("bdayafter", System.Data.OleDb.OleDbType.LongVarWChar, 0, "bdayafter"), New System.Data.OleDb.OleDbParameter("welcome_msg", System.Data.OleDb.OleDbType.LongVarWChar, 0, "welcome_msg"), New System.Data.OleDb.OleDbParameter("thankyou", System.Data.OleDb.OleDbType.LongVarWChar, 0, "thankyou"), New System.Data.OleDb.OleDbParameter("longtime", System.Data.OleDb.OleDbType.LongVarWChar, 0, "longtime")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT ID, confirm, reminder, bday, bdayafter, welcome_msg, thankyou, lo" & _
            "ngtime FROM template"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "UPDATE [template] SET ID = ?, confirm = ?, reminder = ?, bday = ?, bdaya" & _
            "fter = ?, welcome_msg = ?, thankyou = ?, longtime = ? WHERE (ID = ?)"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("confirm", System.Data.OleDb.OleDbType.LongVarWChar, 0, "confirm"), New System.Data.OleDb.OleDbParameter("reminder", System.Data.OleDb.OleDbType.LongVarWChar, 0, "reminder"), New System.Data.OleDb.OleDbParameter("bday", System.Data.OleDb.OleDbType.LongVarWChar, 0, "bday"), New System.Data.OleDb.OleDbParameter("bdayafter", System.Data.OleDb.OleDbType.LongVarWChar, 0, "bdayafter"), New System.Data.OleDb.OleDbParameter("welcome_msg", System.Data.OleDb.OleDbType.LongVarWChar, 0, "welcome_msg"), New System.Data.OleDb.OleDbParameter("thankyou", System.Data.OleDb.OleDbType.LongVarWChar, 0, "thankyou"), New System.Data.OleDb.OleDbParameter("longtime", System.Data.OleDb.OleDbType.LongVarWChar, 0, "longtime"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmailRulesAdapter
        '
        Me.EmailRulesAdapter.DeleteCommand = Me.OleDbCommand5
        Me.EmailRulesAdapter.InsertCommand = Me.OleDbCommand6
        Me.EmailRulesAdapter.SelectCommand = Me.OleDbCommand7
        Me.EmailRulesAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmailRules", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("SendConfirmation", "SendConfirmation"), New System.Data.Common.DataColumnMapping("scNow", "scNow"), New System.Data.Common.DataColumnMapping("d4appt", "d4appt"), New System.Data.Common.DataColumnMapping("scDays", "scDays"), New System.Data.Common.DataColumnMapping("SenReminder", "SenReminder"), New System.Data.Common.DataColumnMapping("srDays", "srDays"), New System.Data.Common.DataColumnMapping("SendBeforeBDay", "SendBeforeBDay"), New System.Data.Common.DataColumnMapping("sbDays", "sbDays"), New System.Data.Common.DataColumnMapping("SendAfterBDay", "SendAfterBDay"), New System.Data.Common.DataColumnMapping("bdayafterdays", "bdayafterdays"), New System.Data.Common.DataColumnMapping("SendWelcome", "SendWelcome"), New System.Data.Common.DataColumnMapping("swDays", "swDays"), New System.Data.Common.DataColumnMapping("SendThankYou", "SendThankYou"), New System.Data.Common.DataColumnMapping("skDays", "skDays"), New System.Data.Common.DataColumnMapping("SendLongTime", "SendLongTime"), New System.Data.Common.DataColumnMapping("ltDays", "ltDays")})})
        Me.EmailRulesAdapter.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendConfirmation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendConfirmation", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendConfirmation1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendConfirmation", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_scNow", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "scNow", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_scNow1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "scNow", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_d4appt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "d4appt", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_d4appt1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "d4appt", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_scDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "scDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_scDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "scDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SenReminder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SenReminder", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SenReminder1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SenReminder", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_srDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_daysb4_1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendBeforeBDay", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendBeforeBDay", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendBeforeBDay1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendBeforeBDay", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sbDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sbDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sbDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sbDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendAfterBDay", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendAfterBDay", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendAfterBDay1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendAfterBDay", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_bdayafterdays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "bdayafterdays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_bdayafterdays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "bdayafterdays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendWelcome", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendWelcome", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendWelcome1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendWelcome", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_swDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "swDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_swDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "swDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendThankYou", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendThankYou", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendThankYou1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendThankYou", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_skDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "skDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_skDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "skDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendLongTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendLongTime", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendLongTime1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendLongTime", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ltDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ltDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ltDays", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("SendConfirmation", System.Data.OleDb.OleDbType.[Boolean], 0, "SendConfirmation"), New System.Data.OleDb.OleDbParameter("scNow", System.Data.OleDb.OleDbType.[Boolean], 0, "scNow"), New System.Data.OleDb.OleDbParameter("d4appt", System.Data.OleDb.OleDbType.[Boolean], 0, "d4appt"), New System.Data.OleDb.OleDbParameter("scDays", System.Data.OleDb.OleDbType.[Integer], 0, "scDays"), New System.Data.OleDb.OleDbParameter("SenReminder", System.Data.OleDb.OleDbType.[Boolean], 0, "SenReminder"), New System.Data.OleDb.OleDbParameter("srDays", System.Data.OleDb.OleDbType.[Integer], 0, "srDays"), New System.Data.OleDb.OleDbParameter("SendBeforeBDay", System.Data.OleDb.OleDbType.[Boolean], 0, "SendBeforeBDay"), New System.Data.OleDb.OleDbParameter("sbDays", System.Data.OleDb.OleDbType.[Integer], 0, "sbDays"), New System.Data.OleDb.OleDbParameter("SendAfterBDay", System.Data.OleDb.OleDbType.[Boolean], 0, "SendAfterBDay"), New System.Data.OleDb.OleDbParameter("bdayafterdays", System.Data.OleDb.OleDbType.[Integer], 0, "bdayafterdays"), New System.Data.OleDb.OleDbParameter("SendWelcome", System.Data.OleDb.OleDbType.[Boolean], 0, "SendWelcome"), New System.Data.OleDb.OleDbParameter("swDays", System.Data.OleDb.OleDbType.[Integer], 0, "swDays"), New System.Data.OleDb.OleDbParameter("SendThankYou", System.Data.OleDb.OleDbType.[Boolean], 0, "SendThankYou"), New System.Data.OleDb.OleDbParameter("skDays", System.Data.OleDb.OleDbType.[Integer], 0, "skDays"), New System.Data.OleDb.OleDbParameter("SendLongTime", System.Data.OleDb.OleDbType.[Boolean], 0, "SendLongTime"), New System.Data.OleDb.OleDbParameter("ltDays", System.Data.OleDb.OleDbType.[Integer], 0, "ltDays")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT ID, SendConfirmation, SenReminder, SendBeforeBDay, srDays, SendThankYou, scDays, sbD" & _
            "ays, d4appt, ltDays, skDays, bdayafterdays, scNow, SendAfterBDay, Send" & _
            "Welcome, swDays, SendLongTime FROM EmailRules"
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = resources.GetString("OleDbCommand8.CommandText")
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"), New System.Data.OleDb.OleDbParameter("SendConfirmation", System.Data.OleDb.OleDbType.[Boolean], 0, "SendConfirmation"), New System.Data.OleDb.OleDbParameter("scNow", System.Data.OleDb.OleDbType.[Boolean], 0, "scNow"), New System.Data.OleDb.OleDbParameter("d4appt", System.Data.OleDb.OleDbType.[Boolean], 0, "d4appt"), New System.Data.OleDb.OleDbParameter("scDays", System.Data.OleDb.OleDbType.[Integer], 0, "scDays"), New System.Data.OleDb.OleDbParameter("SenReminder", System.Data.OleDb.OleDbType.[Boolean], 0, "SenReminder"), New System.Data.OleDb.OleDbParameter("srDays", System.Data.OleDb.OleDbType.[Integer], 0, "srDays"), New System.Data.OleDb.OleDbParameter("SendBeforeBDay", System.Data.OleDb.OleDbType.[Boolean], 0, "SendBeforeBDay"), New System.Data.OleDb.OleDbParameter("sbDays", System.Data.OleDb.OleDbType.[Integer], 0, "sbDays"), New System.Data.OleDb.OleDbParameter("SendAfterBDay", System.Data.OleDb.OleDbType.[Boolean], 0, "SendAfterBDay"), New System.Data.OleDb.OleDbParameter("bdayafterdays", System.Data.OleDb.OleDbType.[Integer], 0, "bdayafterdays"), New System.Data.OleDb.OleDbParameter("SendWelcome", System.Data.OleDb.OleDbType.[Boolean], 0, "SendWelcome"), New System.Data.OleDb.OleDbParameter("swDays", System.Data.OleDb.OleDbType.[Integer], 0, "swDays"), New System.Data.OleDb.OleDbParameter("SendThankYou", System.Data.OleDb.OleDbType.[Boolean], 0, "SendThankYou"), New System.Data.OleDb.OleDbParameter("skDays", System.Data.OleDb.OleDbType.[Integer], 0, "skDays"), New System.Data.OleDb.OleDbParameter("SendLongTime", System.Data.OleDb.OleDbType.[Boolean], 0, "SendLongTime"), New System.Data.OleDb.OleDbParameter("ltDays", System.Data.OleDb.OleDbType.[Integer], 0, "ltDays"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendConfirmation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendConfirmation", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendConfirmation1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendConfirmation", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_scNow", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "scNow", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_scNow1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "scNow", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_d4appt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "d4appt", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_d4appt1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "d4appt", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_scDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "scDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_scDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "scDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SenReminder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SenReminder", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SenReminder1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SenReminder", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_srDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_daysb4_1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendBeforeBDay", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendBeforeBDay", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendBeforeBDay1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendBeforeBDay", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sbDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sbDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sbDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sbDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendAfterBDay", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendAfterBDay", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendAfterBDay1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendAfterBDay", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_bdayafterdays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "bdayafterdays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_bdayafterdays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "bdayafterdays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendWelcome", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendWelcome", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendWelcome1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendWelcome", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_swDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "swDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_swDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "swDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendThankYou", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendThankYou", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendThankYou1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendThankYou", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_skDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "skDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_skDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "skDays", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendLongTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendLongTime", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SendLongTime1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendLongTime", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ltDays", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltDays", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ltDays1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ltDays", System.Data.DataRowVersion.Original, Nothing)})
        '
        'sysvalsAdapter
        '
        Me.sysvalsAdapter.DeleteCommand = Me.OleDbCommand9
        Me.sysvalsAdapter.InsertCommand = Me.OleDbCommand10
        Me.sysvalsAdapter.SelectCommand = Me.OleDbCommand11
        Me.sysvalsAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "sysvals", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID_sysvals", "ID_sysvals"), New System.Data.Common.DataColumnMapping("sysvals_pages", "sysvals_pages"), New System.Data.Common.DataColumnMapping("sysvals_questions", "sysvals_questions"), New System.Data.Common.DataColumnMapping("sysvals_sections", "sysvals_sections"), New System.Data.Common.DataColumnMapping("date_format", "date_format"), New System.Data.Common.DataColumnMapping("freq_choices", "freq_choices"), New System.Data.Common.DataColumnMapping("type_choices", "type_choices"), New System.Data.Common.DataColumnMapping("src_choices", "src_choices"), New System.Data.Common.DataColumnMapping("field_choices", "field_choices"), New System.Data.Common.DataColumnMapping("state_choices", "state_choices"), New System.Data.Common.DataColumnMapping("gen_next_id1", "gen_next_id1"), New System.Data.Common.DataColumnMapping("gen_next_id2", "gen_next_id2"), New System.Data.Common.DataColumnMapping("gen_next_id3", "gen_next_id3"), New System.Data.Common.DataColumnMapping("impersonate_password", "impersonate_password"), New System.Data.Common.DataColumnMapping("impersonate_page", "impersonate_page"), New System.Data.Common.DataColumnMapping("popup_warnings", "popup_warnings")})})
        Me.sysvalsAdapter.UpdateCommand = Me.OleDbCommand12
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = resources.GetString("OleDbCommand9.CommandText")
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        Me.OleDbCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID_sysvals", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID_sysvals", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_pages", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sysvals_pages", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_pages1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sysvals_pages", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_questions", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sysvals_questions", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_questions1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sysvals_questions", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_sections", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sysvals_sections", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_sections1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sysvals_sections", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_date_format", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "date_format", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_date_format1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "date_format", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_freq_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "freq_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_freq_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "freq_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_type_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_type_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "type_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_src_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "src_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_src_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "src_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_field_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "field_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_field_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "field_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_state_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "state_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_state_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "state_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "gen_next_id1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id1_1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "gen_next_id1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "gen_next_id2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id2_1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "gen_next_id3", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id3_1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id3", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_password", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "impersonate_password", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_password1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "impersonate_password", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_page", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "impersonate_page", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_page1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "impersonate_page", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_popup_warnings", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "popup_warnings", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_popup_warnings1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "popup_warnings", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand10
        '
        Me.OleDbCommand10.CommandText = resources.GetString("OleDbCommand10.CommandText")
        Me.OleDbCommand10.Connection = Me.OleDbConnection1
        Me.OleDbCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("sysvals_pages", System.Data.OleDb.OleDbType.VarWChar, 0, "sysvals_pages"), New System.Data.OleDb.OleDbParameter("sysvals_questions", System.Data.OleDb.OleDbType.VarWChar, 0, "sysvals_questions"), New System.Data.OleDb.OleDbParameter("sysvals_sections", System.Data.OleDb.OleDbType.[Integer], 0, "sysvals_sections"), New System.Data.OleDb.OleDbParameter("date_format", System.Data.OleDb.OleDbType.VarWChar, 0, "date_format"), New System.Data.OleDb.OleDbParameter("freq_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "freq_choices"), New System.Data.OleDb.OleDbParameter("type_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "type_choices"), New System.Data.OleDb.OleDbParameter("src_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "src_choices"), New System.Data.OleDb.OleDbParameter("field_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "field_choices"), New System.Data.OleDb.OleDbParameter("state_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "state_choices"), New System.Data.OleDb.OleDbParameter("gen_next_id1", System.Data.OleDb.OleDbType.VarWChar, 0, "gen_next_id1"), New System.Data.OleDb.OleDbParameter("gen_next_id2", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id2", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("gen_next_id3", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id3", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("impersonate_password", System.Data.OleDb.OleDbType.[Integer], 0, "impersonate_password"), New System.Data.OleDb.OleDbParameter("impersonate_page", System.Data.OleDb.OleDbType.[Integer], 0, "impersonate_page"), New System.Data.OleDb.OleDbParameter("popup_warnings", System.Data.OleDb.OleDbType.[Boolean], 0, "popup_warnings")})
        '
        'OleDbCommand11
        '
        Me.OleDbCommand11.CommandText = "SELECT ID_sysvals, date_format, field_choices, freq_choices, gen_next_id1, gen_ne" & _
            "xt_id2, gen_next_id3, impersonate_password, impersonate_page, sysvals_pages, sys" & _
            "vals_questions, sysvals_sections, popup_warnings FROM sysvals"
        Me.OleDbCommand11.Connection = Me.OleDbConnection1
        '
        'OleDbCommand12
        '
        Me.OleDbCommand12.CommandText = resources.GetString("OleDbCommand12.CommandText")
        Me.OleDbCommand12.Connection = Me.OleDbConnection1
        Me.OleDbCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("sysvals_pages", System.Data.OleDb.OleDbType.VarWChar, 0, "sysvals_pages"), New System.Data.OleDb.OleDbParameter("sysvals_questions", System.Data.OleDb.OleDbType.VarWChar, 0, "sysvals_questions"), New System.Data.OleDb.OleDbParameter("sysvals_sections", System.Data.OleDb.OleDbType.[Integer], 0, "sysvals_sections"), New System.Data.OleDb.OleDbParameter("date_format", System.Data.OleDb.OleDbType.VarWChar, 0, "date_format"), New System.Data.OleDb.OleDbParameter("freq_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "freq_choices"), New System.Data.OleDb.OleDbParameter("type_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "type_choices"), New System.Data.OleDb.OleDbParameter("src_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "src_choices"), New System.Data.OleDb.OleDbParameter("field_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "field_choices"), New System.Data.OleDb.OleDbParameter("state_choices", System.Data.OleDb.OleDbType.VarWChar, 0, "state_choices"), New System.Data.OleDb.OleDbParameter("gen_next_id1", System.Data.OleDb.OleDbType.VarWChar, 0, "gen_next_id1"), New System.Data.OleDb.OleDbParameter("gen_next_id2", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id2", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("gen_next_id3", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id3", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("impersonate_password", System.Data.OleDb.OleDbType.[Integer], 0, "impersonate_password"), New System.Data.OleDb.OleDbParameter("impersonate_page", System.Data.OleDb.OleDbType.[Integer], 0, "impersonate_page"), New System.Data.OleDb.OleDbParameter("popup_warnings", System.Data.OleDb.OleDbType.[Boolean], 0, "popup_warnings"), New System.Data.OleDb.OleDbParameter("Original_ID_sysvals", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID_sysvals", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_pages", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sysvals_pages", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_pages1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sysvals_pages", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_questions", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sysvals_questions", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_questions1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sysvals_questions", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_sections", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sysvals_sections", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_sysvals_sections1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sysvals_sections", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_date_format", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "date_format", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_date_format1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "date_format", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_freq_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "freq_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_freq_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "freq_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_type_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "type_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_type_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "type_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_src_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "src_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_src_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "src_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_field_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "field_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_field_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "field_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_state_choices", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "state_choices", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_state_choices1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "state_choices", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "gen_next_id1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id1_1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "gen_next_id1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "gen_next_id2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id2_1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "gen_next_id3", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_gen_next_id3_1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "gen_next_id3", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_password", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "impersonate_password", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_password1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "impersonate_password", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_page", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "impersonate_page", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_impersonate_page1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "impersonate_page", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_popup_warnings", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "popup_warnings", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_popup_warnings1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "popup_warnings", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmailSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(790, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmailSettingsForm"
        Me.Text = "Email Settings"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.EmailSettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.rulesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tbTemplate.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.templateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
