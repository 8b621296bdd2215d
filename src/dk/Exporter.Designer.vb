Namespace dk
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exporter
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
        Dim Label2 As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim MinLabel As System.Windows.Forms.Label
        Dim MaxLabel As System.Windows.Forms.Label
        Dim VendorLabel As System.Windows.Forms.Label
        Dim CostLabel As System.Windows.Forms.Label
        Dim WholesaleCostLabel As System.Windows.Forms.Label
        Dim QtyonHandLabel As System.Windows.Forms.Label
        Dim DescriptionLabel As System.Windows.Forms.Label
        Dim Part_NumberLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Exporter))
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
        Me.RetailDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetailCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vendor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyonHand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taxable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Backbar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RetailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.ServiceDataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.SolvaRex2 = New Global.SolvaRex.SolvaRexDataSet()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.MarkupTextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BackbarCheckBox = New System.Windows.Forms.CheckBox()
        Me.InactiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.VendorComboBox = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TaxableCheckBox = New System.Windows.Forms.CheckBox()
        Me.MFGComboBox = New System.Windows.Forms.ComboBox()
        Me.VendorTextBox = New System.Windows.Forms.TextBox()
        Me.MFGTextBox = New System.Windows.Forms.TextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.ReorderTextBox = New System.Windows.Forms.TextBox()
        Me.MinTextBox = New System.Windows.Forms.TextBox()
        Me.MaxTextBox = New System.Windows.Forms.TextBox()
        Me.WholesaleCostTextBox = New System.Windows.Forms.TextBox()
        Me.QtyonHandTextBox = New System.Windows.Forms.TextBox()
        Me.Part_NumberTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.CostTextBox = New System.Windows.Forms.TextBox()
        Me.Retail_IDTextBox = New System.Windows.Forms.TextBox()
        Me.btnSalesHistory = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RetailBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.mfgAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.VendorAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ManageCategoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiveInventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarcodeLabelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DescSearch = New System.Windows.Forms.TextBox()
        Me.SNSearch = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VendSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RetailCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Label2 = New System.Windows.Forms.Label()
        MinLabel = New System.Windows.Forms.Label()
        MaxLabel = New System.Windows.Forms.Label()
        VendorLabel = New System.Windows.Forms.Label()
        CostLabel = New System.Windows.Forms.Label()
        WholesaleCostLabel = New System.Windows.Forms.Label()
        QtyonHandLabel = New System.Windows.Forms.Label()
        DescriptionLabel = New System.Windows.Forms.Label()
        Part_NumberLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.RetailDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SolvaRex2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RetailBindingNavigator.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.RetailCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(35, 31)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(69, 13)
        Label2.TabIndex = 2
        Label2.Text = "Part Number"
        '
        'MinLabel
        '
        MinLabel.AutoSize = True
        MinLabel.Location = New System.Drawing.Point(41, 88)
        MinLabel.Name = "MinLabel"
        MinLabel.Size = New System.Drawing.Size(63, 13)
        MinLabel.TabIndex = 4
        MinLabel.Text = "Description"
        AddHandler MinLabel.Click, AddressOf MinLabel_Click
        '
        'MaxLabel
        '
        MaxLabel.AutoSize = True
        MaxLabel.Location = New System.Drawing.Point(40, 167)
        MaxLabel.Name = "MaxLabel"
        MaxLabel.Size = New System.Drawing.Size(64, 13)
        MaxLabel.TabIndex = 6
        MaxLabel.Text = "Mark/Disc %"
        '
        'VendorLabel
        '
        VendorLabel.AutoSize = True
        VendorLabel.Location = New System.Drawing.Point(321, 31)
        VendorLabel.Name = "VendorLabel"
        VendorLabel.Size = New System.Drawing.Size(70, 13)
        VendorLabel.TabIndex = 7
        VendorLabel.Text = "Qty On Hand"
        '
        'CostLabel
        '
        CostLabel.AutoSize = True
        CostLabel.Location = New System.Drawing.Point(20, 114)
        CostLabel.Name = "CostLabel"
        CostLabel.Size = New System.Drawing.Size(84, 13)
        CostLabel.TabIndex = 55
        CostLabel.Text = "Wholesale Cost"
        '
        'WholesaleCostLabel
        '
        WholesaleCostLabel.AutoSize = True
        WholesaleCostLabel.Location = New System.Drawing.Point(301, 88)
        WholesaleCostLabel.Name = "WholesaleCostLabel"
        WholesaleCostLabel.Size = New System.Drawing.Size(90, 13)
        WholesaleCostLabel.TabIndex = 66
        WholesaleCostLabel.Text = "Reorder Point"
        '
        'QtyonHandLabel
        '
        QtyonHandLabel.AutoSize = True
        QtyonHandLabel.Location = New System.Drawing.Point(304, 118)
        QtyonHandLabel.Name = "QtyonHandLabel"
        QtyonHandLabel.Size = New System.Drawing.Size(87, 13)
        QtyonHandLabel.TabIndex = 77
        QtyonHandLabel.Text = "Minimum Stock"
        '
        'DescriptionLabel
        '
        DescriptionLabel.AutoSize = True
        DescriptionLabel.Location = New System.Drawing.Point(348, 302)
        DescriptionLabel.Name = "DescriptionLabel"
        DescriptionLabel.Size = New System.Drawing.Size(75, 13)
        DescriptionLabel.TabIndex = 15
        DescriptionLabel.Text = "Description:"
        DescriptionLabel.Visible = False
        AddHandler DescriptionLabel.Click, AddressOf DescriptionLabel_Click
        '
        'Part_NumberLabel
        '
        Part_NumberLabel.AutoSize = True
        Part_NumberLabel.Location = New System.Drawing.Point(66, 252)
        Part_NumberLabel.Name = "Part_NumberLabel"
        Part_NumberLabel.Size = New System.Drawing.Size(38, 13)
        Part_NumberLabel.TabIndex = 17
        Part_NumberLabel.Text = "Notes:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(31, 226)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(73, 13)
        Label1.TabIndex = 19
        Label1.Text = "Manufacturer"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(60, 199)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(44, 13)
        Label3.TabIndex = 21
        Label3.Text = "Vendor"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(18, 140)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(86, 13)
        Label4.TabIndex = 150
        Label4.Text = "Selling Price Level"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(35, 62)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(52, 13)
        Label5.TabIndex = 153
        Label5.Text = "Category"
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
            New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.Currency, 0, "Cost"),
            New System.Data.OleDb.OleDbParameter("QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, "QtyonHand"),
            New System.Data.OleDb.OleDbParameter("WholesaleCost", System.Data.OleDb.OleDbType.Currency, 0, "WholesaleCost"),
            New System.Data.OleDb.OleDbParameter("Max", System.Data.OleDb.OleDbType.[Double], 0, "Max"),
            New System.Data.OleDb.OleDbParameter("Min", System.Data.OleDb.OleDbType.[Double], 0, "Min"),
            New System.Data.OleDb.OleDbParameter("ReOrder", System.Data.OleDb.OleDbType.[Integer], 0, "ReOrder"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("MFG", System.Data.OleDb.OleDbType.VarWChar, 0, "MFG"),
            New System.Data.OleDb.OleDbParameter("Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, "Vendor"),
            New System.Data.OleDb.OleDbParameter("Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, "Taxable"),
            New System.Data.OleDb.OleDbParameter("Vendor_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Vendor_ID"),
            New System.Data.OleDb.OleDbParameter("Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, "Inactive"),
            New System.Data.OleDb.OleDbParameter("Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, "Backbar"),
            New System.Data.OleDb.OleDbParameter("Markup", System.Data.OleDb.OleDbType.[Double], 0, "Markup"),
            New System.Data.OleDb.OleDbParameter("RetailCategory_UID", System.Data.OleDb.OleDbType.[Integer], 0, "RetailCategory_UID")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.Currency, 0, "Cost"),
            New System.Data.OleDb.OleDbParameter("QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, "QtyonHand"),
            New System.Data.OleDb.OleDbParameter("WholesaleCost", System.Data.OleDb.OleDbType.Currency, 0, "WholesaleCost"),
            New System.Data.OleDb.OleDbParameter("Max", System.Data.OleDb.OleDbType.[Double], 0, "Max"),
            New System.Data.OleDb.OleDbParameter("Min", System.Data.OleDb.OleDbType.[Double], 0, "Min"),
            New System.Data.OleDb.OleDbParameter("ReOrder", System.Data.OleDb.OleDbType.[Integer], 0, "ReOrder"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("MFG", System.Data.OleDb.OleDbType.VarWChar, 0, "MFG"),
            New System.Data.OleDb.OleDbParameter("Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, "Vendor"),
            New System.Data.OleDb.OleDbParameter("Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, "Taxable"),
            New System.Data.OleDb.OleDbParameter("Vendor_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Vendor_ID"),
            New System.Data.OleDb.OleDbParameter("Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, "Inactive"),
            New System.Data.OleDb.OleDbParameter("Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, "Backbar"),
            New System.Data.OleDb.OleDbParameter("Markup", System.Data.OleDb.OleDbType.[Double], 0, "Markup"),
            New System.Data.OleDb.OleDbParameter("RetailCategory_UID", System.Data.OleDb.OleDbType.[Integer], 0, "RetailCategory_UID"),
            New System.Data.OleDb.OleDbParameter("Original_Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WholesaleCost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WholesaleCost", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ReOrder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReOrder", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ReOrder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReOrder", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MFG", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MFG", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MFG", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MFG", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Vendor_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Vendor_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Inactive", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Markup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Markup", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Markup", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Markup", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RetailCategory_UID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailCategory_UID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WholesaleCost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WholesaleCost", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ReOrder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReOrder", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ReOrder", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReOrder", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MFG", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MFG", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MFG", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MFG", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Vendor", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Vendor_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Vendor_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Vendor_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Inactive", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Markup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Markup", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Markup", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Markup", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RetailCategory_UID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category_UID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailCategory_UID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Retail_ID", "Retail_ID"), New System.Data.Common.DataColumnMapping("Part_Number", "Part_Number"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Cost", "Cost"), New System.Data.Common.DataColumnMapping("QtyonHand", "QtyonHand"), New System.Data.Common.DataColumnMapping("WholesaleCost", "WholesaleCost"), New System.Data.Common.DataColumnMapping("Max", "Max"), New System.Data.Common.DataColumnMapping("Min", "Min"), New System.Data.Common.DataColumnMapping("ReOrder", "ReOrder"), New System.Data.Common.DataColumnMapping("Notes", "Notes"), New System.Data.Common.DataColumnMapping("MFG", "MFG"), New System.Data.Common.DataColumnMapping("Vendor", "Vendor"), New System.Data.Common.DataColumnMapping("Taxable", "Taxable"), New System.Data.Common.DataColumnMapping("Vendor_ID", "Vendor_ID"), New System.Data.Common.DataColumnMapping("Inactive", "Inactive"), New System.Data.Common.DataColumnMapping("Backbar", "Backbar"), New System.Data.Common.DataColumnMapping("Markup", "Markup"), New System.Data.Common.DataColumnMapping("RetailCategory_UID", "RetailCategory_UID")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(633, 516)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 55)
        Me.btnOK.TabIndex = 101
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(714, 516)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 55)
        Me.btnCancel.TabIndex = 102
        Me.btnCancel.Text = "Back"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 158)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(777, 352)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.RetailDataGridView)
        Me.TabPage1.Controls.Add(Me.ServiceDataGridView)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(769, 326)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Retail Items"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RetailDataGridView
        '
        Me.RetailDataGridView.AllowUserToAddRows = False
        Me.RetailDataGridView.AllowUserToDeleteRows = False
        Me.RetailDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RetailDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.RetailDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.RetailCategory, Me.DataGridViewTextBoxColumn3, Me.Vendor, Me.DataGridViewTextBoxColumn4, Me.QtyonHand, Me.Taxable, Me.Backbar})
        Me.RetailDataGridView.DataSource = Me.RetailBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RetailDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.RetailDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetailDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.RetailDataGridView.Name = "RetailDataGridView"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RetailDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.RetailDataGridView.Size = New System.Drawing.Size(763, 320)
        Me.RetailDataGridView.TabIndex = 100
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Part_Number"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item Number"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'RetailCategory
        '
        Me.RetailCategory.DataPropertyName = "RetailCategory"
        Me.RetailCategory.HeaderText = "RetailCategory"
        Me.RetailCategory.Name = "RetailCategory"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Vendor
        '
        Me.Vendor.DataPropertyName = "Vendor"
        Me.Vendor.HeaderText = "Vendor"
        Me.Vendor.Name = "Vendor"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Cost"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "C"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Wholesale Cost"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'QtyonHand
        '
        Me.QtyonHand.DataPropertyName = "QtyonHand"
        Me.QtyonHand.HeaderText = "Qty On Hand"
        Me.QtyonHand.Name = "QtyonHand"
        '
        'Taxable
        '
        Me.Taxable.DataPropertyName = "Taxable"
        Me.Taxable.HeaderText = "Taxable"
        Me.Taxable.Name = "Taxable"
        Me.Taxable.ReadOnly = True
        Me.Taxable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Backbar
        '
        Me.Backbar.DataPropertyName = "Backbar"
        Me.Backbar.HeaderText = "Backbar"
        Me.Backbar.Name = "Backbar"
        Me.Backbar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'RetailBindingSource
        '
        Me.RetailBindingSource.DataMember = "Retail"
        Me.RetailBindingSource.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ServiceDataGridView
        '
        Me.ServiceDataGridView.AllowUserToAddRows = False
        Me.ServiceDataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ServiceDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ServiceDataGridView.DefaultCellStyle = DataGridViewCellStyle6
        Me.ServiceDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.ServiceDataGridView.Name = "ServiceDataGridView"
        Me.ServiceDataGridView.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ServiceDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.ServiceDataGridView.Size = New System.Drawing.Size(763, 320)
        Me.ServiceDataGridView.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Label5)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Label4)
        Me.TabPage2.Controls.Add(Me.MarkupTextBox)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.BackbarCheckBox)
        Me.TabPage2.Controls.Add(Me.InactiveCheckBox)
        Me.TabPage2.Controls.Add(Me.VendorComboBox)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.TaxableCheckBox)
        Me.TabPage2.Controls.Add(Me.MFGComboBox)
        Me.TabPage2.Controls.Add(Label3)
        Me.TabPage2.Controls.Add(Me.VendorTextBox)
        Me.TabPage2.Controls.Add(Label1)
        Me.TabPage2.Controls.Add(Me.MFGTextBox)
        Me.TabPage2.Controls.Add(Part_NumberLabel)
        Me.TabPage2.Controls.Add(Me.NotesTextBox)
        Me.TabPage2.Controls.Add(DescriptionLabel)
        Me.TabPage2.Controls.Add(Me.ReorderTextBox)
        Me.TabPage2.Controls.Add(QtyonHandLabel)
        Me.TabPage2.Controls.Add(Me.MinTextBox)
        Me.TabPage2.Controls.Add(WholesaleCostLabel)
        Me.TabPage2.Controls.Add(Me.MaxTextBox)
        Me.TabPage2.Controls.Add(CostLabel)
        Me.TabPage2.Controls.Add(Me.WholesaleCostTextBox)
        Me.TabPage2.Controls.Add(VendorLabel)
        Me.TabPage2.Controls.Add(Me.QtyonHandTextBox)
        Me.TabPage2.Controls.Add(Label2)
        Me.TabPage2.Controls.Add(Me.Part_NumberTextBox)
        Me.TabPage2.Controls.Add(MinLabel)
        Me.TabPage2.Controls.Add(Me.DescriptionTextBox)
        Me.TabPage2.Controls.Add(MaxLabel)
        Me.TabPage2.Controls.Add(Me.CostTextBox)
        Me.TabPage2.Controls.Add(Me.Retail_IDTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(769, 326)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Retail Item Screen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RetailBindingSource, "RetailCategory_UID", True))
        Me.ComboBox2.DataSource = Me.SolvaRex2
        Me.ComboBox2.DisplayMember = "RetailCategory.RetailCategory"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(110, 59)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(164, 21)
        Me.ComboBox2.TabIndex = 152
        Me.ComboBox2.ValueMember = "RetailCategory.RetailCategory_UID"
        '
        'SolvaRex2
        '
        Me.SolvaRex2.DataSetName = "SolvaRex"
        Me.SolvaRex2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(224, 132)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(99, 28)
        Me.Button3.TabIndex = 151
        Me.Button3.Text = "Open Cash Drawer"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'MarkupTextBox
        '
        Me.MarkupTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Markup", True))
        Me.MarkupTextBox.Location = New System.Drawing.Point(110, 137)
        Me.MarkupTextBox.Name = "MarkupTextBox"
        Me.MarkupTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MarkupTextBox.TabIndex = 6
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(216, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 42)
        Me.Button2.TabIndex = 82
        Me.Button2.Text = "Barcodes"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'BackbarCheckBox
        '
        Me.BackbarCheckBox.AutoSize = True
        Me.BackbarCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RetailBindingSource, "Backbar", True))
        Me.BackbarCheckBox.Location = New System.Drawing.Point(393, 176)
        Me.BackbarCheckBox.Name = "BackbarCheckBox"
        Me.BackbarCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.BackbarCheckBox.TabIndex = 12
        Me.BackbarCheckBox.Text = "Backbar Item"
        Me.BackbarCheckBox.UseVisualStyleBackColor = True
        '
        'InactiveCheckBox
        '
        Me.InactiveCheckBox.AutoSize = True
        Me.InactiveCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RetailBindingSource, "Inactive", True))
        Me.InactiveCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InactiveCheckBox.ForeColor = System.Drawing.Color.Red
        Me.InactiveCheckBox.Location = New System.Drawing.Point(522, 6)
        Me.InactiveCheckBox.Name = "InactiveCheckBox"
        Me.InactiveCheckBox.Size = New System.Drawing.Size(72, 17)
        Me.InactiveCheckBox.TabIndex = 80
        Me.InactiveCheckBox.Text = "Inactive"
        Me.InactiveCheckBox.UseVisualStyleBackColor = True
        Me.InactiveCheckBox.Visible = False
        '
        'VendorComboBox
        '
        Me.VendorComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.VendorComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.VendorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Vendor", True))
        Me.VendorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RetailBindingSource, "Vendor_ID", True))
        Me.VendorComboBox.DataSource = Me.SolvaRex2
        Me.VendorComboBox.DisplayMember = "Vendor.Vendor"
        Me.VendorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VendorComboBox.FormattingEnabled = True
        Me.VendorComboBox.Location = New System.Drawing.Point(110, 195)
        Me.VendorComboBox.Name = "VendorComboBox"
        Me.VendorComboBox.Size = New System.Drawing.Size(153, 21)
        Me.VendorComboBox.TabIndex = 15
        Me.VendorComboBox.ValueMember = "Vendor.Vendor_ID"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Vendor", True))
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RetailBindingSource, "Vendor_ID", True))
        Me.ComboBox1.DataSource = Me.SolvaRex2
        Me.ComboBox1.DisplayMember = "Vendor.Vendor"
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(110, 195)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(153, 21)
        Me.ComboBox1.TabIndex = 79
        Me.ComboBox1.ValueMember = "Vendor.Vendor_ID"
        '
        'TaxableCheckBox
        '
        Me.TaxableCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.RetailBindingSource, "Taxable", True))
        Me.TaxableCheckBox.Location = New System.Drawing.Point(393, 199)
        Me.TaxableCheckBox.Name = "TaxableCheckBox"
        Me.TaxableCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.TaxableCheckBox.TabIndex = 13
        Me.TaxableCheckBox.Text = "Taxable"
        '
        'MFGComboBox
        '
        Me.MFGComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.MFGComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MFGComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "MFG", True))
        Me.MFGComboBox.FormattingEnabled = True
        Me.MFGComboBox.Location = New System.Drawing.Point(110, 222)
        Me.MFGComboBox.Name = "MFGComboBox"
        Me.MFGComboBox.Size = New System.Drawing.Size(153, 21)
        Me.MFGComboBox.TabIndex = 16
        '
        'VendorTextBox
        '
        Me.VendorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Vendor", True))
        Me.VendorTextBox.Location = New System.Drawing.Point(110, 196)
        Me.VendorTextBox.MaxLength = 49
        Me.VendorTextBox.Name = "VendorTextBox"
        Me.VendorTextBox.Size = New System.Drawing.Size(133, 20)
        Me.VendorTextBox.TabIndex = 9
        Me.VendorTextBox.TabStop = False
        '
        'MFGTextBox
        '
        Me.MFGTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "MFG", True))
        Me.MFGTextBox.Location = New System.Drawing.Point(110, 223)
        Me.MFGTextBox.MaxLength = 49
        Me.MFGTextBox.Name = "MFGTextBox"
        Me.MFGTextBox.Size = New System.Drawing.Size(133, 20)
        Me.MFGTextBox.TabIndex = 10
        Me.MFGTextBox.TabStop = False
        '
        'NotesTextBox
        '
        Me.NotesTextBox.AcceptsReturn = True
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(110, 249)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(387, 49)
        Me.NotesTextBox.TabIndex = 17
        '
        'ReorderTextBox
        '
        Me.ReorderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "ReOrder", True))
        Me.ReorderTextBox.Location = New System.Drawing.Point(429, 299)
        Me.ReorderTextBox.Name = "ReorderTextBox"
        Me.ReorderTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ReorderTextBox.TabIndex = 18
        Me.ReorderTextBox.Visible = False
        '
        'MinTextBox
        '
        Me.MinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Min", True))
        Me.MinTextBox.Location = New System.Drawing.Point(397, 115)
        Me.MinTextBox.Name = "MinTextBox"
        Me.MinTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MinTextBox.TabIndex = 11
        '
        'MaxTextBox
        '
        Me.MaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Max", True))
        Me.MaxTextBox.Location = New System.Drawing.Point(397, 85)
        Me.MaxTextBox.Name = "MaxTextBox"
        Me.MaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MaxTextBox.TabIndex = 10
        '
        'WholesaleCostTextBox
        '
        Me.WholesaleCostTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "WholesaleCost", True))
        Me.WholesaleCostTextBox.Location = New System.Drawing.Point(110, 111)
        Me.WholesaleCostTextBox.Name = "WholesaleCostTextBox"
        Me.WholesaleCostTextBox.Size = New System.Drawing.Size(100, 20)
        Me.WholesaleCostTextBox.TabIndex = 5
        '
        'QtyonHandTextBox
        '
        Me.QtyonHandTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "QtyonHand", True))
        Me.QtyonHandTextBox.Location = New System.Drawing.Point(397, 28)
        Me.QtyonHandTextBox.Name = "QtyonHandTextBox"
        Me.QtyonHandTextBox.Size = New System.Drawing.Size(100, 20)
        Me.QtyonHandTextBox.TabIndex = 9
        '
        'Part_NumberTextBox
        '
        Me.Part_NumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Part_Number", True))
        Me.Part_NumberTextBox.Location = New System.Drawing.Point(110, 28)
        Me.Part_NumberTextBox.MaxLength = 14
        Me.Part_NumberTextBox.Name = "Part_NumberTextBox"
        Me.Part_NumberTextBox.ReadOnly = True
        Me.Part_NumberTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Part_NumberTextBox.TabIndex = 3
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(110, 85)
        Me.DescriptionTextBox.MaxLength = 49
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(153, 20)
        Me.DescriptionTextBox.TabIndex = 4
        '
        'CostTextBox
        '
        Me.CostTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Cost", True))
        Me.CostTextBox.Location = New System.Drawing.Point(110, 164)
        Me.CostTextBox.Name = "CostTextBox"
        Me.CostTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CostTextBox.TabIndex = 7
        '
        'Retail_IDTextBox
        '
        Me.Retail_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.RetailBindingSource, "Retail_ID", True))
        Me.Retail_IDTextBox.Location = New System.Drawing.Point(349, -40)
        Me.Retail_IDTextBox.Name = "Retail_IDTextBox"
        Me.Retail_IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Retail_IDTextBox.TabIndex = 9
        Me.Retail_IDTextBox.TabStop = False
        '
        'btnSalesHistory
        '
        Me.btnSalesHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalesHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesHistory.Location = New System.Drawing.Point(395, 122)
        Me.btnSalesHistory.Name = "btnSalesHistory"
        Me.btnSalesHistory.Size = New System.Drawing.Size(166, 43)
        Me.btnSalesHistory.TabIndex = 152
        Me.btnSalesHistory.Text = "Item Sales History"
        Me.btnSalesHistory.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 134)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(165, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Alt + down arrow for menu"
        '
        'RetailBindingNavigator
        '
        Me.RetailBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.RetailBindingNavigator.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RetailBindingNavigator.BindingSource = Me.RetailBindingSource
        Me.RetailBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.RetailBindingNavigator.DeleteItem = Nothing
        Me.RetailBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.RetailBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.ToolStripButton1, Me.ToolStripLabel1})
        Me.RetailBindingNavigator.Location = New System.Drawing.Point(0, 548)
        Me.RetailBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.RetailBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.RetailBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.RetailBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.RetailBindingNavigator.Name = "RetailBindingNavigator"
        Me.RetailBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.RetailBindingNavigator.Size = New System.Drawing.Size(537, 25)
        Me.RetailBindingNavigator.TabIndex = 40
        Me.RetailBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorAddNewItem.ForeColor = System.Drawing.Color.Green
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(113, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add a New Item"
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
        Me.ToolStripButton1.Size = New System.Drawing.Size(100, 22)
        Me.ToolStripButton1.Text = "Save Edits"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Red
        Me.ToolStripLabel1.Image = Global.App.Resources.AppResources.BuilderDialog_delete
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(115, 22)
        Me.ToolStripLabel1.Text = "Delete Current"
        '
        'mfgAdapter
        '
        Me.mfgAdapter.SelectCommand = Me.OleDbCommand3
        Me.mfgAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MFG", "MFG")})})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT DISTINCT MFG FROM Retail"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'VendorAdapter
        '
        Me.VendorAdapter.SelectCommand = Me.OleDbCommand1
        Me.VendorAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Vendor", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Vendor_ID", "Vendor_ID"), New System.Data.Common.DataColumnMapping("Name", "Vendor")})})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "SELECT Vendor_ID, Name FROM Vendor"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManageCategoriesToolStripMenuItem, Me.VendorsToolStripMenuItem, Me.PurchaseOrdersToolStripMenuItem, Me.ReceiveInventoryToolStripMenuItem, Me.BarcodeLabelsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 41
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ManageCategoriesToolStripMenuItem
        '
        Me.ManageCategoriesToolStripMenuItem.Name = "ManageCategoriesToolStripMenuItem"
        Me.ManageCategoriesToolStripMenuItem.Size = New System.Drawing.Size(121, 20)
        Me.ManageCategoriesToolStripMenuItem.Text = "Manage Categories"
        '
        'VendorsToolStripMenuItem
        '
        Me.VendorsToolStripMenuItem.Name = "VendorsToolStripMenuItem"
        Me.VendorsToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.VendorsToolStripMenuItem.Text = "Vendor Manager"
        '
        'PurchaseOrdersToolStripMenuItem
        '
        Me.PurchaseOrdersToolStripMenuItem.Image = Global.App.Resources.AppResources.textdoc
        Me.PurchaseOrdersToolStripMenuItem.Name = "PurchaseOrdersToolStripMenuItem"
        Me.PurchaseOrdersToolStripMenuItem.Size = New System.Drawing.Size(150, 20)
        Me.PurchaseOrdersToolStripMenuItem.Text = "Create Purchase Orders"
        Me.PurchaseOrdersToolStripMenuItem.Visible = False
        '
        'ReceiveInventoryToolStripMenuItem
        '
        Me.ReceiveInventoryToolStripMenuItem.Name = "ReceiveInventoryToolStripMenuItem"
        Me.ReceiveInventoryToolStripMenuItem.Size = New System.Drawing.Size(112, 20)
        Me.ReceiveInventoryToolStripMenuItem.Text = "Receive Inventory"
        '
        'BarcodeLabelsToolStripMenuItem
        '
        Me.BarcodeLabelsToolStripMenuItem.Name = "BarcodeLabelsToolStripMenuItem"
        Me.BarcodeLabelsToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.BarcodeLabelsToolStripMenuItem.Text = "Barcode Labels"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(582, 122)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(189, 43)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "Purchase History"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 20)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Item Number"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(330, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "Description"
        '
        'DescSearch
        '
        Me.DescSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescSearch.Location = New System.Drawing.Point(433, 24)
        Me.DescSearch.Name = "DescSearch"
        Me.DescSearch.Size = New System.Drawing.Size(190, 26)
        Me.DescSearch.TabIndex = 75
        '
        'SNSearch
        '
        Me.SNSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SNSearch.Location = New System.Drawing.Point(116, 22)
        Me.SNSearch.Name = "SNSearch"
        Me.SNSearch.Size = New System.Drawing.Size(208, 26)
        Me.SNSearch.TabIndex = 76
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.VendSearch)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.DescSearch)
        Me.Panel1.Controls.Add(Me.SNSearch)
        Me.Panel1.Location = New System.Drawing.Point(59, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(695, 89)
        Me.Panel1.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(330, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Vendor"
        '
        'VendSearch
        '
        Me.VendSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VendSearch.Location = New System.Drawing.Point(433, 56)
        Me.VendSearch.Name = "VendSearch"
        Me.VendSearch.Size = New System.Drawing.Size(190, 26)
        Me.VendSearch.TabIndex = 80
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 20)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Search"
        '
        'RetailCategoryBindingSource
        '
        Me.RetailCategoryBindingSource.DataMember = "RetailCategory"
        Me.RetailCategoryBindingSource.DataSource = Me.SolvaRex2
        '
        'Exporter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(792, 572)
        Me.Controls.Add(Me.btnSalesHistory)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RetailBindingNavigator)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Retail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retail Items"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.RetailDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.SolvaRex2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RetailBindingNavigator.ResumeLayout(False)
        Me.RetailBindingNavigator.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.RetailCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex1 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ServiceDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents RetailDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents RetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Part_NumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RetailBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QtyonHandTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Retail_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReorderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WholesaleCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VendorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MFGTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MFGComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SolvaRex2 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents mfgAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents VendorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents VendorAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TaxableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PurchaseOrdersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents VendorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiveInventoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackbarCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InactiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BarcodeLabelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DescSearch As System.Windows.Forms.TextBox
    Friend WithEvents SNSearch As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MarkupTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VendSearch As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnSalesHistory As System.Windows.Forms.Button
    Friend WithEvents ManageCategoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents RetailCategoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RetailCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vendor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyonHand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taxable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Backbar As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
End Namespace
