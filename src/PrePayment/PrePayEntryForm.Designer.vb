Namespace PrePayment
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrePayEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrePayEntryForm))
        Dim PrePayNumberLabel As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim TimeLabel As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim ClientNameLabel As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.UsageMinutesTextBox = New System.Windows.Forms.TextBox()
        Me.PrePayTransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.FacilityBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ServiceQtyTextBox1 = New System.Windows.Forms.TextBox()
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.PrePaySalesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FacilityAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.TxnDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.tbPrePayNumber = New System.Windows.Forms.TextBox()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.GetPrePayStatusAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.LNameTextBox = New System.Windows.Forms.TextBox()
        Me.FNameTextBox = New System.Windows.Forms.TextBox()
        Me.Service_NumberTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.UnitPriceTextBox = New System.Windows.Forms.TextBox()
        Me.LastDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.BalanceTextBox = New System.Windows.Forms.TextBox()
        Me.OrgBalTextBox = New System.Windows.Forms.TextBox()
        Me.ExpDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tbMyProbs = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.autocloseLabel = New System.Windows.Forms.Label()
        Me.btnEditExpire = New System.Windows.Forms.Button()
        Me.cbPrintReceipt = New System.Windows.Forms.CheckBox()
        PrePayNumberLabel = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        TimeLabel = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        ClientNameLabel = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PrePayTransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FacilityBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrePaySalesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrePayNumberLabel
        '
        PrePayNumberLabel.AutoSize = True
        PrePayNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PrePayNumberLabel.Location = New System.Drawing.Point(72, 330)
        PrePayNumberLabel.Name = "PrePayNumberLabel"
        PrePayNumberLabel.Size = New System.Drawing.Size(154, 24)
        PrePayNumberLabel.TabIndex = 24
        PrePayNumberLabel.Text = "Usage Minutes:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.Location = New System.Drawing.Point(118, 292)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(81, 24)
        Label17.TabIndex = 23
        Label17.Text = "Facility:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(94, 257)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(132, 24)
        Label16.TabIndex = 21
        Label16.Text = "Service Qty.:"
        '
        'TimeLabel
        '
        TimeLabel.AutoSize = True
        TimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TimeLabel.Location = New System.Drawing.Point(56, 10)
        TimeLabel.Name = "TimeLabel"
        TimeLabel.Size = New System.Drawing.Size(58, 24)
        TimeLabel.TabIndex = 26
        TimeLabel.Text = "Date:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(284, 129)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(61, 13)
        Label12.TabIndex = 28
        Label12.Text = "Last Name:"
        '
        'ClientNameLabel
        '
        ClientNameLabel.AutoSize = True
        ClientNameLabel.Location = New System.Drawing.Point(78, 129)
        ClientNameLabel.Name = "ClientNameLabel"
        ClientNameLabel.Size = New System.Drawing.Size(60, 13)
        ClientNameLabel.TabIndex = 29
        ClientNameLabel.Text = "First Name:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(36, 155)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(86, 13)
        Label9.TabIndex = 30
        Label9.Text = "Service Number:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(193, 155)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(63, 13)
        Label5.TabIndex = 31
        Label5.Text = "Description:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(409, 155)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(56, 13)
        Label13.TabIndex = 32
        Label13.Text = "Unit Price:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(66, 224)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(56, 13)
        Label11.TabIndex = 34
        Label11.Text = "Last Used:"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(344, 227)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(49, 13)
        Label10.TabIndex = 35
        Label10.Text = "Balance:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(348, 200)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(45, 13)
        Label2.TabIndex = 36
        Label2.Text = "OrgBal:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(40, 200)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(82, 13)
        Label1.TabIndex = 37
        Label1.Text = "Expire Date:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(48, 58)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(120, 24)
        Label14.TabIndex = 39
        Label14.Text = "Prepay No.:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(264, 377)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(299, 96)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button.Enabled = False
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.Green
        Me.OK_Button.Location = New System.Drawing.Point(11, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(126, 90)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&Sell"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(166, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(115, 86)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "&Cancel"
        '
        'UsageMinutesTextBox
        '
        Me.UsageMinutesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePayTransactionsBindingSource, "UsageMinutes", True))
        Me.UsageMinutesTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsageMinutesTextBox.Location = New System.Drawing.Point(232, 330)
        Me.UsageMinutesTextBox.Name = "UsageMinutesTextBox"
        Me.UsageMinutesTextBox.Size = New System.Drawing.Size(100, 29)
        Me.UsageMinutesTextBox.TabIndex = 26
        '
        'PrePayTransactionsBindingSource
        '
        Me.PrePayTransactionsBindingSource.DataMember = "PrePayTransactions"
        Me.PrePayTransactionsBindingSource.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NameComboBox
        '
        Me.NameComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PrePayTransactionsBindingSource, "Facility_ID", True))
        Me.NameComboBox.DataSource = Me.FacilityBindingSource
        Me.NameComboBox.DisplayMember = "Name"
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(232, 289)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(252, 32)
        Me.NameComboBox.TabIndex = 25
        Me.NameComboBox.ValueMember = "Facility_ID"
        '
        'FacilityBindingSource
        '
        Me.FacilityBindingSource.DataMember = "Facility"
        Me.FacilityBindingSource.DataSource = Me.SolvaRex1
        '
        'ServiceQtyTextBox1
        '
        Me.ServiceQtyTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePayTransactionsBindingSource, "ServiceQty", True))
        Me.ServiceQtyTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceQtyTextBox1.Location = New System.Drawing.Point(232, 254)
        Me.ServiceQtyTextBox1.Name = "ServiceQtyTextBox1"
        Me.ServiceQtyTextBox1.Size = New System.Drawing.Size(53, 29)
        Me.ServiceQtyTextBox1.TabIndex = 22
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'PrePaySalesBindingSource
        '
        Me.PrePaySalesBindingSource.DataMember = "PrePaySales"
        Me.PrePaySalesBindingSource.DataSource = Me.SolvaRex1
        '
        'FacilityAdapter
        '
        Me.FacilityAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.FacilityAdapter.InsertCommand = Me.OleDbInsertCommand2
        Me.FacilityAdapter.SelectCommand = Me.OleDbSelectCommand3
        Me.FacilityAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Facility", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Facility_ID", "Facility_ID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Salon_ID", "Salon_ID")})})
        Me.FacilityAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM [Facility] WHERE (([Facility_ID] = ?) AND ((? = 1 AND [Name] IS " &
    "NULL) OR ([Name] = ?)) AND ((? = 1 AND [Salon_ID] IS NULL) OR ([Salon_ID] = ?)))"
        Me.OleDbDeleteCommand2.Connection = Me.dbconn
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Facility_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Facility_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Salon_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Salon_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Salon_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Salon_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO [Facility] ([Name], [Salon_ID]) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.dbconn
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Salon_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Salon_ID")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Facility_ID, Name, Salon_ID FROM Facility"
        Me.OleDbSelectCommand3.Connection = Me.dbconn
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE [Facility] SET [Name] = ?, [Salon_ID] = ? WHERE (([Facility_ID] = ?) AND " &
    "((? = 1 AND [Name] IS NULL) OR ([Name] = ?)) AND ((? = 1 AND [Salon_ID] IS NULL) " &
    "OR ([Salon_ID] = ?)))"
        Me.OleDbUpdateCommand2.Connection = Me.dbconn
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Salon_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Salon_ID"), New System.Data.OleDb.OleDbParameter("Original_Facility_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Facility_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Salon_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Salon_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Salon_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Salon_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TxnDateDateTimePicker
        '
        Me.TxnDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePayTransactionsBindingSource, "TxnDate", True))
        Me.TxnDateDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxnDateDateTimePicker.Location = New System.Drawing.Point(132, 5)
        Me.TxnDateDateTimePicker.Name = "TxnDateDateTimePicker"
        Me.TxnDateDateTimePicker.Size = New System.Drawing.Size(336, 29)
        Me.TxnDateDateTimePicker.TabIndex = 27
        '
        'tbPrePayNumber
        '
        Me.tbPrePayNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrePayNumber.Location = New System.Drawing.Point(185, 55)
        Me.tbPrePayNumber.Name = "tbPrePayNumber"
        Me.tbPrePayNumber.Size = New System.Drawing.Size(241, 29)
        Me.tbPrePayNumber.TabIndex = 0
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.dbconn
        '
        'GetPrePayStatusAdapter
        '
        Me.GetPrePayStatusAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.GetPrePayStatusAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "GetPrePay", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PrePaySales_ID", "PrePaySales_ID"), New System.Data.Common.DataColumnMapping("LastDate", "LastDate"), New System.Data.Common.DataColumnMapping("ServiceCount", "ServiceCount"), New System.Data.Common.DataColumnMapping("LNameTextBox", "LNameTextBox"), New System.Data.Common.DataColumnMapping("Facility_ID", "Facility_ID"), New System.Data.Common.DataColumnMapping("UnitPrice", "UnitPrice"), New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Service_Number", "Service_Number"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("WaitHours", "WaitHours"), New System.Data.Common.DataColumnMapping("Balance", "Balance"), New System.Data.Common.DataColumnMapping("ExpDate", "ExpDate")})})
        '
        'LNameTextBox
        '
        Me.LNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Lname", True))
        Me.LNameTextBox.Location = New System.Drawing.Point(351, 126)
        Me.LNameTextBox.Name = "LNameTextBox"
        Me.LNameTextBox.ReadOnly = True
        Me.LNameTextBox.Size = New System.Drawing.Size(141, 20)
        Me.LNameTextBox.TabIndex = 29
        '
        'FNameTextBox
        '
        Me.FNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Fname", True))
        Me.FNameTextBox.Location = New System.Drawing.Point(140, 126)
        Me.FNameTextBox.Name = "FNameTextBox"
        Me.FNameTextBox.ReadOnly = True
        Me.FNameTextBox.Size = New System.Drawing.Size(141, 20)
        Me.FNameTextBox.TabIndex = 30
        '
        'Service_NumberTextBox
        '
        Me.Service_NumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Service_Number", True))
        Me.Service_NumberTextBox.Location = New System.Drawing.Point(128, 152)
        Me.Service_NumberTextBox.Name = "Service_NumberTextBox"
        Me.Service_NumberTextBox.ReadOnly = True
        Me.Service_NumberTextBox.Size = New System.Drawing.Size(54, 20)
        Me.Service_NumberTextBox.TabIndex = 31
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(262, 152)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.ReadOnly = True
        Me.DescriptionTextBox.Size = New System.Drawing.Size(141, 20)
        Me.DescriptionTextBox.TabIndex = 32
        '
        'UnitPriceTextBox
        '
        Me.UnitPriceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "UnitPrice", True))
        Me.UnitPriceTextBox.Location = New System.Drawing.Point(471, 152)
        Me.UnitPriceTextBox.Name = "UnitPriceTextBox"
        Me.UnitPriceTextBox.ReadOnly = True
        Me.UnitPriceTextBox.Size = New System.Drawing.Size(100, 20)
        Me.UnitPriceTextBox.TabIndex = 33
        Me.UnitPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LastDateDateTimePicker
        '
        Me.LastDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PrePaySalesBindingSource, "LastDate", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Date.Today))
        Me.LastDateDateTimePicker.Enabled = False
        Me.LastDateDateTimePicker.Location = New System.Drawing.Point(128, 220)
        Me.LastDateDateTimePicker.Name = "LastDateDateTimePicker"
        Me.LastDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.LastDateDateTimePicker.TabIndex = 35
        '
        'BalanceTextBox
        '
        Me.BalanceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "ServiceCount", True))
        Me.BalanceTextBox.Location = New System.Drawing.Point(399, 224)
        Me.BalanceTextBox.Name = "BalanceTextBox"
        Me.BalanceTextBox.ReadOnly = True
        Me.BalanceTextBox.Size = New System.Drawing.Size(100, 20)
        Me.BalanceTextBox.TabIndex = 36
        '
        'OrgBalTextBox
        '
        Me.OrgBalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Balance", True))
        Me.OrgBalTextBox.Location = New System.Drawing.Point(399, 197)
        Me.OrgBalTextBox.Name = "OrgBalTextBox"
        Me.OrgBalTextBox.ReadOnly = True
        Me.OrgBalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.OrgBalTextBox.TabIndex = 37
        '
        'ExpDateDateTimePicker
        '
        Me.ExpDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PrePaySalesBindingSource, "ExpDate", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Date.Today))
        Me.ExpDateDateTimePicker.Enabled = False
        Me.ExpDateDateTimePicker.Location = New System.Drawing.Point(128, 194)
        Me.ExpDateDateTimePicker.Name = "ExpDateDateTimePicker"
        Me.ExpDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.ExpDateDateTimePicker.TabIndex = 38
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(432, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 29)
        Me.Button1.TabIndex = 41
        Me.Button1.Text = "Find"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'tbMyProbs
        '
        Me.tbMyProbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMyProbs.ForeColor = System.Drawing.Color.Red
        Me.tbMyProbs.Location = New System.Drawing.Point(12, 88)
        Me.tbMyProbs.Name = "tbMyProbs"
        Me.tbMyProbs.Size = New System.Drawing.Size(560, 28)
        Me.tbMyProbs.TabIndex = 42
        Me.tbMyProbs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'autocloseLabel
        '
        Me.autocloseLabel.AutoSize = True
        Me.autocloseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autocloseLabel.ForeColor = System.Drawing.Color.Red
        Me.autocloseLabel.Location = New System.Drawing.Point(73, 454)
        Me.autocloseLabel.Name = "autocloseLabel"
        Me.autocloseLabel.Size = New System.Drawing.Size(136, 13)
        Me.autocloseLabel.TabIndex = 43
        Me.autocloseLabel.Text = "Click Sell on Screen or "
        Me.autocloseLabel.Visible = False
        '
        'btnEditExpire
        '
        Me.btnEditExpire.Location = New System.Drawing.Point(430, 94)
        Me.btnEditExpire.Name = "btnEditExpire"
        Me.btnEditExpire.Size = New System.Drawing.Size(141, 26)
        Me.btnEditExpire.TabIndex = 44
        Me.btnEditExpire.Text = "Add Extra Days"
        Me.btnEditExpire.UseVisualStyleBackColor = True
        Me.btnEditExpire.Visible = False
        '
        'cbPrintReceipt
        '
        Me.cbPrintReceipt.AutoSize = True
        Me.cbPrintReceipt.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbPrintReceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPrintReceipt.ForeColor = System.Drawing.Color.Green
        Me.cbPrintReceipt.Location = New System.Drawing.Point(52, 415)
        Me.cbPrintReceipt.Name = "cbPrintReceipt"
        Me.cbPrintReceipt.Size = New System.Drawing.Size(201, 24)
        Me.cbPrintReceipt.TabIndex = 45
        Me.cbPrintReceipt.Text = "Print Receipt one"
        Me.cbPrintReceipt.UseVisualStyleBackColor = True
        Me.cbPrintReceipt.Visible = False
        '
        'PrePayEntryForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(575, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbPrintReceipt)
        Me.Controls.Add(Me.btnEditExpire)
        Me.Controls.Add(Me.autocloseLabel)
        Me.Controls.Add(Me.tbMyProbs)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.ExpDateDateTimePicker)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.OrgBalTextBox)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.BalanceTextBox)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Me.LastDateDateTimePicker)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.UnitPriceTextBox)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Me.Service_NumberTextBox)
        Me.Controls.Add(ClientNameLabel)
        Me.Controls.Add(Me.FNameTextBox)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.LNameTextBox)
        Me.Controls.Add(Me.tbPrePayNumber)
        Me.Controls.Add(TimeLabel)
        Me.Controls.Add(Me.TxnDateDateTimePicker)
        Me.Controls.Add(PrePayNumberLabel)
        Me.Controls.Add(Me.UsageMinutesTextBox)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Me.NameComboBox)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Me.ServiceQtyTextBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrePayTransactionsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Prepaid Card Transaction"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PrePayTransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FacilityBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrePaySalesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents UsageMinutesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ServiceQtyTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents SolvaRex1 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents PrePaySalesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrePayTransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FacilityBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FacilityAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TxnDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbPrePayNumber As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents GetPrePayStatusAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents LNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Service_NumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LastDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents BalanceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OrgBalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExpDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tbMyProbs As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents autocloseLabel As System.Windows.Forms.Label
    Friend WithEvents btnEditExpire As Button
    Friend WithEvents cbPrintReceipt As System.Windows.Forms.CheckBox
End Class
End Namespace
