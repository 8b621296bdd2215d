Imports System.Data.OleDb
Imports SolvaRex


Namespace App.PrePaySales
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrePaySalesForm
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
        Dim Label8 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrePaySalesForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PrePaySalesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex1 = New SolvaRexDataSet()
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.PrePaid_NumberTextBox = New System.Windows.Forms.TextBox()
        Me.PrePayPriceTextBox = New System.Windows.Forms.TextBox()
        Me.ServiceQtyTextBox = New System.Windows.Forms.TextBox()
        Me.ExpDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.ServiceAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.FullNameComboBox = New System.Windows.Forms.ComboBox()
        Me.NewClient = New System.Windows.Forms.Button()
        Me.UCost = New System.Windows.Forms.TextBox()
        Label8 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PrePaySalesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(139, 25)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(242, 24)
        Label8.TabIndex = 67
        Label8.Text = "PrePaid Sale - Get Paid"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(219, 208)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(116, 24)
        Label6.TabIndex = 65
        Label6.Text = "Amount (N)"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(41, 160)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(86, 24)
        Label5.TabIndex = 62
        Label5.Text = "Service"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(1, 208)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(123, 24)
        Label22.TabIndex = 52
        Label22.Text = "Units/Units"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(23, 250)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(158, 24)
        Label4.TabIndex = 54
        Label4.Text = "Expiry Date(s)"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.Location = New System.Drawing.Point(58, 106)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(69, 24)
        Label19.TabIndex = 69
        Label19.Text = "Name"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(454, 208)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(99, 24)
        Label2.TabIndex = 79
        Label2.Text = "Unit Cost"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(315, 296)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(343, 95)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.Green
        Me.OK_Button.Location = New System.Drawing.Point(10, 13)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(151, 69)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Record Sale"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(181, 13)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(151, 69)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Done"
        '
        'PrePaySalesBindingSource
        '
        Me.PrePaySalesBindingSource.DataMember = "PrePaySales"
        Me.PrePaySalesBindingSource.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = Global.My.MySettings.Default.uniquegiftConnectionString
        '
        'PrePaid_NumberTextBox
        '
        Me.PrePaid_NumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "PrePay_Number", True))
        Me.PrePaid_NumberTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrePaid_NumberTextBox.Location = New System.Drawing.Point(141, 52)
        Me.PrePaid_NumberTextBox.Name = "PrePaid_NumberTextBox"
        Me.PrePaid_NumberTextBox.Size = New System.Drawing.Size(240, 29)
        Me.PrePaid_NumberTextBox.TabIndex = 0
        '
        'PrePayPriceTextBox
        '
        Me.PrePayPriceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Price", True))
        Me.PrePayPriceTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrePayPriceTextBox.Location = New System.Drawing.Point(341, 205)
        Me.PrePayPriceTextBox.Name = "PrePayPriceTextBox"
        Me.PrePayPriceTextBox.Size = New System.Drawing.Size(100, 29)
        Me.PrePayPriceTextBox.TabIndex = 4
        Me.PrePayPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServiceQtyTextBox
        '
        Me.ServiceQtyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "ServiceQty", True))
        Me.ServiceQtyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceQtyTextBox.Location = New System.Drawing.Point(141, 205)
        Me.ServiceQtyTextBox.Name = "ServiceQtyTextBox"
        Me.ServiceQtyTextBox.Size = New System.Drawing.Size(72, 29)
        Me.ServiceQtyTextBox.TabIndex = 3
        '
        'ExpDateDateTimePicker
        '
        Me.ExpDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PrePaySalesBindingSource, "ExpDate", True))
        Me.ExpDateDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpDateDateTimePicker.Location = New System.Drawing.Point(198, 246)
        Me.ExpDateDateTimePicker.Name = "ExpDateDateTimePicker"
        Me.ExpDateDateTimePicker.Size = New System.Drawing.Size(340, 29)
        Me.ExpDateDateTimePicker.TabIndex = 5
        '
        'ServiceAdapter
        '
        Me.ServiceAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.ServiceAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.ServiceAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Service", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Example", "Example"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Price", "Price")})})
        Me.ServiceAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Example", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FullName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Example", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Service_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Service_ID, Example, Description, Price FROM Service"
        Me.OleDbSelectCommand2.Connection = Me.dbconn
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Example", System.Data.OleDb.OleDbType.VarWChar, 0, "Example"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("Original_Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Example", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_FullName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Example", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Service_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.DataMember = "Service"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex1
        '
        'NameComboBox
        '
        Me.NameComboBox.DataSource = Me.ServiceBindingSource
        Me.NameComboBox.DisplayMember = "Description"
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(141, 152)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(298, 32)
        Me.NameComboBox.TabIndex = 2
        Me.NameComboBox.ValueMember = "Service_ID"
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex1
        '
        'ClientAdapter
        '
        Me.ClientAdapter.DeleteCommand = Me.OleDbCommand3
        Me.ClientAdapter.InsertCommand = Me.OleDbCommand6
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand8
        Me.ClientAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Client", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"), New System.Data.Common.DataColumnMapping("FullName", "FullName")})})
        Me.ClientAdapter.UpdateCommand = Me.OleDbCommand9
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "DELETE FROM Client WHERE (Client_ID = ?)"
        Me.OleDbCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "INSERT INTO Client(FullName) VALUES (?)"
        Me.OleDbCommand6.Connection = Me.dbconn
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("FullName", System.Data.OleDb.OleDbType.VarWChar, 0, "FullName")})
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "SELECT Client_ID, FullName FROM Client ORDER BY FullName"
        Me.OleDbCommand8.Connection = Me.dbconn
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = "UPDATE Client SET FullName = ? WHERE (Client_ID = ?) AND (FullName = ?)"
        Me.OleDbCommand9.Connection = Me.dbconn
        Me.OleDbCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("FullName", System.Data.OleDb.OleDbType.VarWChar, 0, "FullName"), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_FullName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FullName", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button5.Location = New System.Drawing.Point(458, 119)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(113, 36)
        Me.Button5.TabIndex = 76
        Me.Button5.Text = "View Clients"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'FullNameComboBox
        '
        Me.FullNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FullNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FullNameComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PrePaySalesBindingSource, "Client_ID", True))
        Me.FullNameComboBox.DataSource = Me.ClientBindingSource
        Me.FullNameComboBox.DisplayMember = "FullName"
        Me.FullNameComboBox.DropDownHeight = 400
        Me.FullNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FullNameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullNameComboBox.FormattingEnabled = True
        Me.FullNameComboBox.IntegralHeight = False
        Me.FullNameComboBox.Location = New System.Drawing.Point(141, 103)
        Me.FullNameComboBox.MaxDropDownItems = 24
        Me.FullNameComboBox.Name = "FullNameComboBox"
        Me.FullNameComboBox.Size = New System.Drawing.Size(295, 32)
        Me.FullNameComboBox.TabIndex = 1
        Me.FullNameComboBox.ValueMember = "Client_ID"
        '
        'NewClient
        '
        Me.NewClient.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewClient.ForeColor = System.Drawing.Color.DarkGreen
        Me.NewClient.Location = New System.Drawing.Point(458, 77)
        Me.NewClient.Name = "NewClient"
        Me.NewClient.Size = New System.Drawing.Size(113, 36)
        Me.NewClient.TabIndex = 77
        Me.NewClient.Text = "Add Client"
        Me.NewClient.UseVisualStyleBackColor = True
        '
        'UCost
        '
        Me.UCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCost.Location = New System.Drawing.Point(559, 205)
        Me.UCost.Name = "UCost"
        Me.UCost.ReadOnly = True
        Me.UCost.Size = New System.Drawing.Size(100, 29)
        Me.UCost.TabIndex = 78
        Me.UCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrePaySalesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(670, 403)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.UCost)
        Me.Controls.Add(Me.NewClient)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.FullNameComboBox)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Me.NameComboBox)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.PrePaid_NumberTextBox)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.PrePayPriceTextBox)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.ServiceQtyTextBox)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.ExpDateDateTimePicker)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrePaySalesForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Record A Sale"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PrePaySalesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PrePaySalesBindingSource As BindingSource
    Friend WithEvents SolvaRex1 As SolvaRexDataSet
    Friend WithEvents dbconn As OleDbConnection
    Friend WithEvents PrePaid_NumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrePayPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExpDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ServiceAdapter As OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As OleDbCommand
    Friend WithEvents ServiceBindingSource As BindingSource
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents FullNameComboBox As ComboBox
    Friend WithEvents NewClient As Button
    Friend WithEvents UCost As TextBox
End Class
End Namespace
