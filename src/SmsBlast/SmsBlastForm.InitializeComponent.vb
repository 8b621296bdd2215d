Namespace SmsBlast
Partial Class SmsBlastForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SmsBlastForm))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblTextBalance = New System.Windows.Forms.Label()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.lblSelectMsg = New System.Windows.Forms.Label()
        Me.FutureDate = New System.Windows.Forms.DateTimePicker()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbselemp = New System.Windows.Forms.RadioButton()
        Me.rbAllEmp = New System.Windows.Forms.RadioButton()
        Me.LVEmp = New System.Windows.Forms.ListView()
        Me.SmsBlastMsgtBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LastDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabMarketing = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ZoomButtonEmployee = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.lvemp2 = New System.Windows.Forms.ListView()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.ServiceTab = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ZoomBtnService = New System.Windows.Forms.Button()
        Me.rbselectedservice = New System.Windows.Forms.RadioButton()
        Me.rbanyservice = New System.Windows.Forms.RadioButton()
        Me.LVService = New System.Windows.Forms.ListView()
        Me.RetailTab = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ZoomButtonRetail = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.LVRetail = New System.Windows.Forms.ListView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ClientTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.ClientTypeBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabVisits = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MaxValueTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbVMin = New System.Windows.Forms.TextBox()
        Me.VEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.VStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.EmplistView1 = New System.Windows.Forms.ListView()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.VServiceTab = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.rbVselectedservice = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.ServiceView2 = New System.Windows.Forms.ListView()
        Me.VRetailTab = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RetailView3 = New System.Windows.Forms.ListView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.VClientTypeCombo = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabLastVisit = New System.Windows.Forms.TabPage()
        Me.TabNotReturned = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nrEndDate = New System.Windows.Forms.DateTimePicker()
        Me.nrStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.emplv3 = New System.Windows.Forms.ListView()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.NRServiceTab = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Servicelv3 = New System.Windows.Forms.ListView()
        Me.NRRetailTab = New System.Windows.Forms.TabPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Retaillv3 = New System.Windows.Forms.ListView()
        Me.TabMessage = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.SMSMsgTextBox = New System.Windows.Forms.TextBox()
        Me.SMSTextBox = New System.Windows.Forms.TextBox()
        Me.SMSComboBox = New System.Windows.Forms.ComboBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TabPageUpgrade = New System.Windows.Forms.TabPage()
        Me.ZoomPanel = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ZoomTitle = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LVZoom = New System.Windows.Forms.ListView()
        Me.BtnSaveQuery = New System.Windows.Forms.Button()
        Me.btnLoadQuery = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel3.SuspendLayout()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SmsBlastMsgtBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabMarketing.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.ServiceTab.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.RetailTab.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabVisits.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.VServiceTab.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.VRetailTab.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabLastVisit.SuspendLayout()
        Me.TabNotReturned.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.NRServiceTab.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.NRRetailTab.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabMessage.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.ZoomPanel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.lblTextBalance)
        Me.Panel3.Controls.Add(Me.btn_close)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 534)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(808, 39)
        Me.Panel3.TabIndex = 55
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(286, 7)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(397, 27)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 56
        Me.ProgressBar1.Visible = False
        '
        'lblTextBalance
        '
        Me.lblTextBalance.AutoSize = True
        Me.lblTextBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextBalance.ForeColor = System.Drawing.Color.Green
        Me.lblTextBalance.Location = New System.Drawing.Point(12, 11)
        Me.lblTextBalance.Name = "lblTextBalance"
        Me.lblTextBalance.Size = New System.Drawing.Size(206, 16)
        Me.lblTextBalance.TabIndex = 55
        Me.lblTextBalance.Text = "Textnet Text Balance: $"
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.AutoSize = True
        Me.btn_close.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_close.ForeColor = System.Drawing.Color.Red
        Me.btn_close.Location = New System.Drawing.Point(690, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(103, 29)
        Me.btn_close.TabIndex = 17
        Me.btn_close.Text = "CANCEL"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.AutoSize = True
        Me.Button12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Red
        Me.Button12.Location = New System.Drawing.Point(686, 499)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(103, 29)
        Me.Button12.TabIndex = 56
        Me.Button12.Text = "CANCEL"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'lblSelectMsg
        '
        Me.lblSelectMsg.AutoSize = True
        Me.lblSelectMsg.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectMsg.Location = New System.Drawing.Point(8, 14)
        Me.lblSelectMsg.Name = "lblSelectMsg"
        Me.lblSelectMsg.Size = New System.Drawing.Size(187, 24)
        Me.lblSelectMsg.TabIndex = 58
        Me.lblSelectMsg.Text = "Select Message"
        '
        'FutureDate
        '
        Me.FutureDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FutureDate.Location = New System.Drawing.Point(474, 356)
        Me.FutureDate.Name = "FutureDate"
        Me.FutureDate.Size = New System.Drawing.Size(243, 22)
        Me.FutureDate.TabIndex = 61
        Me.FutureDate.Visible = False
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbselemp)
        Me.Panel1.Controls.Add(Me.rbAllEmp)
        Me.Panel1.Controls.Add(Me.LVEmp)
        Me.Panel1.Location = New System.Drawing.Point(100, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(593, 228)
        Me.Panel1.TabIndex = 72
        '
        'rbselemp
        '
        Me.rbselemp.AutoSize = True
        Me.rbselemp.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbselemp.Location = New System.Drawing.Point(18, 32)
        Me.rbselemp.Name = "rbselemp"
        Me.rbselemp.Size = New System.Drawing.Size(395, 28)
        Me.rbselemp.TabIndex = 53
        Me.rbselemp.Text = "Send message to these employees"
        Me.rbselemp.UseVisualStyleBackColor = True
        '
        'rbAllEmp
        '
        Me.rbAllEmp.AutoSize = True
        Me.rbAllEmp.Checked = True
        Me.rbAllEmp.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAllEmp.Location = New System.Drawing.Point(18, 3)
        Me.rbAllEmp.Name = "rbAllEmp"
        Me.rbAllEmp.Size = New System.Drawing.Size(282, 28)
        Me.rbAllEmp.TabIndex = 52
        Me.rbAllEmp.TabStop = True
        Me.rbAllEmp.Text = "All employees processed"
        Me.rbAllEmp.UseVisualStyleBackColor = True
        '
        'LVEmp
        '
        Me.LVEmp.CheckBoxes = True
        Me.LVEmp.Enabled = False
        Me.LVEmp.Location = New System.Drawing.Point(18, 62)
        Me.LVEmp.Name = "LVEmp"
        Me.LVEmp.Size = New System.Drawing.Size(560, 149)
        Me.LVEmp.TabIndex = 51
        Me.LVEmp.UseCompatibleStateImageBehavior = False
        Me.LVEmp.View = System.Windows.Forms.View.List
        '
        'SmsBlastMsgtBindingSource
        '
        Me.SmsBlastMsgtBindingSource.DataMember = "SmsBlastMsgt"
        Me.SmsBlastMsgtBindingSource.DataSource = Me.SolvaRex
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(42, 353)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(426, 28)
        Me.CheckBox1.TabIndex = 81
        Me.CheckBox1.Text = "process based off of start date"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'LastDate
        '
        Me.LastDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastDate.Location = New System.Drawing.Point(336, 48)
        Me.LastDate.Name = "LastDate"
        Me.LastDate.Size = New System.Drawing.Size(243, 22)
        Me.LastDate.TabIndex = 83
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(322, 24)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Live Schedule Parameters"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabMarketing)
        Me.TabControl1.Controls.Add(Me.TabVisits)
        Me.TabControl1.Controls.Add(Me.TabLastVisit)
        Me.TabControl1.Controls.Add(Me.TabNotReturned)
        Me.TabControl1.Controls.Add(Me.TabMessage)
        Me.TabControl1.Controls.Add(Me.TabPageUpgrade)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(790, 481)
        Me.TabControl1.TabIndex = 88
        '
        'TabMarketing
        '
        Me.TabMarketing.Controls.Add(Me.GroupBox1)
        Me.TabMarketing.Controls.Add(Me.Panel5)
        Me.TabMarketing.Controls.Add(Me.TabControl2)
        Me.TabMarketing.Controls.Add(Me.Label5)
        Me.TabMarketing.Controls.Add(Me.ClientTypeComboBox)
        Me.TabMarketing.Controls.Add(Me.Label2)
        Me.TabMarketing.Location = New System.Drawing.Point(4, 25)
        Me.TabMarketing.Name = "TabMarketing"
        Me.TabMarketing.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMarketing.Size = New System.Drawing.Size(782, 452)
        Me.TabMarketing.TabIndex = 1
        Me.TabMarketing.Text = "Marketing"
        Me.TabMarketing.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.EndDate)
        Me.GroupBox1.Controls.Add(Me.StartDate)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(27, 247)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(690, 40)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Waive limit by range"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(347, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "End Date:"
        Me.Label3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "From"
        Me.Label6.Visible = False
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(413, 16)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(235, 20)
        Me.EndDate.TabIndex = 9
        Me.EndDate.Visible = False
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(82, 16)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(235, 20)
        Me.StartDate.TabIndex = 7
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ZoomButtonEmployee)
        Me.Panel5.Controls.Add(Me.RadioButton3)
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Controls.Add(Me.lvemp2)
        Me.Panel5.Location = New System.Drawing.Point(9, 310)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(770, 111)
        Me.Panel5.TabIndex = 63
        '
        'ZoomButtonEmployee
        '
        Me.ZoomButtonEmployee.Location = New System.Drawing.Point(668, -1)
        Me.ZoomButtonEmployee.Name = "ZoomButtonEmployee"
        Me.ZoomButtonEmployee.Size = New System.Drawing.Size(89, 28)
        Me.ZoomButtonEmployee.TabIndex = 58
        Me.ZoomButtonEmployee.Text = "Zoom"
        Me.ZoomButtonEmployee.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(177, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(234, 20)
        Me.RadioButton3.TabIndex = 53
        Me.RadioButton3.Text = "Disqualify these employees"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(18, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(149, 20)
        Me.RadioButton4.TabIndex = 52
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "All employees"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'lvemp2
        '
        Me.lvemp2.CheckBoxes = True
        Me.lvemp2.Enabled = False
        Me.lvemp2.Location = New System.Drawing.Point(18, 29)
        Me.lvemp2.Name = "lvemp2"
        Me.lvemp2.Size = New System.Drawing.Size(745, 65)
        Me.lvemp2.TabIndex = 51
        Me.lvemp2.UseCompatibleStateImageBehavior = False
        Me.lvemp2.View = System.Windows.Forms.View.List
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.ServiceTab)
        Me.TabControl2.Controls.Add(Me.RetailTab)
        Me.TabControl2.Location = New System.Drawing.Point(6, 28)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(770, 201)
        Me.TabControl2.TabIndex = 60
        '
        'ServiceTab
        '
        Me.ServiceTab.Controls.Add(Me.Panel2)
        Me.ServiceTab.Location = New System.Drawing.Point(4, 25)
        Me.ServiceTab.Name = "ServiceTab"
        Me.ServiceTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ServiceTab.Size = New System.Drawing.Size(762, 172)
        Me.ServiceTab.TabIndex = 0
        Me.ServiceTab.Text = "Service"
        Me.ServiceTab.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ZoomBtnService)
        Me.Panel2.Controls.Add(Me.rbselectedservice)
        Me.Panel2.Controls.Add(Me.rbanyservice)
        Me.Panel2.Controls.Add(Me.LVService)
        Me.Panel2.Location = New System.Drawing.Point(4, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(755, 166)
        Me.Panel2.TabIndex = 53
        '
        'ZoomBtnService
        '
        Me.ZoomBtnService.Location = New System.Drawing.Point(666, 0)
        Me.ZoomBtnService.Name = "ZoomBtnService"
        Me.ZoomBtnService.Size = New System.Drawing.Size(89, 28)
        Me.ZoomBtnService.TabIndex = 56
        Me.ZoomBtnService.Text = "Zoom"
        Me.ZoomBtnService.UseVisualStyleBackColor = True
        '
        'rbselectedservice
        '
        Me.rbselectedservice.AutoSize = True
        Me.rbselectedservice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbselectedservice.Location = New System.Drawing.Point(169, 3)
        Me.rbselectedservice.Name = "rbselectedservice"
        Me.rbselectedservice.Size = New System.Drawing.Size(220, 20)
        Me.rbselectedservice.TabIndex = 55
        Me.rbselectedservice.Text = "the following selected services"
        Me.rbselectedservice.UseVisualStyleBackColor = True
        '
        'rbanyservice
        '
        Me.rbanyservice.AutoSize = True
        Me.rbanyservice.Checked = True
        Me.rbanyservice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbanyservice.Location = New System.Drawing.Point(9, 3)
        Me.rbanyservice.Name = "rbanyservice"
        Me.rbanyservice.Size = New System.Drawing.Size(106, 20)
        Me.rbanyservice.TabIndex = 54
        Me.rbanyservice.TabStop = True
        Me.rbanyservice.Text = "any service"
        Me.rbanyservice.UseVisualStyleBackColor = True
        '
        'LVService
        '
        Me.LVService.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVService.CheckBoxes = True
        Me.LVService.Enabled = False
        Me.LVService.Location = New System.Drawing.Point(4, 29)
        Me.LVService.Name = "LVService"
        Me.LVService.Size = New System.Drawing.Size(748, 124)
        Me.LVService.TabIndex = 47
        Me.LVService.UseCompatibleStateImageBehavior = False
        Me.LVService.View = System.Windows.Forms.View.List
        '
        'RetailTab
        '
        Me.RetailTab.Controls.Add(Me.Panel4)
        Me.RetailTab.Location = New System.Drawing.Point(4, 25)
        Me.RetailTab.Name = "RetailTab"
        Me.RetailTab.Padding = New System.Windows.Forms.Padding(3)
        Me.RetailTab.Size = New System.Drawing.Size(762, 172)
        Me.RetailTab.TabIndex = 1
        Me.RetailTab.Text = "Retail"
        Me.RetailTab.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ZoomButtonRetail)
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.LVRetail)
        Me.Panel4.Location = New System.Drawing.Point(3, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(753, 165)
        Me.Panel4.TabIndex = 54
        '
        'ZoomButtonRetail
        '
        Me.ZoomButtonRetail.Location = New System.Drawing.Point(661, -2)
        Me.ZoomButtonRetail.Name = "ZoomButtonRetail"
        Me.ZoomButtonRetail.Size = New System.Drawing.Size(89, 28)
        Me.ZoomButtonRetail.TabIndex = 57
        Me.ZoomButtonRetail.Text = "Zoom"
        Me.ZoomButtonRetail.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(156, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(198, 20)
        Me.RadioButton1.TabIndex = 55
        Me.RadioButton1.Text = "The following selected items"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(11, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(84, 20)
        Me.RadioButton2.TabIndex = 54
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "any item"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'LVRetail
        '
        Me.LVRetail.CheckBoxes = True
        Me.LVRetail.Enabled = False
        Me.LVRetail.Location = New System.Drawing.Point(2, 28)
        Me.LVRetail.Name = "LVRetail"
        Me.LVRetail.Size = New System.Drawing.Size(748, 134)
        Me.LVRetail.TabIndex = 47
        Me.LVRetail.UseCompatibleStateImageBehavior = False
        Me.LVRetail.View = System.Windows.Forms.View.List
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(348, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 16)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "CLIENT TYPE FILTER"
        '
        'ClientTypeComboBox
        '
        Me.ClientTypeComboBox.DataSource = Me.ClientTypeBindingSource
        Me.ClientTypeComboBox.DisplayMember = "Typename"
        Me.ClientTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientTypeComboBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientTypeComboBox.FormattingEnabled = True
        Me.ClientTypeComboBox.Location = New System.Drawing.Point(100, 3)
        Me.ClientTypeComboBox.Name = "ClientTypeComboBox"
        Me.ClientTypeComboBox.Size = New System.Drawing.Size(237, 24)
        Me.ClientTypeComboBox.TabIndex = 58
        Me.ClientTypeComboBox.ValueMember = "idClientType"
        '
        'ClientTypeBindingSource
        '
        Me.ClientTypeBindingSource.DataMember = "ClientType"
        Me.ClientTypeBindingSource.DataSource = Me.SolvaRex
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "TYPE:"
        '
        'TabVisits
        '
        Me.TabVisits.Controls.Add(Me.Label12)
        Me.TabVisits.Controls.Add(Me.Label11)
        Me.TabVisits.Controls.Add(Me.MaxValueTextBox)
        Me.TabVisits.Controls.Add(Me.Label10)
        Me.TabVisits.Controls.Add(Me.tbVMin)
        Me.TabVisits.Controls.Add(Me.VEndDate)
        Me.TabVisits.Controls.Add(Me.Label4)
        Me.TabVisits.Controls.Add(Me.Label7)
        Me.TabVisits.Controls.Add(Me.VStartDate)
        Me.TabVisits.Controls.Add(Me.Panel7)
        Me.TabVisits.Controls.Add(Me.TabControl3)
        Me.TabVisits.Controls.Add(Me.Label8)
        Me.TabVisits.Controls.Add(Me.VClientTypeCombo)
        Me.TabVisits.Controls.Add(Me.Label9)
        Me.TabVisits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabVisits.Location = New System.Drawing.Point(4, 25)
        Me.TabVisits.Name = "TabVisits"
        Me.TabVisits.Size = New System.Drawing.Size(782, 452)
        Me.TabVisits.TabIndex = 2
        Me.TabVisits.Text = "Visits"
        Me.TabVisits.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(16, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 15)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "Visited at least X times"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(717, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 15)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "Visited"
        '
        'MaxValueTextBox
        '
        Me.MaxValueTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxValueTextBox.Location = New System.Drawing.Point(666, 6)
        Me.MaxValueTextBox.Name = "tbVMax"
        Me.MaxValueTextBox.Size = New System.Drawing.Size(44, 20)
        Me.MaxValueTextBox.TabIndex = 72
        Me.MaxValueTextBox.Text = "10"
        Me.MaxValueTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(521, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 15)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Visited at least X times"
        '
        'tbVMin
        '
        Me.tbVMin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVMin.Location = New System.Drawing.Point(473, 6)
        Me.tbVMin.Name = "tbVMin"
        Me.tbVMin.Size = New System.Drawing.Size(38, 20)
        Me.tbVMin.TabIndex = 70
        Me.tbVMin.Text = "1"
        Me.tbVMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VEndDate
        '
        Me.VEndDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEndDate.Location = New System.Drawing.Point(492, 38)
        Me.VEndDate.Name = "VEndDate"
        Me.VEndDate.Size = New System.Drawing.Size(235, 20)
        Me.VEndDate.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(413, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "End Date:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(78, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Start Date:"
        '
        'VStartDate
        '
        Me.VStartDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VStartDate.Location = New System.Drawing.Point(169, 38)
        Me.VStartDate.Name = "VStartDate"
        Me.VStartDate.Size = New System.Drawing.Size(235, 20)
        Me.VStartDate.TabIndex = 7
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button5)
        Me.Panel7.Controls.Add(Me.RadioButton5)
        Me.Panel7.Controls.Add(Me.RadioButton6)
        Me.Panel7.Controls.Add(Me.EmplistView1)
        Me.Panel7.Location = New System.Drawing.Point(9, 297)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(770, 126)
        Me.Panel7.TabIndex = 69
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(668, -1)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(89, 28)
        Me.Button5.TabIndex = 58
        Me.Button5.Text = "Zoom"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(177, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(234, 20)
        Me.RadioButton5.TabIndex = 53
        Me.RadioButton5.Text = "Disqualify these employees"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = True
        Me.RadioButton6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(18, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(149, 20)
        Me.RadioButton6.TabIndex = 52
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "All employees"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'EmplistView1
        '
        Me.EmplistView1.CheckBoxes = True
        Me.EmplistView1.Enabled = False
        Me.EmplistView1.Location = New System.Drawing.Point(18, 29)
        Me.EmplistView1.Name = "EmplistView1"
        Me.EmplistView1.Size = New System.Drawing.Size(745, 81)
        Me.EmplistView1.TabIndex = 51
        Me.EmplistView1.UseCompatibleStateImageBehavior = False
        Me.EmplistView1.View = System.Windows.Forms.View.List
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.VServiceTab)
        Me.TabControl3.Controls.Add(Me.VRetailTab)
        Me.TabControl3.Location = New System.Drawing.Point(6, 64)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(770, 226)
        Me.TabControl3.TabIndex = 68
        '
        'VServiceTab
        '
        Me.VServiceTab.Controls.Add(Me.Panel8)
        Me.VServiceTab.Location = New System.Drawing.Point(4, 25)
        Me.VServiceTab.Name = "VServiceTab"
        Me.VServiceTab.Padding = New System.Windows.Forms.Padding(3)
        Me.VServiceTab.Size = New System.Drawing.Size(762, 197)
        Me.VServiceTab.TabIndex = 0
        Me.VServiceTab.Text = "Service"
        Me.VServiceTab.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Button6)
        Me.Panel8.Controls.Add(Me.rbVselectedservice)
        Me.Panel8.Controls.Add(Me.RadioButton8)
        Me.Panel8.Controls.Add(Me.ServiceView2)
        Me.Panel8.Location = New System.Drawing.Point(4, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(755, 191)
        Me.Panel8.TabIndex = 53
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(666, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(89, 28)
        Me.Button6.TabIndex = 56
        Me.Button6.Text = "Zoom"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'rbVselectedservice
        '
        Me.rbVselectedservice.AutoSize = True
        Me.rbVselectedservice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVselectedservice.Location = New System.Drawing.Point(169, 3)
        Me.rbVselectedservice.Name = "rbVselectedservice"
        Me.rbVselectedservice.Size = New System.Drawing.Size(220, 20)
        Me.rbVselectedservice.TabIndex = 55
        Me.rbVselectedservice.Text = "the following selected services"
        Me.rbVselectedservice.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(106, 20)
        Me.RadioButton8.TabIndex = 54
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "any service"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'ServiceView2
        '
        Me.ServiceView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServiceView2.CheckBoxes = True
        Me.ServiceView2.Enabled = False
        Me.ServiceView2.Location = New System.Drawing.Point(4, 29)
        Me.ServiceView2.Name = "ServiceView2"
        Me.ServiceView2.Size = New System.Drawing.Size(748, 156)
        Me.ServiceView2.TabIndex = 47
        Me.ServiceView2.UseCompatibleStateImageBehavior = False
        Me.ServiceView2.View = System.Windows.Forms.View.List
        '
        'VRetailTab
        '
        Me.VRetailTab.Controls.Add(Me.Panel9)
        Me.VRetailTab.Location = New System.Drawing.Point(4, 25)
        Me.VRetailTab.Name = "VRetailTab"
        Me.VRetailTab.Padding = New System.Windows.Forms.Padding(3)
        Me.VRetailTab.Size = New System.Drawing.Size(762, 197)
        Me.VRetailTab.TabIndex = 1
        Me.VRetailTab.Text = "Retail"
        Me.VRetailTab.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Button7)
        Me.Panel9.Controls.Add(Me.RadioButton9)
        Me.Panel9.Controls.Add(Me.RadioButton10)
        Me.Panel9.Controls.Add(Me.RetailView3)
        Me.Panel9.Location = New System.Drawing.Point(3, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(753, 190)
        Me.Panel9.TabIndex = 54
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(661, -2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(89, 28)
        Me.Button7.TabIndex = 57
        Me.Button7.Text = "Zoom"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton9.Location = New System.Drawing.Point(156, 2)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(198, 20)
        Me.RadioButton9.TabIndex = 55
        Me.RadioButton9.Text = "The following selected items"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton10.Location = New System.Drawing.Point(11, 2)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(84, 20)
        Me.RadioButton10.TabIndex = 54
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "any item"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RetailView3
        '
        Me.RetailView3.CheckBoxes = True
        Me.RetailView3.Enabled = False
        Me.RetailView3.Location = New System.Drawing.Point(2, 28)
        Me.RetailView3.Name = "RetailView3"
        Me.RetailView3.Size = New System.Drawing.Size(748, 159)
        Me.RetailView3.TabIndex = 47
        Me.RetailView3.UseCompatibleStateImageBehavior = False
        Me.RetailView3.View = System.Windows.Forms.View.List
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(280, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(189, 15)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "CLIENT TYPE FILTER"
        '
        'VClientTypeCombo
        '
        Me.VClientTypeCombo.DataSource = Me.ClientTypeBindingSource
        Me.VClientTypeCombo.DisplayMember = "Typename"
        Me.VClientTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VClientTypeCombo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VClientTypeCombo.FormattingEnabled = True
        Me.VClientTypeCombo.Location = New System.Drawing.Point(74, 4)
        Me.VClientTypeCombo.Name = "VClientTypeCombo"
        Me.VClientTypeCombo.Size = New System.Drawing.Size(200, 24)
        Me.VClientTypeCombo.TabIndex = 66
        Me.VClientTypeCombo.ValueMember = "idClientType"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(18, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 15)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "TYPE:"
        '
        'TabLastVisit
        '
        Me.TabLastVisit.Controls.Add(Me.lblSelectMsg)
        Me.TabLastVisit.Controls.Add(Me.FutureDate)
        Me.TabLastVisit.Controls.Add(Me.Panel1)
        Me.TabLastVisit.Controls.Add(Me.Label1)
        Me.TabLastVisit.Controls.Add(Me.CheckBox1)
        Me.TabLastVisit.Controls.Add(Me.LastDate)
        Me.TabLastVisit.Location = New System.Drawing.Point(4, 25)
        Me.TabLastVisit.Name = "TabLastVisit"
        Me.TabLastVisit.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLastVisit.Size = New System.Drawing.Size(782, 452)
        Me.TabLastVisit.TabIndex = 0
        Me.TabLastVisit.Text = "Last Visit"
        Me.TabLastVisit.UseVisualStyleBackColor = True
        '
        'TabNotReturned
        '
        Me.TabNotReturned.Controls.Add(Me.GroupBox2)
        Me.TabNotReturned.Controls.Add(Me.Label13)
        Me.TabNotReturned.Controls.Add(Me.ComboBox2)
        Me.TabNotReturned.Controls.Add(Me.Label14)
        Me.TabNotReturned.Controls.Add(Me.Panel12)
        Me.TabNotReturned.Controls.Add(Me.TabControl4)
        Me.TabNotReturned.Location = New System.Drawing.Point(4, 25)
        Me.TabNotReturned.Name = "TabNotReturned"
        Me.TabNotReturned.Size = New System.Drawing.Size(782, 452)
        Me.TabNotReturned.TabIndex = 3
        Me.TabNotReturned.Text = "Last Visit - Inactive"
        Me.TabNotReturned.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.nrEndDate)
        Me.GroupBox2.Controls.Add(Me.nrStartDate)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(44, 381)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(690, 57)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Processed within date range"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(348, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 15)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "End Date:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Start Date:"
        '
        'nrEndDate
        '
        Me.nrEndDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nrEndDate.Location = New System.Drawing.Point(414, 30)
        Me.nrEndDate.Name = "nrEndDate"
        Me.nrEndDate.Size = New System.Drawing.Size(235, 21)
        Me.nrEndDate.TabIndex = 9
        '
        'nrStartDate
        '
        Me.nrStartDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nrStartDate.Location = New System.Drawing.Point(83, 30)
        Me.nrStartDate.Name = "nrStartDate"
        Me.nrStartDate.Size = New System.Drawing.Size(235, 21)
        Me.nrStartDate.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(332, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 16)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "CLIENT TYPE FILTER"
        '
        'ComboBox2
        '
        Me.ComboBox2.DataSource = Me.ClientTypeBindingSource
        Me.ComboBox2.DisplayMember = "Typename"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(84, 11)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(237, 24)
        Me.ComboBox2.TabIndex = 66
        Me.ComboBox2.ValueMember = "idClientType"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "TYPE:"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Button9)
        Me.Panel12.Controls.Add(Me.RadioButton14)
        Me.Panel12.Controls.Add(Me.RadioButton15)
        Me.Panel12.Controls.Add(Me.emplv3)
        Me.Panel12.Location = New System.Drawing.Point(9, 241)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(770, 130)
        Me.Panel12.TabIndex = 64
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(668, -1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(89, 28)
        Me.Button9.TabIndex = 58
        Me.Button9.Text = "Zoom"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton14.Location = New System.Drawing.Point(177, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(234, 20)
        Me.RadioButton14.TabIndex = 53
        Me.RadioButton14.Text = "Disqualify these employees"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton15.Location = New System.Drawing.Point(18, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(149, 20)
        Me.RadioButton15.TabIndex = 52
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "All employees"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'emplv3
        '
        Me.emplv3.CheckBoxes = True
        Me.emplv3.Enabled = False
        Me.emplv3.Location = New System.Drawing.Point(18, 29)
        Me.emplv3.Name = "emplv3"
        Me.emplv3.Size = New System.Drawing.Size(745, 98)
        Me.emplv3.TabIndex = 51
        Me.emplv3.UseCompatibleStateImageBehavior = False
        Me.emplv3.View = System.Windows.Forms.View.List
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.NRServiceTab)
        Me.TabControl4.Controls.Add(Me.NRRetailTab)
        Me.TabControl4.Location = New System.Drawing.Point(6, 41)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(770, 184)
        Me.TabControl4.TabIndex = 61
        '
        'NRServiceTab
        '
        Me.NRServiceTab.Controls.Add(Me.Panel10)
        Me.NRServiceTab.Location = New System.Drawing.Point(4, 25)
        Me.NRServiceTab.Name = "NRServiceTab"
        Me.NRServiceTab.Padding = New System.Windows.Forms.Padding(3)
        Me.NRServiceTab.Size = New System.Drawing.Size(762, 155)
        Me.NRServiceTab.TabIndex = 0
        Me.NRServiceTab.Text = "Service"
        Me.NRServiceTab.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Button1)
        Me.Panel10.Controls.Add(Me.RadioButton7)
        Me.Panel10.Controls.Add(Me.RadioButton11)
        Me.Panel10.Controls.Add(Me.Servicelv3)
        Me.Panel10.Location = New System.Drawing.Point(4, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(755, 166)
        Me.Panel10.TabIndex = 53
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(666, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 28)
        Me.Button1.TabIndex = 56
        Me.Button1.Text = "Zoom"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(169, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(220, 20)
        Me.RadioButton7.TabIndex = 55
        Me.RadioButton7.Text = "the following selected services"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton11.Location = New System.Drawing.Point(9, 3)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(106, 20)
        Me.RadioButton11.TabIndex = 54
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "any service"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Servicelv3
        '
        Me.Servicelv3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Servicelv3.CheckBoxes = True
        Me.Servicelv3.Enabled = False
        Me.Servicelv3.Location = New System.Drawing.Point(4, 29)
        Me.Servicelv3.Name = "Servicelv3"
        Me.Servicelv3.Size = New System.Drawing.Size(748, 111)
        Me.Servicelv3.TabIndex = 47
        Me.Servicelv3.UseCompatibleStateImageBehavior = False
        Me.Servicelv3.View = System.Windows.Forms.View.List
        '
        'NRRetailTab
        '
        Me.NRRetailTab.Controls.Add(Me.Panel11)
        Me.NRRetailTab.Location = New System.Drawing.Point(4, 25)
        Me.NRRetailTab.Name = "NRRetailTab"
        Me.NRRetailTab.Padding = New System.Windows.Forms.Padding(3)
        Me.NRRetailTab.Size = New System.Drawing.Size(762, 155)
        Me.NRRetailTab.TabIndex = 1
        Me.NRRetailTab.Text = "Retail"
        Me.NRRetailTab.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Button8)
        Me.Panel11.Controls.Add(Me.RadioButton12)
        Me.Panel11.Controls.Add(Me.RadioButton13)
        Me.Panel11.Controls.Add(Me.Retaillv3)
        Me.Panel11.Location = New System.Drawing.Point(3, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(753, 151)
        Me.Panel11.TabIndex = 54
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(661, -2)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(89, 28)
        Me.Button8.TabIndex = 57
        Me.Button8.Text = "Zoom"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton12.Location = New System.Drawing.Point(156, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(198, 20)
        Me.RadioButton12.TabIndex = 55
        Me.RadioButton12.Text = "The following selected items"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Checked = True
        Me.RadioButton13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton13.Location = New System.Drawing.Point(11, 2)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(84, 20)
        Me.RadioButton13.TabIndex = 54
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "any item"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Retaillv3
        '
        Me.Retaillv3.CheckBoxes = True
        Me.Retaillv3.Enabled = False
        Me.Retaillv3.Location = New System.Drawing.Point(2, 28)
        Me.Retaillv3.Name = "Retaillv3"
        Me.Retaillv3.Size = New System.Drawing.Size(748, 115)
        Me.Retaillv3.TabIndex = 47
        Me.Retaillv3.UseCompatibleStateImageBehavior = False
        Me.Retaillv3.View = System.Windows.Forms.View.List
        '
        'TabMessage
        '
        Me.TabMessage.Controls.Add(Me.Panel13)
        Me.TabMessage.Location = New System.Drawing.Point(4, 25)
        Me.TabMessage.Name = "TabMessage"
        Me.TabMessage.Size = New System.Drawing.Size(782, 452)
        Me.TabMessage.TabIndex = 4
        Me.TabMessage.Text = "Message"
        Me.TabMessage.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.BindingNavigator1)
        Me.Panel13.Controls.Add(Me.SMSMsgTextBox)
        Me.Panel13.Controls.Add(Me.SMSTextBox)
        Me.Panel13.Controls.Add(Me.SMSComboBox)
        Me.Panel13.Controls.Add(Me.Button24)
        Me.Panel13.Controls.Add(Me.ComboBox1)
        Me.Panel13.Controls.Add(Me.Label44)
        Me.Panel13.Controls.Add(Me.Label43)
        Me.Panel13.Location = New System.Drawing.Point(14, 19)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(762, 166)
        Me.Panel13.TabIndex = 106
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        ' The new row becomes the current one (Mono's BindingSource.AddNew over a DataView leaves the position where it was).
        AddHandler Me.BindingNavigatorAddNewItem.Click, Sub() Me.SmsBlastMsgtBindingSource.MoveLast()
        Me.BindingNavigator1.BindingSource = Me.SmsBlastMsgtBindingSource
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorDeleteItem, Me.BindingNavigatorAddNewItem, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.BindingNavigator1.Location = New System.Drawing.Point(399, 10)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(359, 25)
        Me.BindingNavigator1.TabIndex = 110
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(100, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add New Msg"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(86, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete Msg"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripButton1.Text = "Save Changes"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'SMSMsgTextBox
        '
        Me.SMSMsgTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SmsBlastMsgtBindingSource, "SmsMsg", True))
        Me.SMSMsgTextBox.Location = New System.Drawing.Point(10, 56)
        Me.SMSMsgTextBox.MaxLength = 160
        Me.SMSMsgTextBox.Multiline = True
        Me.SMSMsgTextBox.Name = "SMSMsgTextBox"
        Me.SMSMsgTextBox.Size = New System.Drawing.Size(735, 64)
        Me.SMSMsgTextBox.TabIndex = 109
        '
        'SMSTextBox
        '
        Me.SMSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SmsBlastMsgtBindingSource, "SmsDescription", True))
        Me.SMSTextBox.Location = New System.Drawing.Point(163, 10)
        Me.SMSTextBox.Name = "SMSTextBox"
        Me.SMSTextBox.Size = New System.Drawing.Size(209, 22)
        Me.SMSTextBox.TabIndex = 108
        '
        'SMSComboBox
        '
        Me.SMSComboBox.DataSource = Me.SmsBlastMsgtBindingSource
        Me.SMSComboBox.DisplayMember = "SmsDescription"
        Me.SMSComboBox.FormattingEnabled = True
        Me.SMSComboBox.Location = New System.Drawing.Point(163, 10)
        Me.SMSComboBox.Name = "SMSComboBox"
        Me.SMSComboBox.Size = New System.Drawing.Size(223, 24)
        Me.SMSComboBox.TabIndex = 107
        '
        'Button24
        '
        Me.Button24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button24.AutoSize = True
        Me.Button24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.Blue
        Me.Button24.Location = New System.Drawing.Point(473, 136)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(297, 23)
        Me.Button24.TabIndex = 106
        Me.Button24.Text = "send a test text to the above number"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"MERCHANT WARE", "ONLINE PAYMENT", "PREMIER BANK", "STATE WIDE BANK", "SQUARE", "IPAD, ANDROID TABLET H9850"})
        Me.ComboBox1.Location = New System.Drawing.Point(268, 138)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(199, 24)
        Me.ComboBox1.TabIndex = 105
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(7, 141)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(244, 13)
        Me.Label44.TabIndex = 99
        Me.Label44.Text = "Convert message  to QR link coupon using:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(10, 7)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(147, 24)
        Me.Label43.TabIndex = 98
        Me.Label43.Text = "Text Message: "
        '
        'TabPageUpgrade
        '
        Me.TabPageUpgrade.Location = New System.Drawing.Point(4, 25)
        Me.TabPageUpgrade.Name = "TabPageUpgrade"
        Me.TabPageUpgrade.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUpgrade.Size = New System.Drawing.Size(782, 452)
        Me.TabPageUpgrade.TabIndex = 5
        Me.TabPageUpgrade.Text = "FAQ Admin"
        Me.TabPageUpgrade.UseVisualStyleBackColor = True
        '
        'ZoomPanel
        '
        Me.ZoomPanel.Controls.Add(Me.Button4)
        Me.ZoomPanel.Controls.Add(Me.Button2)
        Me.ZoomPanel.Controls.Add(Me.Panel6)
        Me.ZoomPanel.Controls.Add(Me.LVZoom)
        Me.ZoomPanel.Location = New System.Drawing.Point(851, 343)
        Me.ZoomPanel.Name = "ZoomPanel"
        Me.ZoomPanel.Size = New System.Drawing.Size(215, 113)
        Me.ZoomPanel.TabIndex = 89
        Me.ZoomPanel.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(100, 88)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(83, 20)
        Me.Button4.TabIndex = 55
        Me.Button4.Text = "Unselect All"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(7, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 20)
        Me.Button2.TabIndex = 54
        Me.Button2.Text = "Select All"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ZoomTitle)
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(215, 45)
        Me.Panel6.TabIndex = 53
        '
        'ZoomTitle
        '
        Me.ZoomTitle.AutoSize = True
        Me.ZoomTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZoomTitle.Location = New System.Drawing.Point(3, 9)
        Me.ZoomTitle.Name = "ZoomTitle"
        Me.ZoomTitle.Size = New System.Drawing.Size(72, 24)
        Me.ZoomTitle.TabIndex = 1
        Me.ZoomTitle.Text = "Label4"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(131, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 37)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Okay"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LVZoom
        '
        Me.LVZoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVZoom.CheckBoxes = True
        Me.LVZoom.Location = New System.Drawing.Point(7, 51)
        Me.LVZoom.Name = "LVZoom"
        Me.LVZoom.Size = New System.Drawing.Size(199, 31)
        Me.LVZoom.TabIndex = 52
        Me.LVZoom.UseCompatibleStateImageBehavior = False
        Me.LVZoom.View = System.Windows.Forms.View.List
        '
        'BtnSaveQuery
        '
        Me.BtnSaveQuery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSaveQuery.AutoSize = True
        Me.BtnSaveQuery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveQuery.ForeColor = System.Drawing.Color.Green
        Me.BtnSaveQuery.Location = New System.Drawing.Point(17, 499)
        Me.BtnSaveQuery.Name = "BtnSaveQuery"
        Me.BtnSaveQuery.Size = New System.Drawing.Size(103, 29)
        Me.BtnSaveQuery.TabIndex = 90
        Me.BtnSaveQuery.Text = "Save Query"
        Me.BtnSaveQuery.UseVisualStyleBackColor = True
        '
        'btnLoadQuery
        '
        Me.btnLoadQuery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLoadQuery.AutoSize = True
        Me.btnLoadQuery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadQuery.ForeColor = System.Drawing.Color.Green
        Me.btnLoadQuery.Location = New System.Drawing.Point(126, 499)
        Me.btnLoadQuery.Name = "btnLoadQuery"
        Me.btnLoadQuery.Size = New System.Drawing.Size(103, 29)
        Me.btnLoadQuery.TabIndex = 91
        Me.btnLoadQuery.Text = "Load Query"
        Me.btnLoadQuery.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "query"
        Me.SaveFileDialog1.Filter = "query files (*.query)|*.query|All files (*.*)|*.*"
        Me.SaveFileDialog1.Title = "Save Query"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "query files (*.query)|*.query|All files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Load Query"
        '
        'SmsBlastForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.ZoomPanel)
        Me.Controls.Add(Me.btnLoadQuery)
        Me.Controls.Add(Me.BtnSaveQuery)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmMarketingWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Marketing Page"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SmsBlastMsgtBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabMarketing.ResumeLayout(False)
        Me.TabMarketing.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.ServiceTab.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.RetailTab.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabVisits.ResumeLayout(False)
        Me.TabVisits.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.VServiceTab.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.VRetailTab.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabLastVisit.ResumeLayout(False)
        Me.TabLastVisit.PerformLayout()
        Me.TabNotReturned.ResumeLayout(False)
        Me.TabNotReturned.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.NRServiceTab.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.NRRetailTab.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabMessage.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ZoomPanel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
