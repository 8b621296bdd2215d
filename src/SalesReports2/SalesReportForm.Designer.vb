Namespace SalesReports2
Partial Class SalesReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal e As Boolean)
        If e Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(e)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents SortButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents SortButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents SortGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SortButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents DatePanel As System.Windows.Forms.Panel
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents GiftCertsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents RetailReport As C1.C1Report.C1Report
    Friend WithEvents retailAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents InvSoldAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents InvSoldReport As C1.C1Report.C1Report
    Friend WithEvents EmpSalesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents SolvaRex2 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents InventoryOrderReport As C1.C1Report.C1Report
    Friend WithEvents VendorMfgAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand28 As System.Data.OleDb.OleDbCommand
    Friend WithEvents QuickOrderBox As System.Windows.Forms.GroupBox
    Friend WithEvents rbQVal As System.Windows.Forms.RadioButton
    Friend WithEvents rbQMin As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents POReport As C1.C1Report.C1Report
    Friend WithEvents BackBarReport As C1.C1Report.C1Report
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BackBarDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents BackBarGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents backbarRBSummary As System.Windows.Forms.RadioButton
    Friend WithEvents backbarRBDetail As System.Windows.Forms.RadioButton
    Friend WithEvents BackBarSummaryReport As C1.C1Report.C1Report
    Friend WithEvents InvSoldTaxReport As C1.C1Report.C1Report
    Friend WithEvents VendorReport As C1.C1Report.C1Report
    Friend WithEvents RetailVendorReport As C1.C1Report.C1Report
    Friend WithEvents cbVendor As System.Windows.Forms.CheckBox
    Friend WithEvents cbqtygt0 As System.Windows.Forms.CheckBox
    Friend WithEvents RetailBestMover As C1.C1Report.C1Report
    Friend WithEvents BonusPointsReport As C1.C1Report.C1Report
    Friend WithEvents C1Report1 As C1.C1Report.C1Report
    Friend WithEvents CustPanel As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents combolabel As System.Windows.Forms.Label
    Friend WithEvents POGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents rbopt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbopt1 As System.Windows.Forms.RadioButton
    Friend WithEvents cbShowPrice As System.Windows.Forms.CheckBox
    Friend WithEvents SortButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesReportForm))
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.SortButton1 = New System.Windows.Forms.RadioButton()
        Me.SortButton2 = New System.Windows.Forms.RadioButton()
        Me.SortGroupBox = New System.Windows.Forms.GroupBox()
        Me.SortButton3 = New System.Windows.Forms.RadioButton()
        Me.cbqtygt0 = New System.Windows.Forms.CheckBox()
        Me.cbVendor = New System.Windows.Forms.CheckBox()
        Me.SortButton0 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RetailReport = New C1.C1Report.C1Report()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.GiftCertsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.retailAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.InvSoldAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.InvSoldReport = New C1.C1Report.C1Report()
        Me.EmpSalesAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CustPanel = New System.Windows.Forms.Panel()
        Me.POGroup = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.rbopt2 = New System.Windows.Forms.RadioButton()
        Me.rbopt1 = New System.Windows.Forms.RadioButton()
        Me.cbShowPrice = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.combolabel = New System.Windows.Forms.Label()
        Me.BackBarGroupBox = New System.Windows.Forms.GroupBox()
        Me.backbarRBSummary = New System.Windows.Forms.RadioButton()
        Me.backbarRBDetail = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.QuickOrderBox = New System.Windows.Forms.GroupBox()
        Me.rbQVal = New System.Windows.Forms.RadioButton()
        Me.rbQMin = New System.Windows.Forms.RadioButton()
        Me.SolvaRex2 = New Global.SolvaRex.SolvaRexDataSet()
        Me.InventoryOrderReport = New C1.C1Report.C1Report()
        Me.VendorMfgAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand28 = New System.Data.OleDb.OleDbCommand()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.BonusPointsReport = New C1.C1Report.C1Report()
        Me.POReport = New C1.C1Report.C1Report()
        Me.BackBarReport = New C1.C1Report.C1Report()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.BackBarDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.BackBarSummaryReport = New C1.C1Report.C1Report()
        Me.InvSoldTaxReport = New C1.C1Report.C1Report()
        Me.VendorReport = New C1.C1Report.C1Report()
        Me.RetailVendorReport = New C1.C1Report.C1Report()
        Me.RetailBestMover = New C1.C1Report.C1Report()
        Me.C1Report1 = New C1.C1Report.C1Report()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SortGroupBox.SuspendLayout()
        Me.DatePanel.SuspendLayout()
        CType(Me.RetailReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvSoldReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.CustPanel.SuspendLayout()
        Me.POGroup.SuspendLayout()
        Me.BackBarGroupBox.SuspendLayout()
        Me.QuickOrderBox.SuspendLayout()
        CType(Me.SolvaRex2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventoryOrderReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreview1.SuspendLayout()
        CType(Me.BonusPointsReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackBarReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackBarSummaryReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvSoldTaxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VendorReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailVendorReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBestMover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "NewDataSet"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(529, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Print S/S"
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(71, 21)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(192, 20)
        Me.StartDate.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Start Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(280, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "End Date"
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(355, 21)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(192, 20)
        Me.EndDate.TabIndex = 9
        '
        'SortButton1
        '
        Me.SortButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SortButton1.Location = New System.Drawing.Point(163, 15)
        Me.SortButton1.Name = "SortButton1"
        Me.SortButton1.Size = New System.Drawing.Size(79, 17)
        Me.SortButton1.TabIndex = 13
        Me.SortButton1.Text = "Employee"
        '
        'SortButton2
        '
        Me.SortButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SortButton2.Location = New System.Drawing.Point(265, 15)
        Me.SortButton2.Name = "SortButton2"
        Me.SortButton2.Size = New System.Drawing.Size(93, 16)
        Me.SortButton2.TabIndex = 14
        Me.SortButton2.Text = "Custom"
        '
        'SortGroupBox
        '
        Me.SortGroupBox.Controls.Add(Me.SortButton3)
        Me.SortGroupBox.Controls.Add(Me.cbqtygt0)
        Me.SortGroupBox.Controls.Add(Me.cbVendor)
        Me.SortGroupBox.Controls.Add(Me.SortButton0)
        Me.SortGroupBox.Controls.Add(Me.Label4)
        Me.SortGroupBox.Controls.Add(Me.SortButton1)
        Me.SortGroupBox.Controls.Add(Me.SortButton2)
        Me.SortGroupBox.Location = New System.Drawing.Point(3, 74)
        Me.SortGroupBox.Name = "SortGroupBox"
        Me.SortGroupBox.Size = New System.Drawing.Size(515, 67)
        Me.SortGroupBox.TabIndex = 17
        Me.SortGroupBox.TabStop = False
        '
        'SortButton3
        '
        Me.SortButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SortButton3.Location = New System.Drawing.Point(386, 14)
        Me.SortButton3.Name = "SortButton3"
        Me.SortButton3.Size = New System.Drawing.Size(93, 16)
        Me.SortButton3.TabIndex = 22
        Me.SortButton3.Text = "Mfg - Vendor"
        '
        'cbqtygt0
        '
        Me.cbqtygt0.AutoSize = True
        Me.cbqtygt0.Location = New System.Drawing.Point(265, 44)
        Me.cbqtygt0.Name = "cbqtygt0"
        Me.cbqtygt0.Size = New System.Drawing.Size(114, 17)
        Me.cbqtygt0.TabIndex = 21
        Me.cbqtygt0.Text = "Retail Quantity > 0"
        Me.cbqtygt0.UseVisualStyleBackColor = True
        Me.cbqtygt0.Visible = False
        '
        'cbVendor
        '
        Me.cbVendor.AutoSize = True
        Me.cbVendor.Location = New System.Drawing.Point(102, 44)
        Me.cbVendor.Name = "cbVendor"
        Me.cbVendor.Size = New System.Drawing.Size(140, 17)
        Me.cbVendor.TabIndex = 20
        Me.cbVendor.Text = "Include Vendor Summary"
        Me.cbVendor.UseVisualStyleBackColor = True
        Me.cbVendor.Visible = False
        '
        'SortButton0
        '
        Me.SortButton0.Checked = True
        Me.SortButton0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SortButton0.Location = New System.Drawing.Point(71, 15)
        Me.SortButton0.Name = "SortButton0"
        Me.SortButton0.Size = New System.Drawing.Size(72, 16)
        Me.SortButton0.TabIndex = 19
        Me.SortButton0.TabStop = True
        Me.SortButton0.Text = "Item"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Sort by:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DatePanel
        '
        Me.DatePanel.Controls.Add(Me.Label7)
        Me.DatePanel.Controls.Add(Me.Label3)
        Me.DatePanel.Controls.Add(Me.EndDate)
        Me.DatePanel.Controls.Add(Me.StartDate)
        Me.DatePanel.Controls.Add(Me.Label2)
        Me.DatePanel.Enabled = False
        Me.DatePanel.Location = New System.Drawing.Point(3, 3)
        Me.DatePanel.Name = "DatePanel"
        Me.DatePanel.Size = New System.Drawing.Size(560, 57)
        Me.DatePanel.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Date Range"
        '
        'RetailReport
        '
        Me.RetailReport.ReportDefinition = resources.GetString("RetailReport.ReportDefinition")
        Me.RetailReport.ReportName = ">CriteriaSelection"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'GiftCertsAdapter
        '
        Me.GiftCertsAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.GiftCertsAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "GiftCerts", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"), New System.Data.Common.DataColumnMapping("Modifier", "Modifier"), New System.Data.Common.DataColumnMapping("CreateDate1", "CreateDate1"), New System.Data.Common.DataColumnMapping("CreateCustomerID", "CreateCustomerID"), New System.Data.Common.DataColumnMapping("SoldTxnID", "SoldTxnID"), New System.Data.Common.DataColumnMapping("Code", "Code"), New System.Data.Common.DataColumnMapping("CanOtherStoresRedeem", "CanOtherStoresRedeem"), New System.Data.Common.DataColumnMapping("OldSysID", "OldSysID")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, CreateDate, Modifier, CreateDate AS CreateDate1, CreateCustomerID, So" & _
            "ldTxnID, Code, CanOtherStoresRedeem, OldSysID FROM GiftCerts"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'retailAdapter
        '
        Me.retailAdapter.DeleteCommand = Me.OleDbDeleteCommand
        Me.retailAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.retailAdapter.SelectCommand = Me.OleDbCommand1
        Me.retailAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RetailID", "RetailID"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"), New System.Data.Common.DataColumnMapping("CreateEmpID", "CreateEmpID"), New System.Data.Common.DataColumnMapping("Vendor", "Vendor"), New System.Data.Common.DataColumnMapping("Item", "Item")})})
        Me.retailAdapter.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = resources.GetString("OleDbDeleteCommand.CommandText")
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_RetailID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_CreateDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreateEmpID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Quantity", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateEmpID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_CanDelete", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_CanDelete1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO Retail1(CreateDate, CreateEmpID, Vendor, Item) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CreateDate", System.Data.OleDb.OleDbType.VarWChar, 0, "CreateDate"), New System.Data.OleDb.OleDbParameter("CreateEmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "CreateEmpID"), New System.Data.OleDb.OleDbParameter("Vendor", System.Data.OleDb.OleDbType.Currency, 0, "Vendor"), New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.[Integer], 0, "Item")})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "SELECT RetailID, CreateDate, CreateEmpID, Vendor, Item FROM Retail1"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CreateDate", System.Data.OleDb.OleDbType.VarWChar, 0, "CreateDate"), New System.Data.OleDb.OleDbParameter("CreateEmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "CreateEmpID"), New System.Data.OleDb.OleDbParameter("Vendor", System.Data.OleDb.OleDbType.Currency, 0, "Vendor"), New System.Data.OleDb.OleDbParameter("Item", System.Data.OleDb.OleDbType.[Integer], 0, "Item"), New System.Data.OleDb.OleDbParameter("Original_RetailID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_CreateDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Item", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreateEmpID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Quantity", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateEmpID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_CanDelete", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_CanDelete1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item", System.Data.DataRowVersion.Original, Nothing)})
        '
        'InvSoldAdapter
        '
        Me.InvSoldAdapter.SelectCommand = Me.OleDbCommand12
        Me.InvSoldAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RetailID", "RetailID"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"), New System.Data.Common.DataColumnMapping("CreateEmpID", "CreateEmpID"), New System.Data.Common.DataColumnMapping("Vendor", "Vendor"), New System.Data.Common.DataColumnMapping("Item", "Item")})})
        '
        'OleDbCommand12
        '
        Me.OleDbCommand12.CommandText = resources.GetString("OleDbCommand12.CommandText")
        Me.OleDbCommand12.Connection = Me.OleDbConnection1
        '
        'InvSoldReport
        '
        Me.InvSoldReport.ReportDefinition = resources.GetString("InvSoldReport.ReportDefinition")
        Me.InvSoldReport.ReportName = ">SalesSummary"
        '
        'EmpSalesAdapter
        '
        Me.EmpSalesAdapter.SelectCommand = Me.OleDbCommand10
        Me.EmpSalesAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RetailID", "RetailID"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"), New System.Data.Common.DataColumnMapping("CreateEmpID", "CreateEmpID"), New System.Data.Common.DataColumnMapping("Vendor", "Vendor"), New System.Data.Common.DataColumnMapping("Item", "Item"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr3", "Expr3")})})
        '
        'OleDbCommand10
        '
        Me.OleDbCommand10.CommandText = resources.GetString("OleDbCommand10.CommandText")
        Me.OleDbCommand10.Connection = Me.OleDbConnection1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CustPanel)
        Me.Panel2.Controls.Add(Me.BackBarGroupBox)
        Me.Panel2.Controls.Add(Me.SortGroupBox)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.QuickOrderBox)
        Me.Panel2.Controls.Add(Me.DatePanel)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(763, 162)
        Me.Panel2.TabIndex = 23
        '
        'CustPanel
        '
        Me.CustPanel.Controls.Add(Me.POGroup)
        Me.CustPanel.Controls.Add(Me.ComboBox1)
        Me.CustPanel.Controls.Add(Me.combolabel)
        Me.CustPanel.Location = New System.Drawing.Point(569, 3)
        Me.CustPanel.Name = "CustPanel"
        Me.CustPanel.Size = New System.Drawing.Size(262, 45)
        Me.CustPanel.TabIndex = 35
        Me.CustPanel.Visible = False
        '
        'POGroup
        '
        Me.POGroup.Controls.Add(Me.ComboBox2)
        Me.POGroup.Controls.Add(Me.rbopt2)
        Me.POGroup.Controls.Add(Me.rbopt1)
        Me.POGroup.Controls.Add(Me.cbShowPrice)
        Me.POGroup.Location = New System.Drawing.Point(15, 43)
        Me.POGroup.Name = "POGroup"
        Me.POGroup.Size = New System.Drawing.Size(515, 52)
        Me.POGroup.TabIndex = 36
        Me.POGroup.TabStop = False
        Me.POGroup.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(274, 26)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 3
        '
        'rbopt2
        '
        Me.rbopt2.AutoSize = True
        Me.rbopt2.Location = New System.Drawing.Point(319, 28)
        Me.rbopt2.Name = "rbopt2"
        Me.rbopt2.Size = New System.Drawing.Size(90, 17)
        Me.rbopt2.TabIndex = 2
        Me.rbopt2.TabStop = True
        Me.rbopt2.Text = "Status Filter"
        Me.rbopt2.UseVisualStyleBackColor = True
        Me.rbopt2.Visible = False
        '
        'rbopt1
        '
        Me.rbopt1.AutoSize = True
        Me.rbopt1.Location = New System.Drawing.Point(110, 28)
        Me.rbopt1.Name = "rbopt1"
        Me.rbopt1.Size = New System.Drawing.Size(90, 17)
        Me.rbopt1.TabIndex = 1
        Me.rbopt1.TabStop = True
        Me.rbopt1.Text = "Status Filter"
        Me.rbopt1.UseVisualStyleBackColor = True
        Me.rbopt1.Visible = False
        '
        'cbShowPrice
        '
        Me.cbShowPrice.AutoSize = True
        Me.cbShowPrice.Checked = True
        Me.cbShowPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowPrice.Location = New System.Drawing.Point(22, 16)
        Me.cbShowPrice.Name = "cbShowPrice"
        Me.cbShowPrice.Size = New System.Drawing.Size(172, 17)
        Me.cbShowPrice.TabIndex = 0
        Me.cbShowPrice.Text = "Show Pricing for Unconfirmed PO"
        Me.cbShowPrice.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(15, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(234, 21)
        Me.ComboBox1.TabIndex = 23
        '
        'combolabel
        '
        Me.combolabel.AutoSize = True
        Me.combolabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combolabel.Location = New System.Drawing.Point(12, 0)
        Me.combolabel.Name = "combolabel"
        Me.combolabel.Size = New System.Drawing.Size(79, 13)
        Me.combolabel.TabIndex = 22
        Me.combolabel.Text = "Select Vendor"
        '
        'BackBarGroupBox
        '
        Me.BackBarGroupBox.Controls.Add(Me.backbarRBSummary)
        Me.BackBarGroupBox.Controls.Add(Me.backbarRBDetail)
        Me.BackBarGroupBox.Location = New System.Drawing.Point(590, 53)
        Me.BackBarGroupBox.Name = "BackBarGroupBox"
        Me.BackBarGroupBox.Size = New System.Drawing.Size(325, 38)
        Me.BackBarGroupBox.TabIndex = 33
        Me.BackBarGroupBox.TabStop = False
        Me.BackBarGroupBox.Text = "Detail Level"
        Me.BackBarGroupBox.Visible = False
        '
        'backbarRBSummary
        '
        Me.backbarRBSummary.AutoSize = True
        Me.backbarRBSummary.Checked = True
        Me.backbarRBSummary.Location = New System.Drawing.Point(10, 15)
        Me.backbarRBSummary.Name = "backbarRBSummary"
        Me.backbarRBSummary.Size = New System.Drawing.Size(145, 17)
        Me.backbarRBSummary.TabIndex = 1
        Me.backbarRBSummary.TabStop = True
        Me.backbarRBSummary.Text = "Sold by Credit Card Totals"
        Me.backbarRBSummary.UseVisualStyleBackColor = True
        '
        'backbarRBDetail
        '
        Me.backbarRBDetail.AutoSize = True
        Me.backbarRBDetail.Location = New System.Drawing.Point(178, 15)
        Me.backbarRBDetail.Name = "backbarRBDetail"
        Me.backbarRBDetail.Size = New System.Drawing.Size(129, 17)
        Me.backbarRBDetail.TabIndex = 0
        Me.backbarRBDetail.Text = "Transaction Level Detail"
        Me.backbarRBDetail.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(648, 131)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 24)
        Me.Button3.TabIndex = 30
        Me.Button3.Text = "Save"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(648, 102)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 24)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "Print Original"
        '
        'QuickOrderBox
        '
        Me.QuickOrderBox.Controls.Add(Me.rbQVal)
        Me.QuickOrderBox.Controls.Add(Me.rbQMin)
        Me.QuickOrderBox.Location = New System.Drawing.Point(74, 131)
        Me.QuickOrderBox.Name = "QuickOrderBox"
        Me.QuickOrderBox.Size = New System.Drawing.Size(226, 76)
        Me.QuickOrderBox.TabIndex = 29
        Me.QuickOrderBox.TabStop = False
        Me.QuickOrderBox.Text = "Quick Order Type"
        Me.QuickOrderBox.Visible = False
        '
        'rbQVal
        '
        Me.rbQVal.AutoSize = True
        Me.rbQVal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbQVal.Location = New System.Drawing.Point(22, 44)
        Me.rbQVal.Name = "rbQVal"
        Me.rbQVal.Size = New System.Drawing.Size(177, 18)
        Me.rbQVal.TabIndex = 21
        Me.rbQVal.Text = "All Values < $500"
        Me.rbQVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbQMin
        '
        Me.rbQMin.AutoSize = True
        Me.rbQMin.Checked = True
        Me.rbQMin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbQMin.Location = New System.Drawing.Point(22, 16)
        Me.rbQMin.Name = "rbQMin"
        Me.rbQMin.Size = New System.Drawing.Size(186, 18)
        Me.rbQMin.TabIndex = 20
        Me.rbQMin.TabStop = True
        Me.rbQMin.Text = "Minimum = or < Min Vals"
        '
        'SolvaRex2
        '
        Me.SolvaRex2.DataSetName = "NewDataSet"
        Me.SolvaRex2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'InventoryOrderReport
        '
        Me.InventoryOrderReport.ReportDefinition = resources.GetString("InventoryOrderReport.ReportDefinition")
        Me.InventoryOrderReport.ReportName = ">CriteriaSelection"
        '
        'VendorMfgAdapter
        '
        Me.VendorMfgAdapter.SelectCommand = Me.OleDbCommand28
        Me.VendorMfgAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MFG", "MFG")})})
        '
        'OleDbCommand28
        '
        Me.OleDbCommand28.CommandText = "SELECT DISTINCT MFG FROM Item ORDER BY MFG"
        Me.OleDbCommand28.Connection = Me.OleDbConnection1
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Microsoft Excel Files (*.xls)|*.xls|All Files (*.*)|*.*"
        Me.SaveFileDialog1.Title = "Save to Excel Spreadsheet"
        '
        'C1PrintPreview1
        '
        Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 162)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.NavigationPanelVisible = False
        '
        'C1PrintPreview1.PreviewOutlineView
        '
        Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewOutlineView.Name = "PreviewOutlineView"
        Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
        '
        'C1PrintPreview1.PreviewPane
        '
        Me.C1PrintPreview1.PreviewPane.Document = Me.BonusPointsReport
        Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreview1.PreviewPane.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.ZoomMode = C1.Win.C1Preview.ZoomModeEnum.Custom
        '
        'C1PrintPreview1.PreviewTextSearchPanel
        '
        Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(530, 0)
        Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(200, 240)
        Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel"
        Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(200, 453)
        Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
        '
        'C1PrintPreview1.PreviewThumbnailView
        '
        Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewThumbnailView.Name = "PreviewThumbnailView"
        Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreview1.Size = New System.Drawing.Size(763, 424)
        Me.C1PrintPreview1.TabIndex = 24
        Me.C1PrintPreview1.Text = "C1PrintPreview1"
        '
        'C1PrintPreview1.ToolBars.File.Open
        '
        Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Open.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Open.Name = "Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.File.Open.Tag = "Load Open"
        Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Load Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
        '
        'C1PrintPreview1.ToolBars.File.PageSetup
        '
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "PageSetup"
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Print
        '
        Me.C1PrintPreview1.ToolBars.File.Print.Name = "Print"
        Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Reflow
        '
        Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "Reflow"
        Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Save
        '
        Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Save.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Save.Name = "Save"
        Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Tag = "Save Layout"
        Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save Layout"
        Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
        Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipPrint = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
        '
        'C1PrintPreview1.ToolBars.Navigation.GoFirst
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "GoFirst"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoLast
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "GoLast"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoNext
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "GoNext"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoPrev
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "GoPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.HistoryNext
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "HistoryNext"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.HistoryPrev
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "HistoryPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.LblOfPages
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "LblOfPages"
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.LblPage
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "LblPage"
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToFirstPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToLastPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToNextPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToPrevPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryNext = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryPrev = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipPageNo = Nothing
        '
        'C1PrintPreview1.ToolBars.Page.Continuous
        '
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "Continuous"
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.Facing
        '
        Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "Facing"
        Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.FacingContinuous
        '
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "FacingContinuous"
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.Single
        '
        Me.C1PrintPreview1.ToolBars.Page.Single.Name = "Single"
        Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
        '
        'C1PrintPreview1.ToolBars.Text.Find
        '
        Me.C1PrintPreview1.ToolBars.Text.Find.Name = "Find"
        Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text.Hand
        '
        Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "Hand"
        Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text.SelectText
        '
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "SelectText"
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.ToolTipFind = ""
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolHand = ""
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolTextSelect = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomIn = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomOut = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomFactor = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomIn = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomOut = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomTool = ""
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomIn
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "ZoomIn"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomInTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = "miZoomInTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomOut
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "ZoomOut"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomOutTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = "miZoomOutTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "ZoomTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        '
        'BonusPointsReport
        '
        Me.BonusPointsReport.DataSource.DataObject = Me.SolvaRex
        Me.BonusPointsReport.ReportDefinition = resources.GetString("BonusPointsReport.ReportDefinition")
        Me.BonusPointsReport.ReportName = ">CriteriaSelection"
        '
        'POReport
        '
        Me.POReport.DataSource.DataObject = Me.SolvaRex
        Me.POReport.ReportDefinition = resources.GetString("POReport.ReportDefinition")
        Me.POReport.ReportName = ">CriteriaSelection"
        '
        'BackBarReport
        '
        Me.BackBarReport.ReportDefinition = resources.GetString("BackBarReport.ReportDefinition")
        Me.BackBarReport.ReportName = ">SalesSummary"
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT TranType, TranDate, CreateDate, CreateEmpID, Customer, Amount, SoldByEmp, " & _
            "TxnID FROM BackBarTxnLine"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand8
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "BackBarTxnLine", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TxnLineID", "TxnLineID"), New System.Data.Common.DataColumnMapping("TranType", "TranType"), New System.Data.Common.DataColumnMapping("TranDate", "TranDate"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"), New System.Data.Common.DataColumnMapping("CreateEmpID", "CreateEmpID"), New System.Data.Common.DataColumnMapping("Customer", "Customer"), New System.Data.Common.DataColumnMapping("Amount", "Amount"), New System.Data.Common.DataColumnMapping("SoldByEmp", "SoldByEmp"), New System.Data.Common.DataColumnMapping("TxnID", "TxnID")})})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = resources.GetString("OleDbSelectCommand9.CommandText")
        Me.OleDbSelectCommand9.Connection = Me.OleDbConnection1
        '
        'BackBarDataAdapter
        '
        Me.BackBarDataAdapter.SelectCommand = Me.OleDbSelectCommand9
        Me.BackBarDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "BackBarTxnLine", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BackBarID", "BackBarID"), New System.Data.Common.DataColumnMapping("TxnLineID", "TxnLineID"), New System.Data.Common.DataColumnMapping("TranType", "TranType"), New System.Data.Common.DataColumnMapping("TranDate", "TranDate"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"), New System.Data.Common.DataColumnMapping("RetailID", "RetailID"), New System.Data.Common.DataColumnMapping("CreateEmpID", "CreateEmpID"), New System.Data.Common.DataColumnMapping("Customer", "Customer"), New System.Data.Common.DataColumnMapping("Amount", "Amount"), New System.Data.Common.DataColumnMapping("SoldByEmp", "SoldByEmp"), New System.Data.Common.DataColumnMapping("TxnID", "TxnID")})})
        '
        'BackBarSummaryReport
        '
        Me.BackBarSummaryReport.ReportDefinition = resources.GetString("BackBarSummaryReport.ReportDefinition")
        Me.BackBarSummaryReport.ReportName = ">SalesSummary"
        '
        'InvSoldTaxReport
        '
        Me.InvSoldTaxReport.DataSource.DataObject = Me.SolvaRex
        Me.InvSoldTaxReport.ReportDefinition = resources.GetString("InvSoldTaxReport.ReportDefinition")
        Me.InvSoldTaxReport.ReportName = ">SalesSummary"
        '
        'VendorReport
        '
        Me.VendorReport.DataSource.DataObject = Me.SolvaRex
        Me.VendorReport.ReportDefinition = resources.GetString("VendorReport.ReportDefinition")
        Me.VendorReport.ReportName = "BonusPoints"
        '
        'RetailVendorReport
        '
        Me.RetailVendorReport.DataSource.DataObject = Me.SolvaRex
        Me.RetailVendorReport.ReportDefinition = resources.GetString("RetailVendorReport.ReportDefinition")
        Me.RetailVendorReport.ReportName = ">CriteriaSelection"
        '
        'RetailBestMover
        '
        Me.RetailBestMover.DataSource.DataObject = Me.SolvaRex
        Me.RetailBestMover.ReportDefinition = resources.GetString("RetailBestMover.ReportDefinition")
        Me.RetailBestMover.ReportName = "Best Mover Report"
        '
        'C1Report1
        '
        Me.C1Report1.DataSource.DataObject = Me.SolvaRex
        Me.C1Report1.ReportDefinition = resources.GetString("C1Report1.ReportDefinition")
        Me.C1Report1.ReportName = ">CriteriaSelection"
        '
        'SalesReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(763, 586)
        Me.Controls.Add(Me.C1PrintPreview1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "SalesSummMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Summary Reports"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SortGroupBox.ResumeLayout(False)
        Me.SortGroupBox.PerformLayout()
        Me.DatePanel.ResumeLayout(False)
        Me.DatePanel.PerformLayout()
        CType(Me.RetailReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvSoldReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.CustPanel.ResumeLayout(False)
        Me.CustPanel.PerformLayout()
        Me.POGroup.ResumeLayout(False)
        Me.POGroup.PerformLayout()
        Me.BackBarGroupBox.ResumeLayout(False)
        Me.BackBarGroupBox.PerformLayout()
        Me.QuickOrderBox.ResumeLayout(False)
        Me.QuickOrderBox.PerformLayout()
        CType(Me.SolvaRex2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InventoryOrderReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreview1.ResumeLayout(False)
        Me.C1PrintPreview1.PerformLayout()
        CType(Me.BonusPointsReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackBarReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackBarSummaryReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvSoldTaxReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VendorReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailVendorReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBestMover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
