Imports System.Data.OleDb

Namespace App.Services
Partial Public Class ServiceEditForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServiceEditForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ServiceDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.duration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inactive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Taxable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsPackage = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Backbar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Surcharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SurchargePct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Color = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colorset = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Colorpix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PrepaidPanel = New System.Windows.Forms.Panel()
        Me.tbPrepaidUnit = New System.Windows.Forms.TextBox()
        Me.PrepaidRateTextBox = New System.Windows.Forms.TextBox()
        Me.PrepaidQtyTextBox = New System.Windows.Forms.TextBox()
        Me.PrepaidCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.booksoonpicture = New System.Windows.Forms.PictureBox()
        Me.ReminderWeeksComboBox = New System.Windows.Forms.ComboBox()
        Me.UseServiceReminderCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.IsPackageCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DurationTextBox = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.EmpServicePriceLevelDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpServicePriceLevelBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.EmpPriceDs = New Global.SolvaRex.SolvaRexDataSet()
        Me.ServicePriceLevelDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServicePriceLevelBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.PriceDS = New Global.SolvaRex.SolvaRexDataSet()
        Me.CostTextBox = New System.Windows.Forms.TextBox()
        Me.PrePayOpts = New System.Windows.Forms.GroupBox()
        Me.waitpanel = New System.Windows.Forms.Panel()
        Me.WaitHoursTextBox = New System.Windows.Forms.TextBox()
        Me.CommisionCheckBox = New System.Windows.Forms.CheckBox()
        Me.IsTimedServiceCheckBox = New System.Windows.Forms.CheckBox()
        Me.TaxPanel = New System.Windows.Forms.Panel()
        Me.TaxRateTextBox = New System.Windows.Forms.TextBox()
        Me.SurchargePctTextBox = New System.Windows.Forms.TextBox()
        Me.SurchargeTextBox = New System.Windows.Forms.TextBox()
        Me.BackbarCheckBox = New System.Windows.Forms.CheckBox()
        Me.InactiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.PackagePanel = New System.Windows.Forms.Panel()
        Me.TagTextBox = New System.Windows.Forms.TextBox()
        Me.PackagePartBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.PackageDS = New Global.SolvaRex.SolvaRexDataSet()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.BindingNavigatorAddNewItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.PackageList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IsbreakCheckBox = New System.Windows.Forms.CheckBox()
        Me.DurationTextBox1 = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox1 = New System.Windows.Forms.TextBox()
        Me.btnMoveDOWN = New System.Windows.Forms.Button()
        Me.btnMoveUP = New System.Windows.Forms.Button()
        Me.TaxableCheckBox = New System.Windows.Forms.CheckBox()
        Me.ColorTextBox = New System.Windows.Forms.TextBox()
        Me.Service_NumberTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ServiceBindingNavigator = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Service_IDTextBox = New System.Windows.Forms.TextBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.PackageDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.PriceDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.EmpPriceDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ServiceGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceNumberLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.CostLabel = New System.Windows.Forms.Label()
        Me.DurationLabel = New System.Windows.Forms.Label()
        Me.DurationUnitLabel = New System.Windows.Forms.Label()
        Me.TaxableLabel = New System.Windows.Forms.Label()
        Me.IsPackageLabel = New System.Windows.Forms.Label()
        Me.PackageTitleLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel1 = New System.Windows.Forms.Label()
        Me.DurationLabel1 = New System.Windows.Forms.Label()
        Me.IsbreakLabel = New System.Windows.Forms.Label()
        Me.SurchargeLabel = New System.Windows.Forms.Label()
        Me.SurchargePctLabel = New System.Windows.Forms.Label()
        Me.TaxRateLabel = New System.Windows.Forms.Label()
        Me.WaitHoursLabel = New System.Windows.Forms.Label()
        Me.PriceLevelsLabel = New System.Windows.Forms.Label()
        Me.EmpPriceLevelsLabel = New System.Windows.Forms.Label()
        Me.ReminderWeeksLabel = New System.Windows.Forms.Label()
        Me.PrepaidQtyLabel = New System.Windows.Forms.Label()
        Me.PrepaidRateLabel = New System.Windows.Forms.Label()
        Me.PrepaidUnitLabel = New System.Windows.Forms.Label()
        Me.PackageHeaderLabel = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.ServiceDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.PrepaidPanel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.booksoonpicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.EmpServicePriceLevelDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpServicePriceLevelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpPriceDs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServicePriceLevelDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServicePriceLevelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrePayOpts.SuspendLayout()
        Me.waitpanel.SuspendLayout()
        Me.TaxPanel.SuspendLayout()
        Me.PackagePanel.SuspendLayout()
        CType(Me.PackagePartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PackageDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.ServiceBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ServiceBindingNavigator.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ServiceNumberLabel
        '
        Me.ServiceNumberLabel.AutoSize = True
        Me.ServiceNumberLabel.Location = New System.Drawing.Point(20, 32)
        Me.ServiceNumberLabel.Name = "ServiceNumberLabel"
        Me.ServiceNumberLabel.Size = New System.Drawing.Size(86, 13)
        Me.ServiceNumberLabel.TabIndex = 2
        Me.ServiceNumberLabel.Text = "&Service Number:"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(20, 58)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(63, 13)
        Me.DescriptionLabel.TabIndex = 4
        Me.DescriptionLabel.Text = Global.Localization.ResourceStrings.aced(443998)
        '
        'CostLabel
        '
        Me.CostLabel.AutoSize = True
        Me.CostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CostLabel.Location = New System.Drawing.Point(4, 36)
        Me.CostLabel.Name = "CostLabel"
        Me.CostLabel.Size = New System.Drawing.Size(104, 13)
        Me.CostLabel.TabIndex = 6
        Me.CostLabel.Text = Global.Localization.ResourceStrings.aced(519216)
        '
        'DurationLabel
        '
        Me.DurationLabel.AutoSize = True
        Me.DurationLabel.Location = New System.Drawing.Point(10, 21)
        Me.DurationLabel.Name = "DurationLabel"
        Me.DurationLabel.Size = New System.Drawing.Size(50, 13)
        Me.DurationLabel.TabIndex = 7
        Me.DurationLabel.Text = Global.Localization.ResourceStrings.aced(17698)
        '
        'DurationUnitLabel
        '
        Me.DurationUnitLabel.AutoSize = True
        Me.DurationUnitLabel.Location = New System.Drawing.Point(169, 21)
        Me.DurationUnitLabel.Name = "DurationUnitLabel"
        Me.DurationUnitLabel.Size = New System.Drawing.Size(46, 13)
        Me.DurationUnitLabel.TabIndex = 9
        Me.DurationUnitLabel.Text = Global.Localization.ResourceStrings.aced(6038)
        '
        'TaxableLabel
        '
        Me.TaxableLabel.AutoSize = True
        Me.TaxableLabel.Location = New System.Drawing.Point(86, 143)
        Me.TaxableLabel.Name = "TaxableLabel"
        Me.TaxableLabel.Size = New System.Drawing.Size(48, 13)
        Me.TaxableLabel.TabIndex = 13
        Me.TaxableLabel.Text = Global.Localization.ResourceStrings.aced(519280)
        '
        'IsPackageLabel
        '
        Me.IsPackageLabel.AutoSize = True
        Me.IsPackageLabel.Location = New System.Drawing.Point(22, 4)
        Me.IsPackageLabel.Name = "IsPackageLabel"
        Me.IsPackageLabel.Size = New System.Drawing.Size(64, 13)
        Me.IsPackageLabel.TabIndex = 16
        Me.IsPackageLabel.Text = Global.Localization.ResourceStrings.aced(519332)
        '
        'PackageTitleLabel
        '
        Me.PackageTitleLabel.AutoSize = True
        Me.PackageTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PackageTitleLabel.Location = New System.Drawing.Point(54, 5)
        Me.PackageTitleLabel.Name = "PackageTitleLabel"
        Me.PackageTitleLabel.Size = New System.Drawing.Size(142, 24)
        Me.PackageTitleLabel.TabIndex = 17
        Me.PackageTitleLabel.Text = Global.Localization.ResourceStrings.aced(519358)
        '
        'DescriptionLabel1
        '
        Me.DescriptionLabel1.AutoSize = True
        Me.DescriptionLabel1.Location = New System.Drawing.Point(374, 31)
        Me.DescriptionLabel1.Name = "DescriptionLabel1"
        Me.DescriptionLabel1.Size = New System.Drawing.Size(63, 13)
        Me.DescriptionLabel1.TabIndex = 18
        Me.DescriptionLabel1.Text = Global.Localization.ResourceStrings.aced(443998)
        '
        'DurationLabel1
        '
        Me.DurationLabel1.AutoSize = True
        Me.DurationLabel1.Location = New System.Drawing.Point(377, 88)
        Me.DurationLabel1.Name = "DurationLabel1"
        Me.DurationLabel1.Size = New System.Drawing.Size(50, 13)
        Me.DurationLabel1.TabIndex = 19
        Me.DurationLabel1.Text = Global.Localization.ResourceStrings.aced(17698)
        '
        'IsbreakLabel
        '
        Me.IsbreakLabel.AutoSize = True
        Me.IsbreakLabel.Location = New System.Drawing.Point(386, 133)
        Me.IsbreakLabel.Name = "IsbreakLabel"
        Me.IsbreakLabel.Size = New System.Drawing.Size(58, 13)
        Me.IsbreakLabel.TabIndex = 21
        Me.IsbreakLabel.Text = Global.Localization.ResourceStrings.aced(519448)
        '
        'SurchargeLabel
        '
        Me.SurchargeLabel.AutoSize = True
        Me.SurchargeLabel.Location = New System.Drawing.Point(321, 143)
        Me.SurchargeLabel.Name = "SurchargeLabel"
        Me.SurchargeLabel.Size = New System.Drawing.Size(59, 13)
        Me.SurchargeLabel.TabIndex = 20
        Me.SurchargeLabel.Text = Global.Localization.ResourceStrings.aced(519506)
        '
        'SurchargePctLabel
        '
        Me.SurchargePctLabel.AutoSize = True
        Me.SurchargePctLabel.Location = New System.Drawing.Point(321, 170)
        Me.SurchargePctLabel.Name = "SurchargePctLabel"
        Me.SurchargePctLabel.Size = New System.Drawing.Size(70, 13)
        Me.SurchargePctLabel.TabIndex = 22
        Me.SurchargePctLabel.Text = Global.Localization.ResourceStrings.aced(519568)
        '
        'TaxRateLabel
        '
        Me.TaxRateLabel.AutoSize = True
        Me.TaxRateLabel.Location = New System.Drawing.Point(2, 6)
        Me.TaxRateLabel.Name = "TaxRateLabel"
        Me.TaxRateLabel.Size = New System.Drawing.Size(65, 13)
        Me.TaxRateLabel.TabIndex = 24
        Me.TaxRateLabel.Text = Global.Localization.ResourceStrings.aced(519624)
        '
        'WaitHoursLabel
        '
        Me.WaitHoursLabel.AutoSize = True
        Me.WaitHoursLabel.Location = New System.Drawing.Point(3, 4)
        Me.WaitHoursLabel.Name = "WaitHoursLabel"
        Me.WaitHoursLabel.Size = New System.Drawing.Size(63, 13)
        Me.WaitHoursLabel.TabIndex = 29
        Me.WaitHoursLabel.Text = Global.Localization.ResourceStrings.aced(519682)
        '
        'PriceLevelsLabel
        '
        Me.PriceLevelsLabel.AutoSize = True
        Me.PriceLevelsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceLevelsLabel.Location = New System.Drawing.Point(9, 5)
        Me.PriceLevelsLabel.Name = "PriceLevelsLabel"
        Me.PriceLevelsLabel.Size = New System.Drawing.Size(124, 24)
        Me.PriceLevelsLabel.TabIndex = 18
        Me.PriceLevelsLabel.Text = Global.Localization.ResourceStrings.aced(519708)
        '
        'EmpPriceLevelsLabel
        '
        Me.EmpPriceLevelsLabel.AutoSize = True
        Me.EmpPriceLevelsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpPriceLevelsLabel.Location = New System.Drawing.Point(15, 183)
        Me.EmpPriceLevelsLabel.Name = "EmpPriceLevelsLabel"
        Me.EmpPriceLevelsLabel.Size = New System.Drawing.Size(139, 13)
        Me.EmpPriceLevelsLabel.TabIndex = 19
        Me.EmpPriceLevelsLabel.Text = Global.Localization.ResourceStrings.aced(519736)
        '
        'ReminderWeeksLabel
        '
        Me.ReminderWeeksLabel.AutoSize = True
        Me.ReminderWeeksLabel.Location = New System.Drawing.Point(5, 31)
        Me.ReminderWeeksLabel.Name = "ReminderWeeksLabel"
        Me.ReminderWeeksLabel.Size = New System.Drawing.Size(100, 13)
        Me.ReminderWeeksLabel.TabIndex = 37
        Me.ReminderWeeksLabel.Text = Global.Localization.ResourceStrings.aced(519812)
        '
        'PrepaidQtyLabel
        '
        Me.PrepaidQtyLabel.AutoSize = True
        Me.PrepaidQtyLabel.Location = New System.Drawing.Point(6, 6)
        Me.PrepaidQtyLabel.Name = "PrepaidQtyLabel"
        Me.PrepaidQtyLabel.Size = New System.Drawing.Size(107, 13)
        Me.PrepaidQtyLabel.TabIndex = 40
        Me.PrepaidQtyLabel.Text = Global.Localization.ResourceStrings.aced(519888)
        '
        'PrepaidRateLabel
        '
        Me.PrepaidRateLabel.AutoSize = True
        Me.PrepaidRateLabel.Location = New System.Drawing.Point(233, 6)
        Me.PrepaidRateLabel.Name = "PrepaidRateLabel"
        Me.PrepaidRateLabel.Size = New System.Drawing.Size(115, 13)
        Me.PrepaidRateLabel.TabIndex = 41
        Me.PrepaidRateLabel.Text = Global.Localization.ResourceStrings.aced(519968)
        '
        'PrepaidUnitLabel
        '
        Me.PrepaidUnitLabel.AutoSize = True
        Me.PrepaidUnitLabel.Location = New System.Drawing.Point(461, 6)
        Me.PrepaidUnitLabel.Name = "PrepaidUnitLabel"
        Me.PrepaidUnitLabel.Size = New System.Drawing.Size(53, 13)
        Me.PrepaidUnitLabel.TabIndex = 44
        Me.PrepaidUnitLabel.Text = Global.Localization.ResourceStrings.aced(158484)
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Service_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Service_Number"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.Currency, 0, "Cost"),
            New System.Data.OleDb.OleDbParameter("duration", System.Data.OleDb.OleDbType.[Integer], 0, "duration"),
            New System.Data.OleDb.OleDbParameter("Color", System.Data.OleDb.OleDbType.[Integer], 0, "Color"),
            New System.Data.OleDb.OleDbParameter("Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, "Taxable"),
            New System.Data.OleDb.OleDbParameter("IsPackage", System.Data.OleDb.OleDbType.[Boolean], 0, "IsPackage"),
            New System.Data.OleDb.OleDbParameter("Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, "Inactive"),
            New System.Data.OleDb.OleDbParameter("SurchargePct", System.Data.OleDb.OleDbType.[Double], 0, "SurchargePct"),
            New System.Data.OleDb.OleDbParameter("Surcharge", System.Data.OleDb.OleDbType.Currency, 0, "Surcharge"),
            New System.Data.OleDb.OleDbParameter("Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, "Backbar"),
            New System.Data.OleDb.OleDbParameter("TaxRate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Commission", System.Data.OleDb.OleDbType.[Boolean], 0, "Commission"),
            New System.Data.OleDb.OleDbParameter("IsTimed", System.Data.OleDb.OleDbType.[Boolean], 0, "IsTimed"),
            New System.Data.OleDb.OleDbParameter("WaitHours", System.Data.OleDb.OleDbType.[Integer], 0, "WaitHours")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Service_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Service_Number"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.Currency, 0, "Cost"),
            New System.Data.OleDb.OleDbParameter("duration", System.Data.OleDb.OleDbType.[Integer], 0, "duration"),
            New System.Data.OleDb.OleDbParameter("Color", System.Data.OleDb.OleDbType.[Integer], 0, "Color"),
            New System.Data.OleDb.OleDbParameter("Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, "Taxable"),
            New System.Data.OleDb.OleDbParameter("IsPackage", System.Data.OleDb.OleDbType.[Boolean], 0, "IsPackage"),
            New System.Data.OleDb.OleDbParameter("Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, "Inactive"),
            New System.Data.OleDb.OleDbParameter("SurchargePct", System.Data.OleDb.OleDbType.[Double], 0, "SurchargePct"),
            New System.Data.OleDb.OleDbParameter("Surcharge", System.Data.OleDb.OleDbType.Currency, 0, "Surcharge"),
            New System.Data.OleDb.OleDbParameter("Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, "Backbar"),
            New System.Data.OleDb.OleDbParameter("TaxRate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Commission", System.Data.OleDb.OleDbType.[Boolean], 0, "Commission"),
            New System.Data.OleDb.OleDbParameter("IsTimed", System.Data.OleDb.OleDbType.[Boolean], 0, "IsTimed"),
            New System.Data.OleDb.OleDbParameter("WaitHours", System.Data.OleDb.OleDbType.[Integer], 0, "WaitHours"),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_F_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_Number", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_F_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_Number", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_L_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_L_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_I_ChkPay", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_I_ChkPay", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "duration", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "duration", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_I_LvlChrgFlat", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Color", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_I_LvlChrgFlat", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Color", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Taxable", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IsPackage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsPackage", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsPackage", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsPackage", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Inactive", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_SurchargePct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurchargePct", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SurchargePct", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SurchargePct", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surcharge", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surcharge", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_N_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_N_ID", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_B_CheckoutApptsOnly", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Commission", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_B_CheckoutApptsOnly", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Commission", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_UseWeb", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsTimed", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UseWeb", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTimed", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_MobileApp_Access", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WaitHours", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MobileApp_Access", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WaitHours", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_F_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_Number", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_F_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_Number", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_L_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_L_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_I_ChkPay", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_I_ChkPay", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "duration", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "duration", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_I_LvlChrgFlat", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Color", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_I_LvlChrgFlat", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Color", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Taxable", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IsPackage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsPackage", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsPackage", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsPackage", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Inactive", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_SurchargePct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SurchargePct", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SurchargePct", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SurchargePct", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surcharge", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surcharge", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_N_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_N_ID", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_B_CheckoutApptsOnly", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Commission", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_B_CheckoutApptsOnly", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Commission", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_UseWeb", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsTimed", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UseWeb", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTimed", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_MobileApp_Access", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WaitHours", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MobileApp_Access", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WaitHours", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Service", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"),
            New System.Data.Common.DataColumnMapping("Service_Number", "Service_Number"),
            New System.Data.Common.DataColumnMapping("Description", "Description"),
            New System.Data.Common.DataColumnMapping("Cost", "Cost"),
            New System.Data.Common.DataColumnMapping("duration", "duration"),
            New System.Data.Common.DataColumnMapping("Color", "Color"),
            New System.Data.Common.DataColumnMapping("Taxable", "Taxable"),
            New System.Data.Common.DataColumnMapping("IsPackage", "IsPackage"),
            New System.Data.Common.DataColumnMapping("Inactive", "Inactive"),
            New System.Data.Common.DataColumnMapping("SurchargePct", "SurchargePct"),
            New System.Data.Common.DataColumnMapping("Surcharge", "Surcharge"),
            New System.Data.Common.DataColumnMapping("Backbar", "Backbar"),
            New System.Data.Common.DataColumnMapping("TaxRate", "TaxRate"),
            New System.Data.Common.DataColumnMapping("Commission", "Commission"),
            New System.Data.Common.DataColumnMapping("IsTimed", "IsTimed"),
            New System.Data.Common.DataColumnMapping("WaitHours", "WaitHours")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(802, 566)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 34
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(883, 566)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 33
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 48)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(946, 515)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.ServiceDataGridView)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(938, 489)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "List Display"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ServiceDataGridView
        '
        Me.ServiceDataGridView.AllowUserToAddRows = False
        Me.ServiceDataGridView.AllowUserToDeleteRows = False
        Me.ServiceDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ServiceDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ServiceDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.duration, Me.Inactive, Me.Taxable, Me.IsPackage, Me.Backbar, Me.Surcharge, Me.SurchargePct, Me.Color, Me.Colorset, Me.Colorpix})
        Me.ServiceDataGridView.DataSource = Me.ServiceBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ServiceDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.ServiceDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.ServiceDataGridView.Name = "ServiceDataGridView"
        Me.ServiceDataGridView.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ServiceDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ServiceDataGridView.Size = New System.Drawing.Size(932, 483)
        Me.ServiceDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Service_Number"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn3.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Cost"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "C2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'duration
        '
        Me.duration.DataPropertyName = "duration"
        Me.duration.HeaderText = "mins"
        Me.duration.Name = "duration"
        Me.duration.ReadOnly = True
        Me.duration.Width = 40
        '
        'Inactive
        '
        Me.Inactive.DataPropertyName = "Inactive"
        Me.Inactive.HeaderText = "Inactive"
        Me.Inactive.Name = "Inactive"
        Me.Inactive.ReadOnly = True
        '
        'Taxable
        '
        Me.Taxable.DataPropertyName = "Taxable"
        Me.Taxable.FillWeight = 75.0!
        Me.Taxable.HeaderText = "Taxable"
        Me.Taxable.Name = "Taxable"
        Me.Taxable.ReadOnly = True
        Me.Taxable.Width = 50
        '
        'IsPackage
        '
        Me.IsPackage.DataPropertyName = "IsPackage"
        Me.IsPackage.HeaderText = "Package"
        Me.IsPackage.Name = "IsPackage"
        Me.IsPackage.ReadOnly = True
        Me.IsPackage.Width = 60
        '
        'Backbar
        '
        Me.Backbar.DataPropertyName = "Backbar"
        Me.Backbar.HeaderText = "Backbar"
        Me.Backbar.Name = "Backbar"
        Me.Backbar.ReadOnly = True
        Me.Backbar.Width = 50
        '
        'Surcharge
        '
        Me.Surcharge.DataPropertyName = "Surcharge"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "C2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Surcharge.DefaultCellStyle = DataGridViewCellStyle5
        Me.Surcharge.HeaderText = "Surcharge"
        Me.Surcharge.Name = "Surcharge"
        Me.Surcharge.ReadOnly = True
        Me.Surcharge.Width = 65
        '
        'SurchargePct
        '
        Me.SurchargePct.DataPropertyName = "SurchargePct"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "C2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.SurchargePct.DefaultCellStyle = DataGridViewCellStyle6
        Me.SurchargePct.HeaderText = "Surcharge%"
        Me.SurchargePct.Name = "SurchargePct"
        Me.SurchargePct.ReadOnly = True
        Me.SurchargePct.Width = 65
        '
        'Color
        '
        Me.Color.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Color.DataPropertyName = "Color"
        Me.Color.HeaderText = "Color"
        Me.Color.Name = "Color"
        Me.Color.ReadOnly = True
        Me.Color.Visible = False
        '
        'Colorset
        '
        Me.Colorset.HeaderText = ""
        Me.Colorset.Name = "Colorset"
        Me.Colorset.ReadOnly = True
        Me.Colorset.Text = "Set Color"
        Me.Colorset.UseColumnTextForButtonValue = True
        Me.Colorset.Width = 65
        '
        'Colorpix
        '
        Me.Colorpix.HeaderText = "Color"
        Me.Colorpix.Name = "Colorpix"
        Me.Colorpix.ReadOnly = True
        Me.Colorpix.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Colorpix.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Colorpix.Width = 70
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.DataMember = "Service"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.PrepaidPanel)
        Me.TabPage2.Controls.Add(Me.PrepaidCheckBox)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.PrePayOpts)
        Me.TabPage2.Controls.Add(Me.TaxPanel)
        Me.TabPage2.Controls.Add(Me.SurchargePctLabel)
        Me.TabPage2.Controls.Add(Me.SurchargePctTextBox)
        Me.TabPage2.Controls.Add(Me.SurchargeLabel)
        Me.TabPage2.Controls.Add(Me.SurchargeTextBox)
        Me.TabPage2.Controls.Add(Me.BackbarCheckBox)
        Me.TabPage2.Controls.Add(Me.InactiveCheckBox)
        Me.TabPage2.Controls.Add(Me.PackagePanel)
        Me.TabPage2.Controls.Add(Me.TaxableLabel)
        Me.TabPage2.Controls.Add(Me.TaxableCheckBox)
        Me.TabPage2.Controls.Add(Me.ColorTextBox)
        Me.TabPage2.Controls.Add(Me.ServiceNumberLabel)
        Me.TabPage2.Controls.Add(Me.Service_NumberTextBox)
        Me.TabPage2.Controls.Add(Me.DescriptionLabel)
        Me.TabPage2.Controls.Add(Me.DescriptionTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(938, 489)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Details/Update"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PrepaidPanel
        '
        Me.PrepaidPanel.Controls.Add(Me.PrepaidUnitLabel)
        Me.PrepaidPanel.Controls.Add(Me.tbPrepaidUnit)
        Me.PrepaidPanel.Controls.Add(Me.PrepaidRateLabel)
        Me.PrepaidPanel.Controls.Add(Me.PrepaidRateTextBox)
        Me.PrepaidPanel.Controls.Add(Me.PrepaidQtyLabel)
        Me.PrepaidPanel.Controls.Add(Me.PrepaidQtyTextBox)
        Me.PrepaidPanel.Enabled = False
        Me.PrepaidPanel.Location = New System.Drawing.Point(263, 433)
        Me.PrepaidPanel.Name = "PrepaidPanel"
        Me.PrepaidPanel.Size = New System.Drawing.Size(631, 33)
        Me.PrepaidPanel.TabIndex = 43
        '
        'tbPrepaidUnit
        '
        Me.tbPrepaidUnit.Location = New System.Drawing.Point(520, 3)
        Me.tbPrepaidUnit.Name = "tbPrepaidUnit"
        Me.tbPrepaidUnit.ReadOnly = True
        Me.tbPrepaidUnit.Size = New System.Drawing.Size(100, 20)
        Me.tbPrepaidUnit.TabIndex = 43
        Me.tbPrepaidUnit.TabStop = False
        Me.tbPrepaidUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrepaidRateTextBox
        '
        Me.PrepaidRateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "PrepaidRate", True))
        Me.PrepaidRateTextBox.Location = New System.Drawing.Point(352, 3)
        Me.PrepaidRateTextBox.Name = "PrepaidRateTextBox"
        Me.PrepaidRateTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PrepaidRateTextBox.TabIndex = 42
        Me.PrepaidRateTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrepaidQtyTextBox
        '
        Me.PrepaidQtyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "PrepaidQty", True))
        Me.PrepaidQtyTextBox.Location = New System.Drawing.Point(119, 3)
        Me.PrepaidQtyTextBox.Name = "PrepaidQtyTextBox"
        Me.PrepaidQtyTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PrepaidQtyTextBox.TabIndex = 41
        Me.PrepaidQtyTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrepaidCheckBox
        '
        Me.PrepaidCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "RequirePrepay", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.PrepaidCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrepaidCheckBox.Location = New System.Drawing.Point(16, 433)
        Me.PrepaidCheckBox.Name = "PrepaidCheckBox"
        Me.PrepaidCheckBox.Size = New System.Drawing.Size(243, 30)
        Me.PrepaidCheckBox.TabIndex = 40
        Me.PrepaidCheckBox.Text = "Require prepay if not appt"
        Me.PrepaidCheckBox.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.booksoonpicture)
        Me.Panel5.Controls.Add(Me.ReminderWeeksLabel)
        Me.Panel5.Controls.Add(Me.ReminderWeeksComboBox)
        Me.Panel5.Controls.Add(Me.UseServiceReminderCheckBox)
        Me.Panel5.Location = New System.Drawing.Point(477, 138)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(177, 53)
        Me.Panel5.TabIndex = 39
        '
        'booksoonpicture
        '
        Me.booksoonpicture.Image = CType(resources.GetObject("booksoonpicture.Image"), System.Drawing.Image)
        Me.booksoonpicture.Location = New System.Drawing.Point(152, 6)
        Me.booksoonpicture.Name = "booksoonpicture"
        Me.booksoonpicture.Size = New System.Drawing.Size(16, 16)
        Me.booksoonpicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.booksoonpicture.TabIndex = 39
        Me.booksoonpicture.TabStop = False
        '
        'ReminderWeeksComboBox
        '
        Me.ReminderWeeksComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "ReminderWeeks", True))
        Me.ReminderWeeksComboBox.FormattingEnabled = True
        Me.ReminderWeeksComboBox.Location = New System.Drawing.Point(111, 28)
        Me.ReminderWeeksComboBox.Name = "ReminderWeeksComboBox"
        Me.ReminderWeeksComboBox.Size = New System.Drawing.Size(62, 21)
        Me.ReminderWeeksComboBox.TabIndex = 38
        '
        'UseServiceReminderCheckBox
        '
        Me.UseServiceReminderCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "BookSoon", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.UseServiceReminderCheckBox.Location = New System.Drawing.Point(15, 2)
        Me.UseServiceReminderCheckBox.Name = "UseServiceReminderCheckBox"
        Me.UseServiceReminderCheckBox.Size = New System.Drawing.Size(136, 24)
        Me.UseServiceReminderCheckBox.TabIndex = 37
        Me.UseServiceReminderCheckBox.Text = "TitleUseSrvcReminder"
        Me.UseServiceReminderCheckBox.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.IsPackageLabel)
        Me.Panel4.Controls.Add(Me.IsPackageCheckBox)
        Me.Panel4.Location = New System.Drawing.Point(49, 165)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(130, 22)
        Me.Panel4.TabIndex = 36
        '
        'IsPackageCheckBox
        '
        Me.IsPackageCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "IsPackage", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.IsPackageCheckBox.Location = New System.Drawing.Point(92, -2)
        Me.IsPackageCheckBox.Name = "IsPackageCheckBox"
        Me.IsPackageCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.IsPackageCheckBox.TabIndex = 17
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DurationUnitLabel)
        Me.Panel3.Controls.Add(Me.DurationLabel)
        Me.Panel3.Controls.Add(Me.DurationTextBox)
        Me.Panel3.Location = New System.Drawing.Point(42, 91)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(234, 42)
        Me.Panel3.TabIndex = 35
        '
        'DurationTextBox
        '
        Me.DurationTextBox.BackColor = System.Drawing.Color.LemonChiffon
        Me.DurationTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "duration", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DurationTextBox.Location = New System.Drawing.Point(102, 18)
        Me.DurationTextBox.Name = "DurationTextBox"
        Me.DurationTextBox.Size = New System.Drawing.Size(61, 20)
        Me.DurationTextBox.TabIndex = 8
        Me.DurationTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(356, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(103, 96)
        Me.Panel2.TabIndex = 34
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Select Color"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Service Base Color"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(6, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 35)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.EmpPriceLevelsLabel)
        Me.Panel1.Controls.Add(Me.EmpServicePriceLevelDataGridView)
        Me.Panel1.Controls.Add(Me.PriceLevelsLabel)
        Me.Panel1.Controls.Add(Me.ServicePriceLevelDataGridView)
        Me.Panel1.Controls.Add(Me.CostTextBox)
        Me.Panel1.Controls.Add(Me.CostLabel)
        Me.Panel1.Location = New System.Drawing.Point(656, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 379)
        Me.Panel1.TabIndex = 33
        '
        'EmpServicePriceLevelDataGridView
        '
        Me.EmpServicePriceLevelDataGridView.AllowUserToAddRows = False
        Me.EmpServicePriceLevelDataGridView.AllowUserToDeleteRows = False
        Me.EmpServicePriceLevelDataGridView.AutoGenerateColumns = False
        Me.EmpServicePriceLevelDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EmpServicePriceLevelDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn1})
        Me.EmpServicePriceLevelDataGridView.DataSource = Me.EmpServicePriceLevelBindingSource
        Me.EmpServicePriceLevelDataGridView.Location = New System.Drawing.Point(10, 199)
        Me.EmpServicePriceLevelDataGridView.Name = "EmpServicePriceLevelDataGridView"
        Me.EmpServicePriceLevelDataGridView.RowHeadersVisible = False
        Me.EmpServicePriceLevelDataGridView.Size = New System.Drawing.Size(226, 160)
        Me.EmpServicePriceLevelDataGridView.TabIndex = 18
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Amount"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = "0.00"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn11.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 75
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Duration"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "P1"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "Duration"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'EmpServicePriceLevelBindingSource
        '
        Me.EmpServicePriceLevelBindingSource.DataMember = "EmpServicePriceLevel"
        Me.EmpServicePriceLevelBindingSource.DataSource = Me.EmpPriceDs
        '
        'EmpPriceDs
        '
        Me.EmpPriceDs.DataSetName = "SolvaRex"
        Me.EmpPriceDs.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ServicePriceLevelDataGridView
        '
        Me.ServicePriceLevelDataGridView.AllowUserToAddRows = False
        Me.ServicePriceLevelDataGridView.AllowUserToDeleteRows = False
        Me.ServicePriceLevelDataGridView.AutoGenerateColumns = False
        Me.ServicePriceLevelDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ServicePriceLevelDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8})
        Me.ServicePriceLevelDataGridView.DataSource = Me.ServicePriceLevelBindingSource
        Me.ServicePriceLevelDataGridView.Location = New System.Drawing.Point(10, 51)
        Me.ServicePriceLevelDataGridView.Name = "ServicePriceLevelDataGridView"
        Me.ServicePriceLevelDataGridView.RowHeadersVisible = False
        Me.ServicePriceLevelDataGridView.Size = New System.Drawing.Size(195, 121)
        Me.ServicePriceLevelDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 75
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Amount"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "C2"
        DataGridViewCellStyle9.NullValue = "0.00"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn8.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 75
        '
        'ServicePriceLevelBindingSource
        '
        Me.ServicePriceLevelBindingSource.DataMember = "ServicePriceLevel"
        Me.ServicePriceLevelBindingSource.DataSource = Me.PriceDS
        '
        'PriceDS
        '
        Me.PriceDS.DataSetName = "SolvaRex"
        Me.PriceDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CostTextBox
        '
        Me.CostTextBox.BackColor = System.Drawing.Color.LemonChiffon
        Me.CostTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "Cost", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, "0.00", "C2"))
        Me.CostTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CostTextBox.ForeColor = System.Drawing.Color.Red
        Me.CostTextBox.Location = New System.Drawing.Point(114, 33)
        Me.CostTextBox.Name = "CostTextBox"
        Me.CostTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CostTextBox.TabIndex = 7
        Me.CostTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrePayOpts
        '
        Me.PrePayOpts.Controls.Add(Me.waitpanel)
        Me.PrePayOpts.Controls.Add(Me.CommisionCheckBox)
        Me.PrePayOpts.Controls.Add(Me.IsTimedServiceCheckBox)
        Me.PrePayOpts.Location = New System.Drawing.Point(464, 27)
        Me.PrePayOpts.Name = "PrePayOpts"
        Me.PrePayOpts.Size = New System.Drawing.Size(181, 107)
        Me.PrePayOpts.TabIndex = 32
        Me.PrePayOpts.TabStop = False
        Me.PrePayOpts.Text = "PrePayOptions"
        Me.PrePayOpts.Visible = False
        '
        'waitpanel
        '
        Me.waitpanel.Controls.Add(Me.WaitHoursLabel)
        Me.waitpanel.Controls.Add(Me.WaitHoursTextBox)
        Me.waitpanel.Enabled = False
        Me.waitpanel.Location = New System.Drawing.Point(44, 67)
        Me.waitpanel.Name = "waitpanel"
        Me.waitpanel.Size = New System.Drawing.Size(128, 28)
        Me.waitpanel.TabIndex = 29
        '
        'WaitHoursTextBox
        '
        Me.WaitHoursTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "WaitHours", True))
        Me.WaitHoursTextBox.Location = New System.Drawing.Point(72, 1)
        Me.WaitHoursTextBox.Name = "WaitHoursTextBox"
        Me.WaitHoursTextBox.Size = New System.Drawing.Size(41, 20)
        Me.WaitHoursTextBox.TabIndex = 30
        '
        'CommisionCheckBox
        '
        Me.CommisionCheckBox.AutoSize = True
        Me.CommisionCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "Commission", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.CommisionCheckBox.Location = New System.Drawing.Point(13, 20)
        Me.CommisionCheckBox.Name = "CommisionCheckBox"
        Me.CommisionCheckBox.Size = New System.Drawing.Size(151, 17)
        Me.CommisionCheckBox.TabIndex = 27
        Me.CommisionCheckBox.Text = "Use Service Level Comm?"
        Me.CommisionCheckBox.UseVisualStyleBackColor = True
        '
        'IsTimedServiceCheckBox
        '
        Me.IsTimedServiceCheckBox.AutoSize = True
        Me.IsTimedServiceCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "IsTimed", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.IsTimedServiceCheckBox.Location = New System.Drawing.Point(13, 43)
        Me.IsTimedServiceCheckBox.Name = "IsTimedServiceCheckBox"
        Me.IsTimedServiceCheckBox.Size = New System.Drawing.Size(105, 17)
        Me.IsTimedServiceCheckBox.TabIndex = 28
        Me.IsTimedServiceCheckBox.Text = "Use Timed Svc"
        Me.IsTimedServiceCheckBox.UseVisualStyleBackColor = True
        '
        'TaxPanel
        '
        Me.TaxPanel.Controls.Add(Me.TaxRateLabel)
        Me.TaxPanel.Controls.Add(Me.TaxRateTextBox)
        Me.TaxPanel.Enabled = False
        Me.TaxPanel.Location = New System.Drawing.Point(168, 135)
        Me.TaxPanel.Name = "TaxPanel"
        Me.TaxPanel.Size = New System.Drawing.Size(124, 27)
        Me.TaxPanel.TabIndex = 26
        '
        'TaxRateTextBox
        '
        Me.TaxRateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "TaxRate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TaxRateTextBox.Location = New System.Drawing.Point(68, 3)
        Me.TaxRateTextBox.Name = "TaxRateTextBox"
        Me.TaxRateTextBox.Size = New System.Drawing.Size(51, 20)
        Me.TaxRateTextBox.TabIndex = 25
        Me.TaxRateTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SurchargePctTextBox
        '
        Me.SurchargePctTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "SurchargePct", True))
        Me.SurchargePctTextBox.Location = New System.Drawing.Point(393, 167)
        Me.SurchargePctTextBox.Name = "SurchargePctTextBox"
        Me.SurchargePctTextBox.Size = New System.Drawing.Size(63, 20)
        Me.SurchargePctTextBox.TabIndex = 23
        Me.SurchargePctTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SurchargeTextBox
        '
        Me.SurchargeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "Surcharge", True))
        Me.SurchargeTextBox.Location = New System.Drawing.Point(393, 140)
        Me.SurchargeTextBox.Name = "SurchargeTextBox"
        Me.SurchargeTextBox.Size = New System.Drawing.Size(80, 20)
        Me.SurchargeTextBox.TabIndex = 21
        Me.SurchargeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackbarCheckBox
        '
        Me.BackbarCheckBox.AutoSize = True
        Me.BackbarCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "Backbar", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.BackbarCheckBox.Location = New System.Drawing.Point(197, 165)
        Me.BackbarCheckBox.Name = "BackbarCheckBox"
        Me.BackbarCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.BackbarCheckBox.TabIndex = 20
        Me.BackbarCheckBox.Text = "Backbar Service?"
        Me.BackbarCheckBox.UseVisualStyleBackColor = True
        '
        'InactiveCheckBox
        '
        Me.InactiveCheckBox.AutoSize = True
        Me.InactiveCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "Inactive", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.InactiveCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InactiveCheckBox.ForeColor = System.Drawing.Color.Red
        Me.InactiveCheckBox.Location = New System.Drawing.Point(676, 16)
        Me.InactiveCheckBox.Name = "InactiveCheckBox"
        Me.InactiveCheckBox.Size = New System.Drawing.Size(72, 17)
        Me.InactiveCheckBox.TabIndex = 19
        Me.InactiveCheckBox.Text = "Inactive"
        Me.InactiveCheckBox.UseVisualStyleBackColor = True
        Me.InactiveCheckBox.Visible = False
        '
        'PackagePanel
        '
        Me.PackagePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PackagePanel.Controls.Add(Me.PackageHeaderLabel)
        Me.PackagePanel.Controls.Add(Me.TagTextBox)
        Me.PackagePanel.Controls.Add(Me.BindingNavigator1)
        Me.PackagePanel.Controls.Add(Me.PackageList)
        Me.PackagePanel.Controls.Add(Me.IsbreakLabel)
        Me.PackagePanel.Controls.Add(Me.IsbreakCheckBox)
        Me.PackagePanel.Controls.Add(Me.DurationLabel1)
        Me.PackagePanel.Controls.Add(Me.DurationTextBox1)
        Me.PackagePanel.Controls.Add(Me.DescriptionLabel1)
        Me.PackagePanel.Controls.Add(Me.DescriptionTextBox1)
        Me.PackagePanel.Controls.Add(Me.PackageTitleLabel)
        Me.PackagePanel.Controls.Add(Me.btnMoveDOWN)
        Me.PackagePanel.Controls.Add(Me.btnMoveUP)
        Me.PackagePanel.Enabled = False
        Me.PackagePanel.Location = New System.Drawing.Point(29, 195)
        Me.PackagePanel.Name = "PackagePanel"
        Me.PackagePanel.Size = New System.Drawing.Size(607, 214)
        Me.PackagePanel.TabIndex = 15
        '
        'TagTextBox
        '
        Me.TagTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PackagePartBindingSource, "Tag", True))
        Me.TagTextBox.Location = New System.Drawing.Point(-30, 176)
        Me.TagTextBox.Name = "TagTextBox"
        Me.TagTextBox.Size = New System.Drawing.Size(28, 20)
        Me.TagTextBox.TabIndex = 26
        '
        'PackagePartBindingSource
        '
        Me.PackagePartBindingSource.DataMember = "PackagePart"
        Me.PackagePartBindingSource.DataSource = Me.PackageDS
        '
        'PackageDS
        '
        Me.PackageDS.DataSetName = "SolvaRex"
        Me.PackageDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem1
        ' The new part becomes the current one (Mono's BindingSource.AddNew over a DataView leaves the position where it was).
        AddHandler Me.BindingNavigatorAddNewItem1.Click, Sub() Me.PackagePartBindingSource.MoveLast()
        Me.BindingNavigator1.BindingSource = Me.PackagePartBindingSource
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem1, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(47, 190)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(181, 25)
        Me.BindingNavigator1.TabIndex = 21
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem1
        '
        Me.BindingNavigatorAddNewItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorAddNewItem1.ForeColor = System.Drawing.Color.DarkGreen
        Me.BindingNavigatorAddNewItem1.Image = CType(resources.GetObject("BindingNavigatorAddNewItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem1.Name = "BindingNavigatorAddNewItem1"
        Me.BindingNavigatorAddNewItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem1.Size = New System.Drawing.Size(78, 22)
        Me.BindingNavigatorAddNewItem1.Text = "add new"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorDeleteItem.ForeColor = System.Drawing.Color.Blue
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(91, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete Item"
        '
        'PackageList
        '
        Me.PackageList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.PackageList.FullRowSelect = True
        Me.PackageList.GridLines = True
        Me.PackageList.Location = New System.Drawing.Point(34, 35)
        Me.PackageList.MultiSelect = False
        Me.PackageList.Name = "PackageList"
        Me.PackageList.Size = New System.Drawing.Size(335, 143)
        Me.PackageList.TabIndex = 25
        Me.PackageList.UseCompatibleStateImageBehavior = False
        Me.PackageList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "L_Name"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "tier"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Break"
        Me.ColumnHeader3.Width = 40
        '
        'IsbreakCheckBox
        '
        Me.IsbreakCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PackagePartBindingSource, "isbreak", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.IsbreakCheckBox.Location = New System.Drawing.Point(450, 128)
        Me.IsbreakCheckBox.Name = "IsbreakCheckBox"
        Me.IsbreakCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.IsbreakCheckBox.TabIndex = 22
        '
        'DurationTextBox1
        '
        Me.DurationTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PackagePartBindingSource, "Duration", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DurationTextBox1.Location = New System.Drawing.Point(433, 85)
        Me.DurationTextBox1.Name = "DurationTextBox1"
        Me.DurationTextBox1.Size = New System.Drawing.Size(85, 20)
        Me.DurationTextBox1.TabIndex = 20
        '
        'DescriptionTextBox1
        '
        Me.DescriptionTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PackagePartBindingSource, "Description", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DescriptionTextBox1.Location = New System.Drawing.Point(380, 47)
        Me.DescriptionTextBox1.Name = "DescriptionTextBox1"
        Me.DescriptionTextBox1.Size = New System.Drawing.Size(185, 20)
        Me.DescriptionTextBox1.TabIndex = 19
        '
        'btnMoveDOWN
        '
        Me.btnMoveDOWN.Image = Global.App.Resources.AppResources.BuilderDialog_movedown
        Me.btnMoveDOWN.Location = New System.Drawing.Point(3, 153)
        Me.btnMoveDOWN.Name = "btnMoveDOWN"
        Me.btnMoveDOWN.Size = New System.Drawing.Size(25, 25)
        Me.btnMoveDOWN.TabIndex = 2
        Me.btnMoveDOWN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMoveDOWN.UseVisualStyleBackColor = True
        '
        'btnMoveUP
        '
        Me.btnMoveUP.Image = Global.App.Resources.AppResources.BuilderDialog_moveup
        Me.btnMoveUP.Location = New System.Drawing.Point(3, 51)
        Me.btnMoveUP.Name = "btnMoveUP"
        Me.btnMoveUP.Size = New System.Drawing.Size(25, 25)
        Me.btnMoveUP.TabIndex = 1
        Me.btnMoveUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMoveUP.UseVisualStyleBackColor = True
        '
        'TaxableCheckBox
        '
        Me.TaxableCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.ServiceBindingSource, "Taxable", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.TaxableCheckBox.Location = New System.Drawing.Point(140, 138)
        Me.TaxableCheckBox.Name = "TaxableCheckBox"
        Me.TaxableCheckBox.Size = New System.Drawing.Size(24, 24)
        Me.TaxableCheckBox.TabIndex = 14
        '
        'ColorTextBox
        '
        Me.ColorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "Color", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ColorTextBox.Location = New System.Drawing.Point(6, -25)
        Me.ColorTextBox.Name = "ColorTextBox"
        Me.ColorTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ColorTextBox.TabIndex = 12
        '
        'Service_NumberTextBox
        '
        Me.Service_NumberTextBox.BackColor = System.Drawing.Color.LemonChiffon
        Me.Service_NumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "Service_Number", True))
        Me.Service_NumberTextBox.Location = New System.Drawing.Point(112, 29)
        Me.Service_NumberTextBox.MaxLength = 3
        Me.Service_NumberTextBox.Name = "Service_NumberTextBox"
        Me.Service_NumberTextBox.Size = New System.Drawing.Size(47, 20)
        Me.Service_NumberTextBox.TabIndex = 3
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.BackColor = System.Drawing.Color.LemonChiffon
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(112, 55)
        Me.DescriptionTextBox.MaxLength = 50
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(238, 20)
        Me.DescriptionTextBox.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(165, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Touch Brush Icon on Left to EDIT"
        '
        'ServiceBindingNavigator
        '
        Me.ServiceBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        ' The new row becomes the current one (Mono's BindingSource.AddNew over a DataView leaves the position where it was).
        AddHandler Me.BindingNavigatorAddNewItem.Click, Sub() Me.ServiceBindingSource.MoveLast()
        Me.ServiceBindingNavigator.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ServiceBindingNavigator.BindingSource = Me.ServiceBindingSource
        Me.ServiceBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.ServiceBindingNavigator.DeleteItem = Nothing
        Me.ServiceBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.ServiceBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.ToolStripButton1})
        Me.ServiceBindingNavigator.Location = New System.Drawing.Point(0, 566)
        Me.ServiceBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.ServiceBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.ServiceBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.ServiceBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.ServiceBindingNavigator.Name = "ServiceBindingNavigator"
        Me.ServiceBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.ServiceBindingNavigator.Size = New System.Drawing.Size(442, 25)
        Me.ServiceBindingNavigator.TabIndex = 40
        Me.ServiceBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorAddNewItem.ForeColor = System.Drawing.Color.Green
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(123, 22)
        Me.BindingNavigatorAddNewItem.Text = "Connect to POS.."
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(110, 22)
        Me.ToolStripButton1.Text = "Delete Service "
        '
        'Service_IDTextBox
        '
        Me.Service_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ServiceBindingSource, "Service_ID", True))
        Me.Service_IDTextBox.Location = New System.Drawing.Point(0, -40)
        Me.Service_IDTextBox.Name = "Service_IDTextBox"
        Me.Service_IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Service_IDTextBox.TabIndex = 41
        '
        'ColorDialog1
        '
        Me.ColorDialog1.SolidColorOnly = True
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM PackagePart ORDER BY Sequence"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO PackagePart (Service_ID, Description, Sequence, Duration, isbreak) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Sequence", System.Data.OleDb.OleDbType.[Integer], 0, "Sequence"),
            New System.Data.OleDb.OleDbParameter("Duration", System.Data.OleDb.OleDbType.[Integer], 0, "Duration"),
            New System.Data.OleDb.OleDbParameter("isbreak", System.Data.OleDb.OleDbType.[Boolean], 0, "isbreak")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Sequence", System.Data.OleDb.OleDbType.[Integer], 0, "Sequence"),
            New System.Data.OleDb.OleDbParameter("Duration", System.Data.OleDb.OleDbType.[Integer], 0, "Duration"),
            New System.Data.OleDb.OleDbParameter("isbreak", System.Data.OleDb.OleDbType.[Boolean], 0, "isbreak"),
            New System.Data.OleDb.OleDbParameter("Original_Tag", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackagePart_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_L_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_L_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_I_LvlChrgPct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_I_LvlChrgPct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Isbreak", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "isbreak", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Isbreak", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "isbreak", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Tag", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackagePart_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_L_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_L_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_I_LvlChrgPct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_I_LvlChrgPct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_duration", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Isbreak", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "isbreak", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Isbreak", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "isbreak", System.Data.DataRowVersion.Original, Nothing)})
        '
        'PackageDataAdapter
        '
        Me.PackageDataAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.PackageDataAdapter.InsertCommand = Me.OleDbInsertCommand2
        Me.PackageDataAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.PackageDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PackagePart", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Tag", "Tag"), New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Sequence", "Sequence"), New System.Data.Common.DataColumnMapping("Duration", "Duration"), New System.Data.Common.DataColumnMapping("isbreak", "isbreak")})})
        Me.PackageDataAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'PriceDataAdapter
        '
        Me.PriceDataAdapter.DeleteCommand = Me.OleDbCommand1
        Me.PriceDataAdapter.InsertCommand = Me.OleDbCommand2
        Me.PriceDataAdapter.SelectCommand = Me.OleDbCommand3
        Me.PriceDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ServicePriceLevel", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("UID", "UID"), New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Amount", "Amount")})})
        Me.PriceDataAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_PriceLevef", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PriceLevelName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PriceLevelName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_price", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO ServicePriceLevel (Service_ID, Name, Amount) VALUES (?, ?, ?)"
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.[Integer], 0, "Name"), New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.[Double], 0, "Amount")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT * FROM ServicePriceLevel"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"),
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.[Integer], 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.[Double], 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Original_PriceLevef", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PriceLevelName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PriceLevelName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_price", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpPriceDataAdapter
        '
        Me.EmpPriceDataAdapter.DeleteCommand = Me.OleDbCommand5
        Me.EmpPriceDataAdapter.InsertCommand = Me.OleDbCommand6
        Me.EmpPriceDataAdapter.SelectCommand = Me.OleDbCommand7
        Me.EmpPriceDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmpServicePriceLevel", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("UID", "UID"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Amount", "Amount"), New System.Data.Common.DataColumnMapping("Duration", "Duration")})})
        Me.EmpPriceDataAdapter.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_PriceLevef", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Employee_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Employee_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_price", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_tier", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_tier", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "INSERT INTO EmpServicePriceLevel (Emp_ID, Service_ID, Amount, Duration) VALUES (?, ?, ?, ?)"
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"), New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.[Double], 0, "Amount"), New System.Data.OleDb.OleDbParameter("Duration", System.Data.OleDb.OleDbType.[Integer], 0, "Duration")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT Employee.[Name], EmpServicePriceLevel.* FROM EmpServicePriceLevel INNER JOIN Employee ON EmpServicePriceLevel.Emp_ID = Employee.Emp_ID"
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = resources.GetString("OleDbCommand8.CommandText")
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.[Double], 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Duration", System.Data.OleDb.OleDbType.[Integer], 0, "Duration"),
            New System.Data.OleDb.OleDbParameter("Original_PriceLevef", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Employee_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Employee_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_price", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_tier", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_tier", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Duration", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiceGroupsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(961, 24)
        Me.MenuStrip1.TabIndex = 42
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ServiceGroupsToolStripMenuItem
        '
        Me.ServiceGroupsToolStripMenuItem.Name = "ServiceGroupsToolStripMenuItem"
        Me.ServiceGroupsToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.ServiceGroupsToolStripMenuItem.Text = "Service Groups"
        Me.ServiceGroupsToolStripMenuItem.Visible = False
        '
        'PackageHeaderLabel
        '
        Me.PackageHeaderLabel.AutoSize = True
        Me.PackageHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PackageHeaderLabel.ForeColor = System.Drawing.Color.Green
        Me.PackageHeaderLabel.Location = New System.Drawing.Point(202, 8)
        Me.PackageHeaderLabel.Name = "PackageHeaderLabel"
        Me.PackageHeaderLabel.Size = New System.Drawing.Size(389, 20)
        Me.PackageHeaderLabel.TabIndex = 27
        Me.PackageHeaderLabel.Text = "|String | Leveled  Services | Bill All for Package | InActive |"
        '
        'ServiceEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(961, 590)
        Me.Controls.Add(Me.Service_IDTextBox)
        Me.Controls.Add(Me.ServiceBindingNavigator)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ServiceEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Services"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.ServiceDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.PrepaidPanel.ResumeLayout(False)
        Me.PrepaidPanel.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.booksoonpicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.EmpServicePriceLevelDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpServicePriceLevelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpPriceDs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServicePriceLevelDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServicePriceLevelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrePayOpts.ResumeLayout(False)
        Me.PrePayOpts.PerformLayout()
        Me.waitpanel.ResumeLayout(False)
        Me.waitpanel.PerformLayout()
        Me.TaxPanel.ResumeLayout(False)
        Me.TaxPanel.PerformLayout()
        Me.PackagePanel.ResumeLayout(False)
        Me.PackagePanel.PerformLayout()
        CType(Me.PackagePartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PackageDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.ServiceBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmpServicePriceLevelBindingSource.Sort = "Name Asc"
        Me.ServicePriceLevelBindingSource.Sort = "Name"
        Me.PackagePartBindingSource.Sort = "Tag Asc"
        Me.ServiceBindingNavigator.ResumeLayout(False)
        Me.ServiceBindingNavigator.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
