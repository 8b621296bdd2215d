Namespace App.ClientAppointments
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientEmailForm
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
        Me.components = New System.ComponentModel.Container
        Dim InvoiceLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientEmailForm))
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.ApptEmailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ApptEmailDataGridView = New System.Windows.Forms.DataGridView
        Me.EditButton = New System.Windows.Forms.DataGridViewButtonColumn
        Me.delbutton = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.EmailApptAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.ApptBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UidTextBox = New System.Windows.Forms.TextBox
        Me.Client_IDTextBox = New System.Windows.Forms.TextBox
        Me.Emp_IDTextBox = New System.Windows.Forms.TextBox
        Me.Service_IDTextBox = New System.Windows.Forms.TextBox
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ItemAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Button1 = New System.Windows.Forms.Button
        Me.ApptAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand
        Me.Button2 = New System.Windows.Forms.Button
        Me.ClientPanel = New System.Windows.Forms.Panel
        Me.FullNameComboBox = New System.Windows.Forms.ComboBox
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand
        Me.btnSearch = New System.Windows.Forms.Button
        InvoiceLabel = New System.Windows.Forms.Label
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptEmailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptEmailDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'InvoiceLabel
        '
        InvoiceLabel.AutoSize = True
        InvoiceLabel.Location = New System.Drawing.Point(3, 10)
        InvoiceLabel.Name = "InvoiceLabel"
        InvoiceLabel.Size = New System.Drawing.Size(36, 13)
        InvoiceLabel.TabIndex = 0
        InvoiceLabel.Text = "Client:"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "t"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ApptEmailBindingSource
        '
        Me.ApptEmailBindingSource.DataMember = "ApptEmail"
        Me.ApptEmailBindingSource.DataSource = Me.SolvaRex
        '
        'ApptEmailDataGridView
        '
        Me.ApptEmailDataGridView.AllowUserToAddRows = False
        Me.ApptEmailDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApptEmailDataGridView.AutoGenerateColumns = False
        Me.ApptEmailDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EditButton, Me.delbutton, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.ApptEmailDataGridView.DataSource = Me.ApptEmailBindingSource
        Me.ApptEmailDataGridView.Location = New System.Drawing.Point(0, 46)
        Me.ApptEmailDataGridView.Name = "ApptEmailDataGridView"
        Me.ApptEmailDataGridView.ReadOnly = True
        Me.ApptEmailDataGridView.Size = New System.Drawing.Size(661, 357)
        Me.ApptEmailDataGridView.TabIndex = 1
        '
        'EditButton
        '
        Me.EditButton.FillWeight = 45.0!
        Me.EditButton.HeaderText = "Edit"
        Me.EditButton.Name = "EditButton"
        Me.EditButton.ReadOnly = True
        Me.EditButton.Text = "Edit"
        Me.EditButton.UseColumnTextForButtonValue = True
        Me.EditButton.Width = 45
        '
        'delbutton
        '
        Me.delbutton.FillWeight = 45.0!
        Me.delbutton.HeaderText = "Del"
        Me.delbutton.Name = "delbutton"
        Me.delbutton.ReadOnly = True
        Me.delbutton.Text = "Del"
        Me.delbutton.UseColumnTextForButtonValue = True
        Me.delbutton.Width = 45
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Day_Date"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Day_Date"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Client"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Employee"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Employee"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Statu"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmailApptAdapter
        '
        Me.EmailApptAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmailApptAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ApptEmail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ApptID", "ApptID"), New System.Data.Common.DataColumnMapping("Id", "Id"), New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"), New System.Data.Common.DataColumnMapping("ClientName", "ClientName"), New System.Data.Common.DataColumnMapping("Day_Date", "Day_Date"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Employee", "Employee"), New System.Data.Common.DataColumnMapping("Status", "Status")})})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT ApptEmail.ApptID, ApptEmail.Id, ApptEmail.Client_ID, ApptEmail.ClientName," & _
            " ApptEmail.Day_Date, ApptEmail.Name, ApptEmail.Employee, ApptEmail.Status FROM Ap" & _
            "ptEmail"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'ApptBindingSource
        '
        Me.ApptBindingSource.DataMember = "Appt"
        Me.ApptBindingSource.DataSource = Me.SolvaRex
        '
        'UidTextBox
        '
        Me.UidTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ApptBindingSource, "ApptID", True))
        Me.UidTextBox.Location = New System.Drawing.Point(450, 160)
        Me.UidTextBox.Name = "UidTextBox"
        Me.UidTextBox.Size = New System.Drawing.Size(200, 20)
        Me.UidTextBox.TabIndex = 2
        '
        'Client_IDTextBox
        '
        Me.Client_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ApptBindingSource, "Client_ID", True))
        Me.Client_IDTextBox.Location = New System.Drawing.Point(449, 134)
        Me.Client_IDTextBox.Name = "Client_IDTextBox"
        Me.Client_IDTextBox.Size = New System.Drawing.Size(200, 20)
        Me.Client_IDTextBox.TabIndex = 4
        '
        'Emp_IDTextBox
        '
        Me.Emp_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ApptBindingSource, "Emp_ID", True))
        Me.Emp_IDTextBox.Location = New System.Drawing.Point(244, 160)
        Me.Emp_IDTextBox.Name = "Emp_IDTextBox"
        Me.Emp_IDTextBox.Size = New System.Drawing.Size(200, 20)
        Me.Emp_IDTextBox.TabIndex = 6
        '
        'Service_IDTextBox
        '
        Me.Service_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ApptBindingSource, "Service_ID", True))
        Me.Service_IDTextBox.Location = New System.Drawing.Point(38, 160)
        Me.Service_IDTextBox.Name = "Service_IDTextBox"
        Me.Service_IDTextBox.Size = New System.Drawing.Size(200, 20)
        Me.Service_IDTextBox.TabIndex = 8
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.DataMember = "Service"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex
        '
        'ItemAdapter
        '
        Me.ItemAdapter.DeleteCommand = Me.OleDbDeleteCommand
        Me.ItemAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.ItemAdapter.SelectCommand = Me.OleDbCommand7
        Me.ItemAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Service", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("ServiceName", "ServiceName"), New System.Data.Common.DataColumnMapping("SDescription", "SDescription"), New System.Data.Common.DataColumnMapping("Price", "Price")})})
        Me.ItemAdapter.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = resources.GetString("OleDbDeleteCommand.CommandText")
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ApptID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SDescription", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ServiceName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SDescription", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SrvDur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SDescription", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO Service(ServiceName, SDescription, Price) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ServiceName", System.Data.OleDb.OleDbType.VarWChar, 0, "ServiceName"), New System.Data.OleDb.OleDbParameter("SDescription", System.Data.OleDb.OleDbType.VarWChar, 0, "SDescription"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT ServiceName, SDescription, Price, Description FROM Service"
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ServiceName", System.Data.OleDb.OleDbType.VarWChar, 0, "ServiceName"), New System.Data.OleDb.OleDbParameter("SDescription", System.Data.OleDb.OleDbType.VarWChar, 0, "SDescription"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("Original_ApptID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SDescription", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ServiceName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SDescription", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_SrvDur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_SDescription", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id", "Id"), New System.Data.Common.DataColumnMapping("Employee", "Employee"), New System.Data.Common.DataColumnMapping("Active", "Active")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM Employee WHERE (Id = ?) AND (Active = ?) OR (Active IS NULL) AND (? I" & _
            "S NULL)"
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Active1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Active", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "SELECT Id, Employee, Active FROM Employee"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "UPDATE Employee SET Employee = ?, Active = ? WHERE (Id = ?) AND (Active = ?) OR (" & _
            "Active IS NULL) AND (? IS NULL)"
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Employee", System.Data.OleDb.OleDbType.VarWChar, 0, "Employee"), New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Active1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Active", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, Nothing)})
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 406)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(661, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(449, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 34)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Add Appt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ApptAdapter
        '
        Me.ApptAdapter.DeleteCommand = Me.OleDbCommand6
        Me.ApptAdapter.InsertCommand = Me.OleDbCommand8
        Me.ApptAdapter.SelectCommand = Me.OleDbCommand9
        Me.ApptAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Appt", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ApptID", "ApptID"), New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Day_Date", "Day_Date")})})
        Me.ApptAdapter.UpdateCommand = Me.OleDbCommand10
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ApptID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Service_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ApptID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Day_Date1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Day_Date", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Day_Date", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Day_Date", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "INSERT INTO Appt(Client_ID, Emp_ID, Service_ID, Day_Date) VALUES (?, ?, ?, ?)"
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"), New System.Data.OleDb.OleDbParameter("Day_Date", System.Data.OleDb.OleDbType.[Date], 0, "Day_Date")})
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = "SELECT ApptID, Client_ID, Emp_ID, Service_ID, Day_Date FROM Appt"
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbCommand10
        '
        Me.OleDbCommand10.CommandText = resources.GetString("OleDbCommand10.CommandText")
        Me.OleDbCommand10.Connection = Me.OleDbConnection1
        Me.OleDbCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"), New System.Data.OleDb.OleDbParameter("Day_Date", System.Data.OleDb.OleDbType.[Date], 0, "Day_Date"), New System.Data.OleDb.OleDbParameter("Original_ApptID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Service_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ApptID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Day_Date1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Day_Date", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Day_Date", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Day_Date", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(571, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 35)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(InvoiceLabel)
        Me.ClientPanel.Controls.Add(Me.FullNameComboBox)
        Me.ClientPanel.Location = New System.Drawing.Point(24, -1)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(285, 41)
        Me.ClientPanel.TabIndex = 17
        Me.ClientPanel.Visible = False
        '
        'FullNameComboBox
        '
        Me.FullNameComboBox.DataSource = Me.SolvaRex.Client
        Me.FullNameComboBox.DisplayMember = "Name"
        Me.FullNameComboBox.FormattingEnabled = True
        Me.FullNameComboBox.Location = New System.Drawing.Point(63, 5)
        Me.FullNameComboBox.Name = "FullNameComboBox"
        Me.FullNameComboBox.Size = New System.Drawing.Size(197, 21)
        Me.FullNameComboBox.TabIndex = 1
        Me.FullNameComboBox.ValueMember = "Id"
        '
        'ClientAdapter
        '
        Me.ClientAdapter.DeleteCommand = Me.OleDbCommand11
        Me.ClientAdapter.InsertCommand = Me.OleDbCommand12
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand13
        Me.ClientAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Client", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Id", "Id")})})
        Me.ClientAdapter.UpdateCommand = Me.OleDbCommand14
        '
        'OleDbCommand11
        '
        Me.OleDbCommand11.CommandText = "DELETE FROM Client WHERE (Id = ?)"
        Me.OleDbCommand11.Connection = Me.OleDbConnection1
        Me.OleDbCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand12
        '
        Me.OleDbCommand12.CommandText = "INSERT INTO Client (Name, Id) VALUES (?, ?)"
        Me.OleDbCommand12.Connection = Me.OleDbConnection1
        '
        'OleDbCommand13
        '
        Me.OleDbCommand13.CommandText = "SELECT FullName AS Name, Client_ID AS Id FROM Client ORDER BY FullName"
        Me.OleDbCommand13.Connection = Me.OleDbConnection1
        '
        'OleDbCommand14
        '
        Me.OleDbCommand14.CommandText = "UPDATE Client SET Name = ?, Id = ? WHERE (Id = ?)"
        Me.OleDbCommand14.Connection = Me.OleDbConnection1
        Me.OleDbCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnSearch.Location = New System.Drawing.Point(332, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(101, 35)
        Me.btnSearch.TabIndex = 18
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'ClientEmailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(661, 428)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ApptEmailDataGridView)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.UidTextBox)
        Me.Controls.Add(Me.Client_IDTextBox)
        Me.Controls.Add(Me.Emp_IDTextBox)
        Me.Controls.Add(Me.Service_IDTextBox)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClientEmailForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EMails History"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptEmailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptEmailDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ApptEmailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptEmailDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents EmailApptAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ApptBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UidTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Client_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Emp_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Service_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ServiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ItemAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Button1 As Button
    Friend WithEvents ApptAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button2 As Button
    Friend WithEvents EditButton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents delbutton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientPanel As System.Windows.Forms.Panel
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents FullNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
End Class
End Namespace
