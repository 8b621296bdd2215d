Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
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
        Dim AreaCodeLabel As System.Windows.Forms.Label
        Dim CompanyNameLabel As System.Windows.Forms.Label
        Dim AddressLabel As System.Windows.Forms.Label
        Dim ZipLabel As System.Windows.Forms.Label
        Dim DefaultCityLabel As System.Windows.Forms.Label
        Dim DefaultStateLabel As System.Windows.Forms.Label
        Dim PhoneLabel As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DisableTipCheckBox = New System.Windows.Forms.CheckBox()
        Me.SysValsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.POSRetailDefaultTabCheckBox = New System.Windows.Forms.CheckBox()
        Me.CCPanel = New System.Windows.Forms.Panel()
        Me.CCFEEPanel = New System.Windows.Forms.Panel()
        Me.CCIsSurchargePctCheckBox = New System.Windows.Forms.CheckBox()
        Me.CCSurchargeFlatTextBox = New System.Windows.Forms.TextBox()
        Me.CCSurchargePctTextBox = New System.Windows.Forms.TextBox()
        Me.CCSurchargeCheckBox = New System.Windows.Forms.CheckBox()
        Me.ServicePriceIncludesTaxCheckBox = New System.Windows.Forms.CheckBox()
        Me.DisplayNewAppointmentStatusCheckBox = New System.Windows.Forms.CheckBox()
        Me.PriceChangePasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.SendImmediateThanksCheckBox = New System.Windows.Forms.CheckBox()
        Me.EmployeeTimeClockPasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.PopUpDOBCheckBox = New System.Windows.Forms.CheckBox()
        Me.DisableTipValidationCheckBox = New System.Windows.Forms.CheckBox()
        Me.AskForPreBookCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.UseDefaultWalkinRadioButton = New System.Windows.Forms.RadioButton()
        Me.UsePOSEmployeePassCheckBox = New System.Windows.Forms.CheckBox()
        Me.UseEmployeePassCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.HoldTicketModeCheckBox = New System.Windows.Forms.CheckBox()
        Me.DailyCashDefaultTextBox = New System.Windows.Forms.TextBox()
        Me.EnableTextMsgCheckBox = New System.Windows.Forms.CheckBox()
        Me.PromptForTextMsgCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowDailyConflictCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintGiftTxnCheckBox = New System.Windows.Forms.CheckBox()
        Me.ScannerCheckBox = New System.Windows.Forms.CheckBox()
        Me.IncTimeRepoCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoPrePayCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ShowWaitListCheckBox = New System.Windows.Forms.CheckBox()
        Me.CancelLoggingCheckBox = New System.Windows.Forms.CheckBox()
        Me.PayCommDiscountCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cbTrackReferral = New System.Windows.Forms.CheckBox()
        Me.CashMgtCheckBox = New System.Windows.Forms.CheckBox()
        Me.UseApptTypeCheckBox = New System.Windows.Forms.CheckBox()
        Me.Cloudpanel = New System.Windows.Forms.Panel()
        Me.CloudApptTimerTextBox = New System.Windows.Forms.TextBox()
        Me.EnableCloudApptCheckBox = New System.Windows.Forms.CheckBox()
        Me.UsePointsCheckBox = New System.Windows.Forms.CheckBox()
        Me.loyalpanel = New System.Windows.Forms.Panel()
        Me.EnableAutoPointsCheckBox = New System.Windows.Forms.CheckBox()
        Me.PointsPercentComboBox = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PointCalcTextBox = New System.Windows.Forms.TextBox()
        Me.RetailTaxTextBox = New System.Windows.Forms.TextBox()
        Me.ServiceTaxTextBox = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AddressTextBox = New System.Windows.Forms.TextBox()
        Me.ZipTextBox = New System.Windows.Forms.TextBox()
        Me.CompanyNameTextBox = New System.Windows.Forms.TextBox()
        Me.DefaultCityTextBox = New System.Windows.Forms.TextBox()
        Me.PhoneTextBox = New System.Windows.Forms.TextBox()
        Me.DefaultStateTextBox = New System.Windows.Forms.TextBox()
        Me.AreaCodeTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbStart = New System.Windows.Forms.ComboBox()
        Me.cbEnd = New System.Windows.Forms.ComboBox()
        Me.cbSunday = New System.Windows.Forms.CheckBox()
        Me.cbSaturday = New System.Windows.Forms.CheckBox()
        Me.cbFriday = New System.Windows.Forms.CheckBox()
        Me.cbThursday = New System.Windows.Forms.CheckBox()
        Me.cbWednesday = New System.Windows.Forms.CheckBox()
        Me.cbTuesday = New System.Windows.Forms.CheckBox()
        Me.cbMonday = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.IngenicoPanel = New System.Windows.Forms.Panel()
        Me.cbIngenico = New System.Windows.Forms.CheckBox()
        Me.PayProPanel = New System.Windows.Forms.Panel()
        Me.btnPayPro = New System.Windows.Forms.Button()
        Me.cbPayPro = New System.Windows.Forms.CheckBox()
        Me.mwPanel = New System.Windows.Forms.Panel()
        Me.btnMW = New System.Windows.Forms.Button()
        Me.cbMW = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.XChargeFileTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbIngenicoInstruct = New System.Windows.Forms.TextBox()
        Me.tbIPAddress2 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnIngenico = New System.Windows.Forms.Button()
        AreaCodeLabel = New System.Windows.Forms.Label()
        CompanyNameLabel = New System.Windows.Forms.Label()
        AddressLabel = New System.Windows.Forms.Label()
        ZipLabel = New System.Windows.Forms.Label()
        DefaultCityLabel = New System.Windows.Forms.Label()
        DefaultStateLabel = New System.Windows.Forms.Label()
        PhoneLabel = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SysValsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCPanel.SuspendLayout()
        Me.CCFEEPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Cloudpanel.SuspendLayout()
        Me.loyalpanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.IngenicoPanel.SuspendLayout()
        Me.PayProPanel.SuspendLayout()
        Me.mwPanel.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'AreaCodeLabel
        '
        AreaCodeLabel.AutoSize = True
        AreaCodeLabel.Location = New System.Drawing.Point(48, 41)
        AreaCodeLabel.Name = "AreaCodeLabel"
        AreaCodeLabel.Size = New System.Drawing.Size(48, 13)
        AreaCodeLabel.TabIndex = 44
        AreaCodeLabel.Text = "Home #:"
        '
        'CompanyNameLabel
        '
        CompanyNameLabel.AutoSize = True
        CompanyNameLabel.Location = New System.Drawing.Point(145, 93)
        CompanyNameLabel.Name = "CompanyNameLabel"
        CompanyNameLabel.Size = New System.Drawing.Size(25, 13)
        CompanyNameLabel.TabIndex = 43
        CompanyNameLabel.Text = "Company name"
        '
        'AddressLabel
        '
        AddressLabel.AutoSize = True
        AddressLabel.Location = New System.Drawing.Point(50, 145)
        AddressLabel.Name = "AddressLabel"
        AddressLabel.Size = New System.Drawing.Size(41, 13)
        AddressLabel.TabIndex = 41
        AddressLabel.Text = "Home:"
        '
        'ZipLabel
        '
        ZipLabel.AutoSize = True
        ZipLabel.Location = New System.Drawing.Point(31, 119)
        ZipLabel.Name = "ZipLabel"
        ZipLabel.Size = New System.Drawing.Size(60, 13)
        ZipLabel.TabIndex = 39
        ZipLabel.Text = "Zip:"
        '
        'DefaultCityLabel
        '
        DefaultCityLabel.AutoSize = True
        DefaultCityLabel.Location = New System.Drawing.Point(56, 93)
        DefaultCityLabel.Name = "DefaultCityLabel"
        DefaultCityLabel.Size = New System.Drawing.Size(35, 13)
        DefaultCityLabel.TabIndex = 36
        DefaultCityLabel.Text = "City:"
        '
        'DefaultStateLabel
        '
        DefaultStateLabel.AutoSize = True
        DefaultStateLabel.Location = New System.Drawing.Point(64, 67)
        DefaultStateLabel.Name = "DefaultStateLabel"
        DefaultStateLabel.Size = New System.Drawing.Size(27, 13)
        DefaultStateLabel.TabIndex = 33
        DefaultStateLabel.Text = "Home State:"
        '
        'PhoneLabel
        '
        PhoneLabel.AutoSize = True
        PhoneLabel.Location = New System.Drawing.Point(6, 15)
        PhoneLabel.Name = "PhoneLabel"
        PhoneLabel.Size = New System.Drawing.Size(85, 13)
        PhoneLabel.TabIndex = 31
        PhoneLabel.Text = "Phone:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(18, 53)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(70, 13)
        Label9.TabIndex = 65
        Label9.Text = "System Code"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(234, 74)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(15, 13)
        Label8.TabIndex = 43
        Label8.Text = "to:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(16, 74)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(129, 13)
        Label4.TabIndex = 42
        Label4.Text = "Typical Salon Hours; From:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(10, 46)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(130, 13)
        Label3.TabIndex = 24
        Label3.Text = "Gift Certificate Percentage"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(77, 20)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(71, 13)
        Label2.TabIndex = 21
        Label2.Text = "Client won $"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(3, 7)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(89, 13)
        Label10.TabIndex = 19
        Label10.Text = "Loyalty  Program"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(223, 20)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(38, 13)
        Label12.TabIndex = 22
        Label12.Text = "points"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(15, 231)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(72, 13)
        Label6.TabIndex = 81
        Label6.Text = "Retail Tax Rate"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(8, 201)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(78, 13)
        Label5.TabIndex = 80
        Label5.Text = "Service Tax Rate"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(220, 28)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(46, 13)
        Label15.TabIndex = 71
        Label15.Text = "minutes"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(11, 28)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(167, 13)
        Label17.TabIndex = 69
        Label17.Text = "Timer check Cloud For Appointments"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(395, 340)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(136, 13)
        Label16.TabIndex = 100
        Label16.Text = "Employee Time Clock Pin:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(7, 57)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(109, 13)
        Label18.TabIndex = 78
        Label18.Text = "Additional Programs"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(7, 4)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(108, 13)
        Label14.TabIndex = 77
        Label14.Text = "Cloud Connectivity"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(22, 4)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(130, 13)
        Label13.TabIndex = 115
        Label13.Text = "Daily Conflict Check Time:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(230, 8)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(15, 13)
        Label19.TabIndex = 117
        Label19.Text = "to:"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(97, 28)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(48, 13)
        Label20.TabIndex = 117
        Label20.Text = "seconds"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(25, 23)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(764, 593)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = true
        Me.TabPage1.Controls.Add(Me.DisableTipCheckBox)
        Me.TabPage1.Controls.Add(Me.POSRetailDefaultTabCheckBox)
        Me.TabPage1.Controls.Add(Me.CCPanel)
        Me.TabPage1.Controls.Add(Me.ServicePriceIncludesTaxCheckBox)
        Me.TabPage1.Controls.Add(Me.DisplayNewAppointmentStatusCheckBox)
        Me.TabPage1.Controls.Add(Me.PriceChangePasswordCheckBox)
        Me.TabPage1.Controls.Add(Me.SendImmediateThanksCheckBox)
        Me.TabPage1.Controls.Add(Me.EmployeeTimeClockPasswordCheckBox)
        Me.TabPage1.Controls.Add(Me.PopUpDOBCheckBox)
        Me.TabPage1.Controls.Add(Me.DisableTipValidationCheckBox)
        Me.TabPage1.Controls.Add(Me.AskForPreBookCheckBox)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.UsePOSEmployeePassCheckBox)
        Me.TabPage1.Controls.Add(Me.UseEmployeePassCheckBox)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.HoldTicketModeCheckBox)
        Me.TabPage1.Controls.Add(Label16)
        Me.TabPage1.Controls.Add(Me.DailyCashDefaultTextBox)
        Me.TabPage1.Controls.Add(Me.EnableTextMsgCheckBox)
        Me.TabPage1.Controls.Add(Me.PromptForTextMsgCheckBox)
        Me.TabPage1.Controls.Add(Me.ShowDailyConflictCheckBox)
        Me.TabPage1.Controls.Add(Me.PrintGiftTxnCheckBox)
        Me.TabPage1.Controls.Add(Me.ScannerCheckBox)
        Me.TabPage1.Controls.Add(Me.IncTimeRepoCheckBox)
        Me.TabPage1.Controls.Add(Me.AutoPrePayCheckBox)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.ShowWaitListCheckBox)
        Me.TabPage1.Controls.Add(Me.CancelLoggingCheckBox)
        Me.TabPage1.Controls.Add(Me.PayCommDiscountCheckBox)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.cbTrackReferral)
        Me.TabPage1.Controls.Add(Me.CashMgtCheckBox)
        Me.TabPage1.Controls.Add(Me.UseApptTypeCheckBox)
        Me.TabPage1.Controls.Add(Me.Cloudpanel)
        Me.TabPage1.Controls.Add(Me.UsePointsCheckBox)
        Me.TabPage1.Controls.Add(Me.loyalpanel)
        Me.TabPage1.Controls.Add(Label6)
        Me.TabPage1.Controls.Add(Me.RetailTaxTextBox)
        Me.TabPage1.Controls.Add(Label5)
        Me.TabPage1.Controls.Add(Me.ServiceTaxTextBox)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(756, 567)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Business"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'DisableTipCheckBox
        '
        Me.DisableTipCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "DisableTip", true))
        Me.DisableTipCheckBox.Location = New System.Drawing.Point(564, 469)
        Me.DisableTipCheckBox.Name = "DisableTipCheckBox"
        Me.DisableTipCheckBox.Size = New System.Drawing.Size(169, 24)
        Me.DisableTipCheckBox.TabIndex = 120
        Me.DisableTipCheckBox.Text = "Suppress Tip Prompt"
        Me.DisableTipCheckBox.UseVisualStyleBackColor = true
        '
        'SysValsBindingSource
        '
        Me.SysValsBindingSource.DataMember = "SysVals"
        Me.SysValsBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'POSRetailDefaultTabCheckBox
        '
        Me.POSRetailDefaultTabCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "POSRetailDefaultTab", true))
        Me.POSRetailDefaultTabCheckBox.Location = New System.Drawing.Point(367, 532)
        Me.POSRetailDefaultTabCheckBox.Name = "POSRetailDefaultTabCheckBox"
        Me.POSRetailDefaultTabCheckBox.Size = New System.Drawing.Size(178, 24)
        Me.POSRetailDefaultTabCheckBox.TabIndex = 119
        Me.POSRetailDefaultTabCheckBox.Text = "POS defaults to Retail Tab"
        Me.POSRetailDefaultTabCheckBox.UseVisualStyleBackColor = true
        '
        'CCPanel
        '
        Me.CCPanel.Controls.Add(Me.CCFEEPanel)
        Me.CCPanel.Controls.Add(Me.CCSurchargeCheckBox)
        Me.CCPanel.Location = New System.Drawing.Point(23, 302)
        Me.CCPanel.Name = "CCPanel"
        Me.CCPanel.Size = New System.Drawing.Size(295, 74)
        Me.CCPanel.TabIndex = 118
        Me.CCPanel.Visible = false
        '
        'CCFEEPanel
        '
        Me.CCFEEPanel.Controls.Add(Label20)
        Me.CCFEEPanel.Controls.Add(Me.CCIsSurchargePctCheckBox)
        Me.CCFEEPanel.Controls.Add(Label19)
        Me.CCFEEPanel.Controls.Add(Me.CCSurchargeFlatTextBox)
        Me.CCFEEPanel.Controls.Add(Label13)
        Me.CCFEEPanel.Controls.Add(Me.CCSurchargePctTextBox)
        Me.CCFEEPanel.Enabled = false
        Me.CCFEEPanel.Location = New System.Drawing.Point(25, 19)
        Me.CCFEEPanel.Name = "CCFEEPanel"
        Me.CCFEEPanel.Size = New System.Drawing.Size(249, 52)
        Me.CCFEEPanel.TabIndex = 119
        '
        'CCIsSurchargePctCheckBox
        '
        Me.CCIsSurchargePctCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "CCIsSurchargePct", true))
        Me.CCIsSurchargePctCheckBox.Location = New System.Drawing.Point(9, 23)
        Me.CCIsSurchargePctCheckBox.Name = "CCIsSurchargePctCheckBox"
        Me.CCIsSurchargePctCheckBox.Size = New System.Drawing.Size(70, 20)
        Me.CCIsSurchargePctCheckBox.TabIndex = 74
        Me.CCIsSurchargePctCheckBox.Text = "Percent:"
        Me.CCIsSurchargePctCheckBox.UseVisualStyleBackColor = true
        '
        'CCSurchargeFlatTextBox
        '
        Me.CCSurchargeFlatTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "CCSurchargeFlat", true))
        Me.CCSurchargeFlatTextBox.Location = New System.Drawing.Point(163, 23)
        Me.CCSurchargeFlatTextBox.Name = "CCSurchargeFlatTextBox"
        Me.CCSurchargeFlatTextBox.Size = New System.Drawing.Size(61, 20)
        Me.CCSurchargeFlatTextBox.TabIndex = 118
        Me.CCSurchargeFlatTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CCSurchargePctTextBox
        '
        Me.CCSurchargePctTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "CCSurchargePct", true))
        Me.CCSurchargePctTextBox.Location = New System.Drawing.Point(163, 1)
        Me.CCSurchargePctTextBox.Name = "CCSurchargePctTextBox"
        Me.CCSurchargePctTextBox.Size = New System.Drawing.Size(61, 20)
        Me.CCSurchargePctTextBox.TabIndex = 116
        Me.CCSurchargePctTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CCSurchargeCheckBox
        '
        Me.CCSurchargeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "CCSurcharge", true))
        Me.CCSurchargeCheckBox.Location = New System.Drawing.Point(10, -1)
        Me.CCSurchargeCheckBox.Name = "CCSurchargeCheckBox"
        Me.CCSurchargeCheckBox.Size = New System.Drawing.Size(183, 24)
        Me.CCSurchargeCheckBox.TabIndex = 115
        Me.CCSurchargeCheckBox.Text = "Add surcharge for credit cards."
        Me.CCSurchargeCheckBox.UseVisualStyleBackColor = true
        '
        'ServicePriceIncludesTaxCheckBox
        '
        Me.ServicePriceIncludesTaxCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "ServicePriceIncludesTax", true))
        Me.ServicePriceIncludesTaxCheckBox.Location = New System.Drawing.Point(33, 256)
        Me.ServicePriceIncludesTaxCheckBox.Name = "ServicePriceIncludesTaxCheckBox"
        Me.ServicePriceIncludesTaxCheckBox.Size = New System.Drawing.Size(174, 24)
        Me.ServicePriceIncludesTaxCheckBox.TabIndex = 114
        Me.ServicePriceIncludesTaxCheckBox.Text = "Service price includes tax:"
        Me.ServicePriceIncludesTaxCheckBox.UseVisualStyleBackColor = true
        '
        'DisplayNewAppointmentStatusCheckBox
        '
        Me.DisplayNewAppointmentStatusCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "DisplayNewAppointmentStatus", true))
        Me.DisplayNewAppointmentStatusCheckBox.Location = New System.Drawing.Point(366, 231)
        Me.DisplayNewAppointmentStatusCheckBox.Name = "DisplayNewAppointmentStatusCheckBox"
        Me.DisplayNewAppointmentStatusCheckBox.Size = New System.Drawing.Size(197, 24)
        Me.DisplayNewAppointmentStatusCheckBox.TabIndex = 113
        Me.DisplayNewAppointmentStatusCheckBox.Text = "Display with New Appt. Status"
        Me.DisplayNewAppointmentStatusCheckBox.UseVisualStyleBackColor = true
        '
        'PriceChangePasswordCheckBox
        '
        Me.PriceChangePasswordCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "PriceChangePassword", true))
        Me.PriceChangePasswordCheckBox.Location = New System.Drawing.Point(562, 180)
        Me.PriceChangePasswordCheckBox.Name = "PriceChangePasswordCheckBox"
        Me.PriceChangePasswordCheckBox.Size = New System.Drawing.Size(171, 32)
        Me.PriceChangePasswordCheckBox.TabIndex = 112
        Me.PriceChangePasswordCheckBox.Text = "Price change requires password"
        Me.PriceChangePasswordCheckBox.UseVisualStyleBackColor = true
        '
        'SendImmediateThanksCheckBox
        '
        Me.SendImmediateThanksCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "SendImmediateThanks", true))
        Me.SendImmediateThanksCheckBox.Location = New System.Drawing.Point(367, 511)
        Me.SendImmediateThanksCheckBox.Name = "SendImmediateThanksCheckBox"
        Me.SendImmediateThanksCheckBox.Size = New System.Drawing.Size(224, 24)
        Me.SendImmediateThanksCheckBox.TabIndex = 111
        Me.SendImmediateThanksCheckBox.Text = "Send Immediate thanks (emp prompted)"
        Me.SendImmediateThanksCheckBox.UseVisualStyleBackColor = true
        '
        'EmployeeTimeClockPasswordCheckBox
        '
        Me.EmployeeTimeClockPasswordCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "EmployeeTimeClockPassword", true))
        Me.EmployeeTimeClockPasswordCheckBox.Location = New System.Drawing.Point(367, 491)
        Me.EmployeeTimeClockPasswordCheckBox.Name = "EmployeeTimeClockPasswordCheckBox"
        Me.EmployeeTimeClockPasswordCheckBox.Size = New System.Drawing.Size(260, 24)
        Me.EmployeeTimeClockPasswordCheckBox.TabIndex = 110
        Me.EmployeeTimeClockPasswordCheckBox.Text = "Employee Time Clock requires password"
        Me.EmployeeTimeClockPasswordCheckBox.UseVisualStyleBackColor = true
        '
        'PopUpDOBCheckBox
        '
        Me.PopUpDOBCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "PopUpDOB", true))
        Me.PopUpDOBCheckBox.Location = New System.Drawing.Point(564, 450)
        Me.PopUpDOBCheckBox.Name = "PopUpDOBCheckBox"
        Me.PopUpDOBCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.PopUpDOBCheckBox.TabIndex = 109
        Me.PopUpDOBCheckBox.Text = "Pop-up DOB"
        Me.PopUpDOBCheckBox.UseVisualStyleBackColor = true
        '
        'DisableTipValidationCheckBox
        '
        Me.DisableTipValidationCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "DisableTipValidation", true))
        Me.DisableTipValidationCheckBox.Location = New System.Drawing.Point(367, 470)
        Me.DisableTipValidationCheckBox.Name = "DisableTipValidationCheckBox"
        Me.DisableTipValidationCheckBox.Size = New System.Drawing.Size(154, 24)
        Me.DisableTipValidationCheckBox.TabIndex = 108
        Me.DisableTipValidationCheckBox.Text = "Disable Tip Validation"
        Me.DisableTipValidationCheckBox.UseVisualStyleBackColor = true
        '
        'AskForPreBookCheckBox
        '
        Me.AskForPreBookCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "AskForPreBook", true))
        Me.AskForPreBookCheckBox.Location = New System.Drawing.Point(367, 450)
        Me.AskForPreBookCheckBox.Name = "AskForPreBookCheckBox"
        Me.AskForPreBookCheckBox.Size = New System.Drawing.Size(176, 24)
        Me.AskForPreBookCheckBox.TabIndex = 107
        Me.AskForPreBookCheckBox.Text = "Prompt for advance reservation"
        Me.AskForPreBookCheckBox.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.UseDefaultWalkinRadioButton)
        Me.GroupBox1.Location = New System.Drawing.Point(211, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(137, 77)
        Me.GroupBox1.TabIndex = 106
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Walkin Type"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = true
        Me.RadioButton1.Checked = true
        Me.RadioButton1.Location = New System.Drawing.Point(18, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(113, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = true
        Me.RadioButton1.Text = "Use Time Clocked In"
        Me.RadioButton1.UseVisualStyleBackColor = true
        '
        'UseDefaultWalkinRadioButton
        '
        Me.UseDefaultWalkinRadioButton.AutoSize = true
        Me.UseDefaultWalkinRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UseDefaultWalkin", true))
        Me.UseDefaultWalkinRadioButton.Location = New System.Drawing.Point(18, 23)
        Me.UseDefaultWalkinRadioButton.Name = "UseDefaultWalkinRadioButton"
        Me.UseDefaultWalkinRadioButton.Size = New System.Drawing.Size(87, 17)
        Me.UseDefaultWalkinRadioButton.TabIndex = 1
        Me.UseDefaultWalkinRadioButton.TabStop = true
        Me.UseDefaultWalkinRadioButton.Text = "Use Default"
        Me.UseDefaultWalkinRadioButton.UseVisualStyleBackColor = true
        '
        'UsePOSEmployeePassCheckBox
        '
        Me.UsePOSEmployeePassCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UsePOSEmployeePass", true))
        Me.UsePOSEmployeePassCheckBox.Location = New System.Drawing.Point(563, 152)
        Me.UsePOSEmployeePassCheckBox.Name = "UsePOSEmployeePassCheckBox"
        Me.UsePOSEmployeePassCheckBox.Size = New System.Drawing.Size(141, 24)
        Me.UsePOSEmployeePassCheckBox.TabIndex = 105
        Me.UsePOSEmployeePassCheckBox.Text = "POS Requires Pin"
        Me.UsePOSEmployeePassCheckBox.UseVisualStyleBackColor = true
        '
        'UseEmployeePassCheckBox
        '
        Me.UseEmployeePassCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UseEmployeePass", true))
        Me.UseEmployeePassCheckBox.Location = New System.Drawing.Point(366, 152)
        Me.UseEmployeePassCheckBox.Name = "UseEmployeePassCheckBox"
        Me.UseEmployeePassCheckBox.Size = New System.Drawing.Size(172, 24)
        Me.UseEmployeePassCheckBox.TabIndex = 104
        Me.UseEmployeePassCheckBox.Text = "Prompt for Employee Pass"
        Me.UseEmployeePassCheckBox.UseVisualStyleBackColor = true
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = true
        Me.CheckBox3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "LogRepairedByEmployee", true))
        Me.CheckBox3.Location = New System.Drawing.Point(563, 296)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(146, 17)
        Me.CheckBox3.TabIndex = 103
        Me.CheckBox3.Text = "Log Repaired by Employee"
        '
        'HoldTicketModeCheckBox
        '
        Me.HoldTicketModeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "HoldTicketMode", true))
        Me.HoldTicketModeCheckBox.Location = New System.Drawing.Point(366, 292)
        Me.HoldTicketModeCheckBox.Name = "HoldTicketModeCheckBox"
        Me.HoldTicketModeCheckBox.Size = New System.Drawing.Size(154, 24)
        Me.HoldTicketModeCheckBox.TabIndex = 102
        Me.HoldTicketModeCheckBox.Text = "Track Incomplete Time"
        Me.HoldTicketModeCheckBox.UseVisualStyleBackColor = true
        '
        'DailyCashDefaultTextBox
        '
        Me.DailyCashDefaultTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "DailyCashDefault", true))
        Me.DailyCashDefaultTextBox.Location = New System.Drawing.Point(537, 337)
        Me.DailyCashDefaultTextBox.Name = "DailyCashDefaultTextBox"
        Me.DailyCashDefaultTextBox.Size = New System.Drawing.Size(94, 20)
        Me.DailyCashDefaultTextBox.TabIndex = 101
        Me.DailyCashDefaultTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EnableTextMsgCheckBox
        '
        Me.EnableTextMsgCheckBox.AutoSize = true
        Me.EnableTextMsgCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "EnableTextMsg", true))
        Me.EnableTextMsgCheckBox.Location = New System.Drawing.Point(367, 431)
        Me.EnableTextMsgCheckBox.Name = "EnableTextMsgCheckBox"
        Me.EnableTextMsgCheckBox.Size = New System.Drawing.Size(137, 17)
        Me.EnableTextMsgCheckBox.TabIndex = 99
        Me.EnableTextMsgCheckBox.Text = "Enable SMS Messaging"
        Me.EnableTextMsgCheckBox.UseVisualStyleBackColor = true
        Me.EnableTextMsgCheckBox.Visible = false
        '
        'PromptForTextMsgCheckBox
        '
        Me.PromptForTextMsgCheckBox.AutoSize = true
        Me.PromptForTextMsgCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "PromptForTextMsg", true))
        Me.PromptForTextMsgCheckBox.Location = New System.Drawing.Point(564, 431)
        Me.PromptForTextMsgCheckBox.Name = "PromptForTextMsgCheckBox"
        Me.PromptForTextMsgCheckBox.Size = New System.Drawing.Size(154, 17)
        Me.PromptForTextMsgCheckBox.TabIndex = 98
        Me.PromptForTextMsgCheckBox.Text = "Confirm before sending SMS"
        Me.PromptForTextMsgCheckBox.UseVisualStyleBackColor = true
        Me.PromptForTextMsgCheckBox.Visible = false
        '
        'ShowDailyConflictCheckBox
        '
        Me.ShowDailyConflictCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "ShowDailyConflict", true))
        Me.ShowDailyConflictCheckBox.Location = New System.Drawing.Point(367, 411)
        Me.ShowDailyConflictCheckBox.Name = "ShowDailyConflictCheckBox"
        Me.ShowDailyConflictCheckBox.Size = New System.Drawing.Size(301, 20)
        Me.ShowDailyConflictCheckBox.TabIndex = 97
        Me.ShowDailyConflictCheckBox.Text = "Show Daily Conflict Check at startup"
        Me.ShowDailyConflictCheckBox.UseVisualStyleBackColor = true
        '
        'PrintGiftTxnCheckBox
        '
        Me.PrintGiftTxnCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "PrintGiftTxn", true))
        Me.PrintGiftTxnCheckBox.Location = New System.Drawing.Point(563, 371)
        Me.PrintGiftTxnCheckBox.Name = "PrintGiftTxnCheckBox"
        Me.PrintGiftTxnCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.PrintGiftTxnCheckBox.TabIndex = 96
        Me.PrintGiftTxnCheckBox.Text = "Print Gift Txn"
        Me.PrintGiftTxnCheckBox.UseVisualStyleBackColor = true
        '
        'ScannerCheckBox
        '
        Me.ScannerCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "Scanner", true))
        Me.ScannerCheckBox.Location = New System.Drawing.Point(563, 391)
        Me.ScannerCheckBox.Name = "ScannerCheckBox"
        Me.ScannerCheckBox.Size = New System.Drawing.Size(135, 24)
        Me.ScannerCheckBox.TabIndex = 95
        Me.ScannerCheckBox.Text = "Scanner Installed"
        Me.ScannerCheckBox.UseVisualStyleBackColor = true
        '
        'IncTimeRepoCheckBox
        '
        Me.IncTimeRepoCheckBox.AutoSize = true
        Me.IncTimeRepoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "IncTimeRepo", true))
        Me.IncTimeRepoCheckBox.Location = New System.Drawing.Point(366, 273)
        Me.IncTimeRepoCheckBox.Name = "IncTimeRepoCheckBox"
        Me.IncTimeRepoCheckBox.Size = New System.Drawing.Size(254, 17)
        Me.IncTimeRepoCheckBox.TabIndex = 94
        Me.IncTimeRepoCheckBox.Text = "Track repaired time by em&ployee Utilization"
        Me.IncTimeRepoCheckBox.UseVisualStyleBackColor = true
        '
        'AutoPrePayCheckBox
        '
        Me.AutoPrePayCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "AutoPrePay", true))
        Me.AutoPrePayCheckBox.Location = New System.Drawing.Point(367, 391)
        Me.AutoPrePayCheckBox.Name = "AutoPrePayCheckBox"
        Me.AutoPrePayCheckBox.Size = New System.Drawing.Size(163, 24)
        Me.AutoPrePayCheckBox.TabIndex = 93
        Me.AutoPrePayCheckBox.Text = "Generate Deposit Slip"
        Me.AutoPrePayCheckBox.UseVisualStyleBackColor = true
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = true
        Me.CheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "PreventVolumeDiscount", true))
        Me.CheckBox2.Location = New System.Drawing.Point(563, 219)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(187, 17)
        Me.CheckBox2.TabIndex = 92
        Me.CheckBox2.Text = "Prevent volume discount in POS"
        Me.CheckBox2.UseVisualStyleBackColor = true
        '
        'ShowWaitListCheckBox
        '
        Me.ShowWaitListCheckBox.AutoSize = true
        Me.ShowWaitListCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "ShowWaitList", true))
        Me.ShowWaitListCheckBox.Location = New System.Drawing.Point(366, 216)
        Me.ShowWaitListCheckBox.Name = "ShowWaitListCheckBox"
        Me.ShowWaitListCheckBox.Size = New System.Drawing.Size(167, 17)
        Me.ShowWaitListCheckBox.TabIndex = 91
        Me.ShowWaitListCheckBox.Text = "Display Waitlist box in Checkin"
        Me.ShowWaitListCheckBox.UseVisualStyleBackColor = true
        '
        'CancelLoggingCheckBox
        '
        Me.CancelLoggingCheckBox.AutoSize = true
        Me.CancelLoggingCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "CancelLogging", true))
        Me.CancelLoggingCheckBox.Location = New System.Drawing.Point(366, 178)
        Me.CancelLoggingCheckBox.Name = "CancelLoggingCheckBox"
        Me.CancelLoggingCheckBox.Size = New System.Drawing.Size(199, 17)
        Me.CancelLoggingCheckBox.TabIndex = 90
        Me.CancelLoggingCheckBox.Text = "Log cancelation of appointments  *"
        Me.CancelLoggingCheckBox.UseVisualStyleBackColor = true
        '
        'PayCommDiscountCheckBox
        '
        Me.PayCommDiscountCheckBox.AutoSize = true
        Me.PayCommDiscountCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "PayCommDiscount", true))
        Me.PayCommDiscountCheckBox.Location = New System.Drawing.Point(366, 198)
        Me.PayCommDiscountCheckBox.Name = "PayCommDiscountCheckBox"
        Me.PayCommDiscountCheckBox.Size = New System.Drawing.Size(196, 17)
        Me.PayCommDiscountCheckBox.TabIndex = 89
        Me.PayCommDiscountCheckBox.Text = "Pay commission on checkin discount"
        Me.PayCommDiscountCheckBox.UseVisualStyleBackColor = true
        '
        'CheckBox1
        '
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UseEmailThanks", true))
        Me.CheckBox1.Location = New System.Drawing.Point(366, 253)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(191, 19)
        Me.CheckBox1.TabIndex = 88
        Me.CheckBox1.Text = "Use Email for Client Thanks"
        '
        'cbTrackReferral
        '
        Me.cbTrackReferral.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "TrackReferral", true))
        Me.cbTrackReferral.Location = New System.Drawing.Point(367, 371)
        Me.cbTrackReferral.Name = "cbTrackReferral"
        Me.cbTrackReferral.Size = New System.Drawing.Size(176, 18)
        Me.cbTrackReferral.TabIndex = 87
        Me.cbTrackReferral.Text = "Track Referral"
        Me.cbTrackReferral.Visible = false
        '
        'CashMgtCheckBox
        '
        Me.CashMgtCheckBox.Checked = true
        Me.CashMgtCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CashMgtCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "CashMgt", true))
        Me.CashMgtCheckBox.Location = New System.Drawing.Point(366, 314)
        Me.CashMgtCheckBox.Name = "CashMgtCheckBox"
        Me.CashMgtCheckBox.Size = New System.Drawing.Size(210, 24)
        Me.CashMgtCheckBox.TabIndex = 86
        Me.CashMgtCheckBox.Text = "Use Cash Mgt tab for Cash/Check"
        '
        'UseApptTypeCheckBox
        '
        Me.UseApptTypeCheckBox.AutoSize = true
        Me.UseApptTypeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UseApptType", true))
        Me.UseApptTypeCheckBox.Location = New System.Drawing.Point(563, 238)
        Me.UseApptTypeCheckBox.Name = "UseApptTypeCheckBox"
        Me.UseApptTypeCheckBox.Size = New System.Drawing.Size(170, 17)
        Me.UseApptTypeCheckBox.TabIndex = 85
        Me.UseApptTypeCheckBox.Text = "Select Appt Type at Checkin"
        '
        'Cloudpanel
        '
        Me.Cloudpanel.Controls.Add(Label15)
        Me.Cloudpanel.Controls.Add(Label17)
        Me.Cloudpanel.Controls.Add(Me.CloudApptTimerTextBox)
        Me.Cloudpanel.Controls.Add(Me.EnableCloudApptCheckBox)
        Me.Cloudpanel.Location = New System.Drawing.Point(15, 504)
        Me.Cloudpanel.Name = "Cloudpanel"
        Me.Cloudpanel.Size = New System.Drawing.Size(282, 57)
        Me.Cloudpanel.TabIndex = 84
        Me.Cloudpanel.Visible = false
        '
        'CloudApptTimerTextBox
        '
        Me.CloudApptTimerTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "CloudApptTimer", true))
        Me.CloudApptTimerTextBox.Location = New System.Drawing.Point(178, 25)
        Me.CloudApptTimerTextBox.Name = "CloudApptTimerTextBox"
        Me.CloudApptTimerTextBox.Size = New System.Drawing.Size(36, 20)
        Me.CloudApptTimerTextBox.TabIndex = 70
        '
        'EnableCloudApptCheckBox
        '
        Me.EnableCloudApptCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "EnableCloudAppt", true))
        Me.EnableCloudApptCheckBox.Location = New System.Drawing.Point(18, 3)
        Me.EnableCloudApptCheckBox.Name = "EnableCloudApptCheckBox"
        Me.EnableCloudApptCheckBox.Size = New System.Drawing.Size(174, 22)
        Me.EnableCloudApptCheckBox.TabIndex = 69
        Me.EnableCloudApptCheckBox.Text = "Enable Cloud Appointments"
        Me.EnableCloudApptCheckBox.UseVisualStyleBackColor = true
        '
        'UsePointsCheckBox
        '
        Me.UsePointsCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UsePoints", true))
        Me.UsePointsCheckBox.Location = New System.Drawing.Point(34, 274)
        Me.UsePointsCheckBox.Name = "UsePointsCheckBox"
        Me.UsePointsCheckBox.Size = New System.Drawing.Size(170, 33)
        Me.UsePointsCheckBox.TabIndex = 83
        Me.UsePointsCheckBox.Text = "Enable Points Based Client Incentive Program"
        '
        'loyalpanel
        '
        Me.loyalpanel.Controls.Add(Me.EnableAutoPointsCheckBox)
        Me.loyalpanel.Controls.Add(Me.PointsPercentComboBox)
        Me.loyalpanel.Controls.Add(Label8)
        Me.loyalpanel.Controls.Add(Label4)
        Me.loyalpanel.Controls.Add(Label3)
        Me.loyalpanel.Controls.Add(Me.TextBox1)
        Me.loyalpanel.Controls.Add(Label2)
        Me.loyalpanel.Controls.Add(Label10)
        Me.loyalpanel.Controls.Add(Me.PointCalcTextBox)
        Me.loyalpanel.Controls.Add(Label12)
        Me.loyalpanel.Location = New System.Drawing.Point(15, 382)
        Me.loyalpanel.Name = "loyalpanel"
        Me.loyalpanel.Size = New System.Drawing.Size(303, 119)
        Me.loyalpanel.TabIndex = 82
        '
        'EnableAutoPointsCheckBox
        '
        Me.EnableAutoPointsCheckBox.AutoSize = true
        Me.EnableAutoPointsCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "EnableAutoPoints", true))
        Me.EnableAutoPointsCheckBox.Location = New System.Drawing.Point(18, 91)
        Me.EnableAutoPointsCheckBox.Name = "EnableAutoPointsCheckBox"
        Me.EnableAutoPointsCheckBox.Size = New System.Drawing.Size(116, 17)
        Me.EnableAutoPointsCheckBox.TabIndex = 73
        Me.EnableAutoPointsCheckBox.Text = "Enable Auto Points"
        Me.EnableAutoPointsCheckBox.UseVisualStyleBackColor = true
        '
        'PointsPercentComboBox
        '
        Me.PointsPercentComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "PointsPercent", true))
        Me.PointsPercentComboBox.FormattingEnabled = true
        Me.PointsPercentComboBox.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30"})
        Me.PointsPercentComboBox.Location = New System.Drawing.Point(154, 69)
        Me.PointsPercentComboBox.Name = "PointsPercentComboBox"
        Me.PointsPercentComboBox.Size = New System.Drawing.Size(72, 21)
        Me.PointsPercentComboBox.TabIndex = 44
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "PointMax", true))
        Me.TextBox1.Location = New System.Drawing.Point(154, 43)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(66, 20)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.Text = "100.00"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PointCalcTextBox
        '
        Me.PointCalcTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "PointCalc", true))
        Me.PointCalcTextBox.Location = New System.Drawing.Point(154, 17)
        Me.PointCalcTextBox.Name = "PointCalcTextBox"
        Me.PointCalcTextBox.Size = New System.Drawing.Size(66, 20)
        Me.PointCalcTextBox.TabIndex = 15
        Me.PointCalcTextBox.Text = ".2"
        Me.PointCalcTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RetailTaxTextBox
        '
        Me.RetailTaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "RetailTax", true, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "0"))
        Me.RetailTaxTextBox.Location = New System.Drawing.Point(93, 228)
        Me.RetailTaxTextBox.Name = "RetailTaxTextBox"
        Me.RetailTaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.RetailTaxTextBox.TabIndex = 79
        Me.RetailTaxTextBox.Text = "0"
        Me.RetailTaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServiceTaxTextBox
        '
        Me.ServiceTaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "ServiceTax", true, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "0"))
        Me.ServiceTaxTextBox.Location = New System.Drawing.Point(95, 198)
        Me.ServiceTaxTextBox.Name = "ServiceTaxTextBox"
        Me.ServiceTaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ServiceTaxTextBox.TabIndex = 78
        Me.ServiceTaxTextBox.Text = "0"
        Me.ServiceTaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(AreaCodeLabel)
        Me.Panel3.Controls.Add(Me.AddressTextBox)
        Me.Panel3.Controls.Add(CompanyNameLabel)
        Me.Panel3.Controls.Add(PhoneLabel)
        Me.Panel3.Controls.Add(Me.ZipTextBox)
        Me.Panel3.Controls.Add(Me.CompanyNameTextBox)
        Me.Panel3.Controls.Add(AddressLabel)
        Me.Panel3.Controls.Add(Me.DefaultCityTextBox)
        Me.Panel3.Controls.Add(Me.PhoneTextBox)
        Me.Panel3.Controls.Add(DefaultStateLabel)
        Me.Panel3.Controls.Add(ZipLabel)
        Me.Panel3.Controls.Add(Me.DefaultStateTextBox)
        Me.Panel3.Controls.Add(Me.AreaCodeTextBox)
        Me.Panel3.Controls.Add(DefaultCityLabel)
        Me.Panel3.Location = New System.Drawing.Point(6, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(323, 178)
        Me.Panel3.TabIndex = 77
        '
        'AddressTextBox
        '
        Me.AddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "Address", true))
        Me.AddressTextBox.Location = New System.Drawing.Point(102, 38)
        Me.AddressTextBox.Name = "AddressTextBox"
        Me.AddressTextBox.Size = New System.Drawing.Size(208, 20)
        Me.AddressTextBox.TabIndex = 34
        '
        'ZipTextBox
        '
        Me.ZipTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "Zip", true))
        Me.ZipTextBox.Location = New System.Drawing.Point(176, 90)
        Me.ZipTextBox.Name = "ZipTextBox"
        Me.ZipTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ZipTextBox.TabIndex = 38
        '
        'CompanyNameTextBox
        '
        Me.CompanyNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "CompanyName", true))
        Me.CompanyNameTextBox.Location = New System.Drawing.Point(102, 12)
        Me.CompanyNameTextBox.MaxLength = 99
        Me.CompanyNameTextBox.Name = "CompanyNameTextBox"
        Me.CompanyNameTextBox.Size = New System.Drawing.Size(208, 20)
        Me.CompanyNameTextBox.TabIndex = 32
        '
        'DefaultCityTextBox
        '
        Me.DefaultCityTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "DefaultCity", true))
        Me.DefaultCityTextBox.Location = New System.Drawing.Point(102, 64)
        Me.DefaultCityTextBox.MaxLength = 49
        Me.DefaultCityTextBox.Name = "DefaultCityTextBox"
        Me.DefaultCityTextBox.Size = New System.Drawing.Size(137, 20)
        Me.DefaultCityTextBox.TabIndex = 35
        '
        'PhoneTextBox
        '
        Me.PhoneTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "Phone", true))
        Me.PhoneTextBox.Location = New System.Drawing.Point(102, 142)
        Me.PhoneTextBox.MaxLength = 8
        Me.PhoneTextBox.Name = "PhoneTextBox"
        Me.PhoneTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PhoneTextBox.TabIndex = 42
        '
        'DefaultStateTextBox
        '
        Me.DefaultStateTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DefaultStateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "DefaultState", true))
        Me.DefaultStateTextBox.Location = New System.Drawing.Point(102, 90)
        Me.DefaultStateTextBox.MaxLength = 2
        Me.DefaultStateTextBox.Name = "DefaultStateTextBox"
        Me.DefaultStateTextBox.Size = New System.Drawing.Size(26, 20)
        Me.DefaultStateTextBox.TabIndex = 37
        '
        'AreaCodeTextBox
        '
        Me.AreaCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "AreaCode", true))
        Me.AreaCodeTextBox.Location = New System.Drawing.Point(102, 116)
        Me.AreaCodeTextBox.MaxLength = 3
        Me.AreaCodeTextBox.Name = "AreaCodeTextBox"
        Me.AreaCodeTextBox.Size = New System.Drawing.Size(47, 20)
        Me.AreaCodeTextBox.TabIndex = 40
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.cbSunday)
        Me.Panel1.Controls.Add(Me.cbSaturday)
        Me.Panel1.Controls.Add(Me.cbFriday)
        Me.Panel1.Controls.Add(Me.cbThursday)
        Me.Panel1.Controls.Add(Me.cbWednesday)
        Me.Panel1.Controls.Add(Me.cbTuesday)
        Me.Panel1.Controls.Add(Me.cbMonday)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(366, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 121)
        Me.Panel1.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Label18)
        Me.Panel2.Controls.Add(Label14)
        Me.Panel2.Controls.Add(Me.cbStart)
        Me.Panel2.Controls.Add(Me.cbEnd)
        Me.Panel2.Location = New System.Drawing.Point(20, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(142, 99)
        Me.Panel2.TabIndex = 79
        '
        'cbStart
        '
        Me.cbStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStart.FormattingEnabled = true
        Me.cbStart.Items.AddRange(New Object() {"12 AM", "12:30 AM", "1:00 AM", "1:30 AM", "2:00 AM", "2:30 AM", "3:00 AM", "3:30 AM", "4:00 AM", "4:30 AM", "5:00 AM", "5:30 AM", "6:00 AM", "6:30 AM", "7:00 AM", "7:30 AM", "8:00 AM", "8:30 AM", "9:00 AM", "9:30 AM", "10:00 AM", "10:30 AM", "11:00 AM", "11:30 AM", "12:00 PM", "12:30 PM", "1:00 PM", "1:30 PM", "2:00 PM", "2:30 PM", "3:00 PM", "3:30 PM", "4:00 PM", "4:30 PM", "5:00 PM", "5:30 PM", "6:00 PM", "6:30 PM", "7:00 PM", "7:30 PM", "8:00 PM", "8:30 PM", "9:00 PM", "9:30 PM", "10:00 PM", "10:30 PM", "11:00 PM", "11:30 PM", _
            "12:00 AM", "12:30 AM", "1:00 AM", "1:30 AM", "2:00 AM", "2:30 AM", "3:00 AM", "3:30 AM", "4:00 AM", "4:30 AM", "5:00 AM", "5:30 AM", "6:00 AM", "6:30 AM", "7:00 AM", "7:30 AM", "8:00 AM", "8:30 AM", "9:00 AM", "9:30 AM", "10:00 AM", "10:30 AM", "11:00 AM", "11:30 AM", "12:00 PM", "12:30 PM", "1:00 PM", "1:30 PM", "2:00 PM", "2:30 PM", "3:00 PM", "3:30 PM", "4:00 PM", "4:30 PM", "5:00 PM", "5:30 PM", "6:00 PM", "6:30 PM", "7:00 PM", "7:30 PM", "8:00 PM", "8:30 PM", "9:00 PM", "9:30 PM", "10:00 PM", "10:30 PM", "11:00 PM", "11:30 PM"})
        Me.cbStart.Location = New System.Drawing.Point(10, 25)
        Me.cbStart.Name = "cbStart"
        Me.cbStart.Size = New System.Drawing.Size(121, 21)
        Me.cbStart.TabIndex = 75
        '
        'cbEnd
        '
        Me.cbEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnd.FormattingEnabled = true
        Me.cbEnd.Items.AddRange(New Object() {"12 AM", "12:30 AM", "1:00 AM", "1:30 AM", "2:00 AM", "2:30 AM", "3:00 AM", "3:30 AM", "4:00 AM", "4:30 AM", "5:00 AM", "5:30 AM", "6:00 AM", "6:30 AM", "7:00 AM", "7:30 AM", "8:00 AM", "8:30 AM", "9:00 AM", "9:30 AM", "10:00 AM", "10:30 AM", "11:00 AM", "11:30 AM", "12:00 PM", "12:30 PM", "1:00 PM", "1:30 PM", "2:00 PM", "2:30 PM", "3:00 PM", "3:30 PM", "4:00 PM", "4:30 PM", "5:00 PM", "5:30 PM", "6:00 PM", "6:30 PM", "7:00 PM", "7:30 PM", "8:00 PM", "8:30 PM", "9:00 PM", "9:30 PM", "10:00 PM", "10:30 PM", "11:00 PM", "11:30 PM", _
            "12:00 AM", "12:30 AM", "1:00 AM", "1:30 AM", "2:00 AM", "2:30 AM", "3:00 AM", "3:30 AM", "4:00 AM", "4:30 AM", "5:00 AM", "5:30 AM", "6:00 AM", "6:30 AM", "7:00 AM", "7:30 AM", "8:00 AM", "8:30 AM", "9:00 AM", "9:30 AM", "10:00 AM", "10:30 AM", "11:00 AM", "11:30 AM", "12:00 PM", "12:30 PM", "1:00 PM", "1:30 PM", "2:00 PM", "2:30 PM", "3:00 PM", "3:30 PM", "4:00 PM", "4:30 PM", "5:00 PM", "5:30 PM", "6:00 PM", "6:30 PM", "7:00 PM", "7:30 PM", "8:00 PM", "8:30 PM", "9:00 PM", "9:30 PM", "10:00 PM", "10:30 PM", "11:00 PM", "11:30 PM"})
        Me.cbEnd.Location = New System.Drawing.Point(10, 71)
        Me.cbEnd.Name = "cbEnd"
        Me.cbEnd.Size = New System.Drawing.Size(121, 21)
        Me.cbEnd.TabIndex = 76
        '
        'cbSunday
        '
        Me.cbSunday.AutoSize = true
        Me.cbSunday.Location = New System.Drawing.Point(288, 95)
        Me.cbSunday.Name = "cbSunday"
        Me.cbSunday.Size = New System.Drawing.Size(62, 17)
        Me.cbSunday.TabIndex = 38
        Me.cbSunday.Text = "Sunday"
        Me.cbSunday.UseVisualStyleBackColor = true
        '
        'cbSaturday
        '
        Me.cbSaturday.AutoSize = true
        Me.cbSaturday.Location = New System.Drawing.Point(288, 72)
        Me.cbSaturday.Name = "cbSaturday"
        Me.cbSaturday.Size = New System.Drawing.Size(68, 17)
        Me.cbSaturday.TabIndex = 37
        Me.cbSaturday.Text = "Saturday"
        Me.cbSaturday.UseVisualStyleBackColor = true
        '
        'cbFriday
        '
        Me.cbFriday.AutoSize = true
        Me.cbFriday.Location = New System.Drawing.Point(288, 49)
        Me.cbFriday.Name = "cbFriday"
        Me.cbFriday.Size = New System.Drawing.Size(54, 17)
        Me.cbFriday.TabIndex = 36
        Me.cbFriday.Text = "Friday"
        Me.cbFriday.UseVisualStyleBackColor = true
        '
        'cbThursday
        '
        Me.cbThursday.AutoSize = true
        Me.cbThursday.Location = New System.Drawing.Point(194, 95)
        Me.cbThursday.Name = "cbThursday"
        Me.cbThursday.Size = New System.Drawing.Size(70, 17)
        Me.cbThursday.TabIndex = 35
        Me.cbThursday.Text = "Thursday"
        Me.cbThursday.UseVisualStyleBackColor = true
        '
        'cbWednesday
        '
        Me.cbWednesday.AutoSize = true
        Me.cbWednesday.Location = New System.Drawing.Point(194, 72)
        Me.cbWednesday.Name = "cbWednesday"
        Me.cbWednesday.Size = New System.Drawing.Size(83, 17)
        Me.cbWednesday.TabIndex = 34
        Me.cbWednesday.Text = "Wednesday"
        Me.cbWednesday.UseVisualStyleBackColor = true
        '
        'cbTuesday
        '
        Me.cbTuesday.AutoSize = true
        Me.cbTuesday.Location = New System.Drawing.Point(194, 49)
        Me.cbTuesday.Name = "cbTuesday"
        Me.cbTuesday.Size = New System.Drawing.Size(67, 17)
        Me.cbTuesday.TabIndex = 33
        Me.cbTuesday.Text = "Tuesday"
        Me.cbTuesday.UseVisualStyleBackColor = true
        '
        'cbMonday
        '
        Me.cbMonday.AutoSize = true
        Me.cbMonday.Location = New System.Drawing.Point(194, 26)
        Me.cbMonday.Name = "cbMonday"
        Me.cbMonday.Size = New System.Drawing.Size(64, 17)
        Me.cbMonday.TabIndex = 32
        Me.cbMonday.Text = "Monday"
        Me.cbMonday.UseVisualStyleBackColor = true
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(192, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 16)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Typical Salon Hours"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.IngenicoPanel)
        Me.TabPage2.Controls.Add(Me.PayProPanel)
        Me.TabPage2.Controls.Add(Me.mwPanel)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Label9)
        Me.TabPage2.Controls.Add(Me.XChargeFileTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(756, 567)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Credit Cards"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'IngenicoPanel
        '
        Me.IngenicoPanel.Controls.Add(Me.btnIngenico)
        Me.IngenicoPanel.Controls.Add(Me.cbIngenico)
        Me.IngenicoPanel.Location = New System.Drawing.Point(21, 167)
        Me.IngenicoPanel.Name = "IngenicoPanel"
        Me.IngenicoPanel.Size = New System.Drawing.Size(271, 71)
        Me.IngenicoPanel.TabIndex = 71
        Me.IngenicoPanel.Visible = false
        '
        'cbIngenico
        '
        Me.cbIngenico.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UseIngenico", true))
        Me.cbIngenico.Location = New System.Drawing.Point(9, 13)
        Me.cbIngenico.Name = "cbIngenico"
        Me.cbIngenico.Size = New System.Drawing.Size(259, 18)
        Me.cbIngenico.TabIndex = 52
        Me.cbIngenico.Text = "Ingenico Credit Card Terminal"
        '
        'PayProPanel
        '
        Me.PayProPanel.Controls.Add(Me.btnPayPro)
        Me.PayProPanel.Controls.Add(Me.cbPayPro)
        Me.PayProPanel.Location = New System.Drawing.Point(306, 94)
        Me.PayProPanel.Name = "PayProPanel"
        Me.PayProPanel.Size = New System.Drawing.Size(271, 67)
        Me.PayProPanel.TabIndex = 70
        Me.PayProPanel.Visible = false
        '
        'btnPayPro
        '
        Me.btnPayPro.Enabled = false
        Me.btnPayPro.Location = New System.Drawing.Point(24, 37)
        Me.btnPayPro.Name = "btnPayPro"
        Me.btnPayPro.Size = New System.Drawing.Size(138, 23)
        Me.btnPayPro.TabIndex = 53
        Me.btnPayPro.Text = "PayPro Setup"
        Me.btnPayPro.UseVisualStyleBackColor = true
        '
        'cbPayPro
        '
        Me.cbPayPro.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UsePayPro", true))
        Me.cbPayPro.Location = New System.Drawing.Point(9, 13)
        Me.cbPayPro.Name = "cbPayPro"
        Me.cbPayPro.Size = New System.Drawing.Size(259, 18)
        Me.cbPayPro.TabIndex = 52
        Me.cbPayPro.Text = "Pay Pro Credit Card Processing"
        '
        'mwPanel
        '
        Me.mwPanel.Controls.Add(Me.btnMW)
        Me.mwPanel.Controls.Add(Me.cbMW)
        Me.mwPanel.Location = New System.Drawing.Point(21, 94)
        Me.mwPanel.Name = "mwPanel"
        Me.mwPanel.Size = New System.Drawing.Size(271, 67)
        Me.mwPanel.TabIndex = 69
        Me.mwPanel.Visible = false
        '
        'btnMW
        '
        Me.btnMW.Enabled = false
        Me.btnMW.Location = New System.Drawing.Point(24, 37)
        Me.btnMW.Name = "btnMW"
        Me.btnMW.Size = New System.Drawing.Size(138, 23)
        Me.btnMW.TabIndex = 53
        Me.btnMW.Text = "MerchantWare Setup"
        Me.btnMW.UseVisualStyleBackColor = true
        '
        'cbMW
        '
        Me.cbMW.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SysValsBindingSource, "UseMerchantWare", true))
        Me.cbMW.Location = New System.Drawing.Point(9, 13)
        Me.cbMW.Name = "cbMW"
        Me.cbMW.Size = New System.Drawing.Size(264, 18)
        Me.cbMW.TabIndex = 52
        Me.cbMW.Text = "Use MerchantWare Credit Card Service"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(388, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(138, 23)
        Me.Button5.TabIndex = 68
        Me.Button5.Text = "Clear X Charge file"
        Me.Button5.UseVisualStyleBackColor = true
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(388, 40)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(138, 23)
        Me.Button4.TabIndex = 67
        Me.Button4.Text = "Set X Charge file"
        Me.Button4.UseVisualStyleBackColor = true
        '
        'XChargeFileTextBox
        '
        Me.XChargeFileTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "XChargeFile", true))
        Me.XChargeFileTextBox.Location = New System.Drawing.Point(94, 50)
        Me.XChargeFileTextBox.Name = "XChargeFileTextBox"
        Me.XChargeFileTextBox.ReadOnly = true
        Me.XChargeFileTextBox.Size = New System.Drawing.Size(288, 20)
        Me.XChargeFileTextBox.TabIndex = 66
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.tbIngenicoInstruct)
        Me.TabPage3.Controls.Add(Me.tbIPAddress2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(756, 567)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ingenico Instructions"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(111, 348)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 20)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "IP Address"
        '
        'tbIngenicoInstruct
        '
        Me.tbIngenicoInstruct.Location = New System.Drawing.Point(69, 40)
        Me.tbIngenicoInstruct.Multiline = true
        Me.tbIngenicoInstruct.Name = "tbIngenicoInstruct"
        Me.tbIngenicoInstruct.ReadOnly = true
        Me.tbIngenicoInstruct.Size = New System.Drawing.Size(600, 295)
        Me.tbIngenicoInstruct.TabIndex = 55
        Me.tbIngenicoInstruct.Text = "Assumptions:"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"- Ingenico program is installed on the server and loaded from start menu."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"- A unique name is created to identify this element. Our procedure is to create a n"& _ 
"umber for the IP address so a customer 1-10 can be used in login."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Instructions:"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"- Enter a number in the IP "& _ 
"Address Field below (i.e. 1 for Customer 1)."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"- From the Menu in the application, select Ingenico - Pair Unit."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"- "& _ 
"The computer will lock up while it looks for a unit attached to an active USB port."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"- If this step fails. Restart the computer and the Ingenico program and repeat th"& _ 
"e step above."
        '
        'tbIPAddress2
        '
        Me.tbIPAddress2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SysValsBindingSource, "IngenicoIP", true))
        Me.tbIPAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbIPAddress2.Location = New System.Drawing.Point(199, 341)
        Me.tbIPAddress2.Name = "tbIPAddress2"
        Me.tbIPAddress2.Size = New System.Drawing.Size(292, 31)
        Me.tbIPAddress2.TabIndex = 54
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(519, -30)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Get Mac"
        Me.Button3.UseVisualStyleBackColor = true
        Me.Button3.Visible = false
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(693, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 34)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = true
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(22, 619)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Press Enter to save changes"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(613, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 34)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "XChargeConfig.txt"
        '
        'btnIngenico
        '
        Me.btnIngenico.Location = New System.Drawing.Point(35, 37)
        Me.btnIngenico.Name = "btnIngenico"
        Me.btnIngenico.Size = New System.Drawing.Size(138, 23)
        Me.btnIngenico.TabIndex = 55
        Me.btnIngenico.Text = "Ingenico File System"
        Me.btnIngenico.UseVisualStyleBackColor = true
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 641)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "ConfigureApp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configure Application"
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        CType(Me.SysValsBindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SolvaRex,System.ComponentModel.ISupportInitialize).EndInit
        Me.CCPanel.ResumeLayout(false)
        Me.CCFEEPanel.ResumeLayout(false)
        Me.CCFEEPanel.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.Cloudpanel.ResumeLayout(false)
        Me.Cloudpanel.PerformLayout
        Me.loyalpanel.ResumeLayout(false)
        Me.loyalpanel.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.IngenicoPanel.ResumeLayout(false)
        Me.PayProPanel.ResumeLayout(false)
        Me.mwPanel.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbSunday As CheckBox
    Friend WithEvents cbSaturday As CheckBox
    Friend WithEvents cbFriday As CheckBox
    Friend WithEvents cbThursday As CheckBox
    Friend WithEvents cbWednesday As CheckBox
    Friend WithEvents cbTuesday As CheckBox
    Friend WithEvents cbMonday As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents SysValsBindingSource As BindingSource
    Friend WithEvents Panel3 As Panel
    Friend WithEvents AddressTextBox As TextBox
    Friend WithEvents ZipTextBox As TextBox
    Friend WithEvents CompanyNameTextBox As TextBox
    Friend WithEvents DefaultCityTextBox As TextBox
    Friend WithEvents PhoneTextBox As TextBox
    Friend WithEvents DefaultStateTextBox As TextBox
    Friend WithEvents AreaCodeTextBox As TextBox
    Friend WithEvents PayProPanel As Panel
    Friend WithEvents btnPayPro As Button
    Friend WithEvents cbPayPro As CheckBox
    Friend WithEvents mwPanel As Panel
    Friend WithEvents btnMW As Button
    Friend WithEvents cbMW As CheckBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents XChargeFileTextBox As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents UsePointsCheckBox As CheckBox
    Friend WithEvents loyalpanel As Panel
    Friend WithEvents EnableAutoPointsCheckBox As CheckBox
    Friend WithEvents PointsPercentComboBox As ComboBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents PointCalcTextBox As TextBox
    Friend WithEvents RetailTaxTextBox As TextBox
    Friend WithEvents ServiceTaxTextBox As TextBox
    Friend WithEvents Cloudpanel As Panel
    Friend WithEvents CloudApptTimerTextBox As TextBox
    Friend WithEvents EnableCloudApptCheckBox As CheckBox
    Friend WithEvents UsePOSEmployeePassCheckBox As CheckBox
    Friend WithEvents UseEmployeePassCheckBox As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents HoldTicketModeCheckBox As CheckBox
    Friend WithEvents DailyCashDefaultTextBox As TextBox
    Friend WithEvents EnableTextMsgCheckBox As CheckBox
    Friend WithEvents PromptForTextMsgCheckBox As CheckBox
    Friend WithEvents ShowDailyConflictCheckBox As CheckBox
    Friend WithEvents PrintGiftTxnCheckBox As CheckBox
    Friend WithEvents ScannerCheckBox As CheckBox
    Friend WithEvents IncTimeRepoCheckBox As CheckBox
    Friend WithEvents AutoPrePayCheckBox As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents ShowWaitListCheckBox As CheckBox
    Friend WithEvents CancelLoggingCheckBox As CheckBox
    Friend WithEvents PayCommDiscountCheckBox As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents cbTrackReferral As CheckBox
    Friend WithEvents CashMgtCheckBox As CheckBox
    Friend WithEvents UseApptTypeCheckBox As CheckBox
    Friend WithEvents cbStart As ComboBox
    Friend WithEvents cbEnd As ComboBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Panel2 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents UseDefaultWalkinRadioButton As RadioButton
    Friend WithEvents DisableTipValidationCheckBox As CheckBox
    Friend WithEvents AskForPreBookCheckBox As CheckBox
    Friend WithEvents PopUpDOBCheckBox As CheckBox
    Friend WithEvents SendImmediateThanksCheckBox As CheckBox
    Friend WithEvents EmployeeTimeClockPasswordCheckBox As CheckBox
    Friend WithEvents PriceChangePasswordCheckBox As CheckBox
    Friend WithEvents DisplayNewAppointmentStatusCheckBox As CheckBox
    Friend WithEvents ServicePriceIncludesTaxCheckBox As CheckBox
    Friend WithEvents CCSurchargePctTextBox As TextBox
    Friend WithEvents CCSurchargeCheckBox As CheckBox
    Friend WithEvents CCPanel As Panel
    Friend WithEvents CCIsSurchargePctCheckBox As CheckBox
    Friend WithEvents CCSurchargeFlatTextBox As TextBox
    Friend WithEvents CCFEEPanel As Panel
    Friend WithEvents POSRetailDefaultTabCheckBox As CheckBox
    Friend WithEvents IngenicoPanel As Panel
    Friend WithEvents cbIngenico As CheckBox
    Friend WithEvents DisableTipCheckBox As CheckBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents tbIngenicoInstruct As TextBox
    Friend WithEvents tbIPAddress2 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents btnIngenico As Button
End Class
End Namespace
