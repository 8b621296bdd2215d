Namespace GiftCertificates2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GiftCertificateForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GiftCertificateForm))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.amount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CardNum = New System.Windows.Forms.TextBox()
        Me.mCerts = New SolvaRex.SolvaRexDataSet()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Notes = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.expDate = New System.Windows.Forms.DateTimePicker()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.dbadapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.TransAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.lastcertAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.EBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.empCombo = New System.Windows.Forms.ComboBox()
        Me.clientCbo = New System.Windows.Forms.ComboBox()
        Me.DataView1 = New System.Data.DataView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.C1Combo1 = New C1.Win.C1List.C1Combo()
        Me.serviceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GiftRB = New System.Windows.Forms.RadioButton()
        Me.PrePaidRB = New System.Windows.Forms.RadioButton()
        Me.prepaidPanel = New System.Windows.Forms.Panel()
        Me.tbPrepaidUnit = New System.Windows.Forms.TextBox()
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.PrePayPriceTextBox = New System.Windows.Forms.TextBox()
        Me.ServiceQtyTextBox = New System.Windows.Forms.TextBox()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        CType(Me.mCerts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Combo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.serviceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.prepaidPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.Location = New System.Drawing.Point(3, 52)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(30, 13)
        Label13.TabIndex = 69
        Label13.Text = "Qty:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(12, 12)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(54, 13)
        Label14.TabIndex = 70
        Label14.Text = "Service:"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.Location = New System.Drawing.Point(88, 52)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(73, 13)
        Label15.TabIndex = 71
        Label15.Text = "Price/Gift Amount"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(270, 52)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(63, 13)
        Label16.TabIndex = 73
        Label16.Text = "Unit Price"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(363, 339)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(284, 339)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Employee"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bluebell Spa"
        '
        'amount
        '
        Me.amount.Location = New System.Drawing.Point(113, 168)
        Me.amount.Name = "amount"
        Me.amount.Size = New System.Drawing.Size(98, 20)
        Me.amount.TabIndex = 7
        Me.amount.Text = "$0.00"
        Me.amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(61, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Amount"
        '
        'CardNum
        '
        Me.CardNum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.mCerts, "GiftCerts.CardNumber", True))
        Me.CardNum.Location = New System.Drawing.Point(113, 231)
        Me.CardNum.MaxLength = 14
        Me.CardNum.Name = "CardNum"
        Me.CardNum.Size = New System.Drawing.Size(98, 20)
        Me.CardNum.TabIndex = 9
        '
        'mCerts
        '
        Me.mCerts.DataSetName = "mCerts"
        Me.mCerts.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(65, 238)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Number"
        '
        'Notes
        '
        Me.Notes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.mCerts, "GiftCerts.Notes", True))
        Me.Notes.Location = New System.Drawing.Point(113, 271)
        Me.Notes.MaxLength = 49
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(205, 20)
        Me.Notes.TabIndex = 11
        Me.Notes.Text = "For any ONE Service"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(49, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Description"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Expires Before:"
        '
        'expDate
        '
        Me.expDate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.mCerts, "GiftCerts.ExpirationDate", True))
        Me.expDate.Location = New System.Drawing.Point(113, 306)
        Me.expDate.Name = "expDate"
        Me.expDate.Size = New System.Drawing.Size(199, 20)
        Me.expDate.TabIndex = 13
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Cert_ID, Emp_ID, CardNumber, Notes, CreateDate, ExpirationDate,   OrigAmo" & _
    "unt FROM GiftCerts"
        Me.OleDbSelectCommand1.Connection = Me.dbconn
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO GiftCerts(Emp_ID, Client_ID, CardNumber, Notes, CreateDate, Expirati" & _
    "onDate, OrigAmount) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.dbconn
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"),
            New System.Data.OleDb.OleDbParameter("CardNumber", System.Data.OleDb.OleDbType.VarWChar, 0, "CardNumber"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("CreateDate", System.Data.OleDb.OleDbType.[Date], 0, "CreateDate"),
            New System.Data.OleDb.OleDbParameter("ExpirationDate", System.Data.OleDb.OleDbType.[Date], 0, "ExpirationDate"),
            New System.Data.OleDb.OleDbParameter("OrigAmount", System.Data.OleDb.OleDbType.[Double], 0, "OrigAmount")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.dbconn
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"),
            New System.Data.OleDb.OleDbParameter("CardNumber", System.Data.OleDb.OleDbType.VarWChar, 0, "CardNumber"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("CreateDate", System.Data.OleDb.OleDbType.[Date], 0, "CreateDate"),
            New System.Data.OleDb.OleDbParameter("ExpirationDate", System.Data.OleDb.OleDbType.[Date], 0, "ExpirationDate"),
            New System.Data.OleDb.OleDbParameter("OrigAmount", System.Data.OleDb.OleDbType.[Double], 0, "OrigAmount"),
            New System.Data.OleDb.OleDbParameter("Original_Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cert_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CardNumber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CardNumber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CardNumber1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CardNumber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreateDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreateDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ExpirationDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ExpirationDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ExpirationDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ExpirationDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OrigAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "OrigAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OrigAmount1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OrigAmount", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.dbconn
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cert_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CardNumber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CardNumber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CardNumber1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CardNumber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreateDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreateDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreateDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ExpirationDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ExpirationDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ExpirationDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ExpirationDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OrigAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "OrigAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OrigAmount1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OrigAmount", System.Data.DataRowVersion.Original, Nothing)})
        '
        'dbadapter
        '
        Me.dbadapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.dbadapter.InsertCommand = Me.OleDbInsertCommand1
        Me.dbadapter.SelectCommand = Me.OleDbSelectCommand1
        Me.dbadapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "GiftCerts", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Cert_ID", "Cert_ID"),
            New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"),
            New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"),
            New System.Data.Common.DataColumnMapping("CardNumber", "CardNumber"),
            New System.Data.Common.DataColumnMapping("Notes", "Notes"),
            New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate"),
            New System.Data.Common.DataColumnMapping("ExpirationDate", "ExpirationDate"),
            New System.Data.Common.DataColumnMapping("OrigAmount", "OrigAmount")})})
        Me.dbadapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.InsertCommand = Me.OleDbCommand2
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"),
            New System.Data.Common.DataColumnMapping("Name", "Name")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM Employee WHERE (Emp_ID = ?) AND ((? = 1 AND Name IS NULL) OR (Name" & _
    " = ?))"
        Me.OleDbCommand1.Connection = Me.dbconn
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO Employee(Name) VALUES (?)"
        Me.OleDbCommand2.Connection = Me.dbconn
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT Emp_ID, Name FROM Employee"
        Me.OleDbCommand3.Connection = Me.dbconn
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "UPDATE Employee SET Name = ? WHERE (Emp_ID = ?) AND ((? = 1 AND Name IS NULL) OR" & _
    " (Name = ?))"
        Me.OleDbCommand4.Connection = Me.dbconn
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ClientAdapter
        '
        Me.ClientAdapter.DeleteCommand = Me.OleDbCommand5
        Me.ClientAdapter.InsertCommand = Me.OleDbCommand6
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand7
        Me.ClientAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Client", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"),
            New System.Data.Common.DataColumnMapping("Fname", "Fname"),
            New System.Data.Common.DataColumnMapping("Lname", "Lname"),
            New System.Data.Common.DataColumnMapping("Address1", "Address1"),
            New System.Data.Common.DataColumnMapping("Address2", "Address2"),
            New System.Data.Common.DataColumnMapping("City", "City"),
            New System.Data.Common.DataColumnMapping("State", "State"),
            New System.Data.Common.DataColumnMapping("Zip", "Zip"),
            New System.Data.Common.DataColumnMapping("Email", "Email"),
            New System.Data.Common.DataColumnMapping("Phone1", "Phone1"),
            New System.Data.Common.DataColumnMapping("Phone2", "Phone2"),
            New System.Data.Common.DataColumnMapping("Mobile", "Mobile"),
            New System.Data.Common.DataColumnMapping("Refer_ID", "Refer_ID"),
            New System.Data.Common.DataColumnMapping("ApptDate", "ApptDate"),
            New System.Data.Common.DataColumnMapping("ApptTime", "ApptTime"),
            New System.Data.Common.DataColumnMapping("DateCreated", "DateCreated")})})
        Me.ClientAdapter.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.dbconn
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Client_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fname1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lname1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address11", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address21", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_State", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_State1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Zip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Zip1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Phone1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone11", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Phone2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone21", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mobile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mobile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mobile1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mobile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Refer_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Refer_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Refer_ID1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Refer_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptTime", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptTime1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptTime", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateCreated", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DateCreated", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateCreated1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateCreated", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.dbconn
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Fname", System.Data.OleDb.OleDbType.VarWChar, 0, "Fname"),
            New System.Data.OleDb.OleDbParameter("Lname", System.Data.OleDb.OleDbType.VarWChar, 0, "Lname"),
            New System.Data.OleDb.OleDbParameter("Address1", System.Data.OleDb.OleDbType.VarWChar, 0, "Address1"),
            New System.Data.OleDb.OleDbParameter("Address2", System.Data.OleDb.OleDbType.VarWChar, 0, "Address2"),
            New System.Data.OleDb.OleDbParameter("City", System.Data.OleDb.OleDbType.VarWChar, 0, "City"),
            New System.Data.OleDb.OleDbParameter("State", System.Data.OleDb.OleDbType.VarWChar, 0, "State"),
            New System.Data.OleDb.OleDbParameter("Zip", System.Data.OleDb.OleDbType.VarWChar, 0, "Zip"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("Phone1", System.Data.OleDb.OleDbType.VarWChar, 0, "Phone1"),
            New System.Data.OleDb.OleDbParameter("Phone2", System.Data.OleDb.OleDbType.VarWChar, 0, "Phone2"),
            New System.Data.OleDb.OleDbParameter("Mobile", System.Data.OleDb.OleDbType.VarWChar, 0, "Mobile"),
            New System.Data.OleDb.OleDbParameter("Refer_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "Refer_ID"),
            New System.Data.OleDb.OleDbParameter("ApptDate", System.Data.OleDb.OleDbType.[Date], 0, "ApptDate"),
            New System.Data.OleDb.OleDbParameter("ApptTime", System.Data.OleDb.OleDbType.[Date], 0, "ApptTime"),
            New System.Data.OleDb.OleDbParameter("DateCreated", System.Data.OleDb.OleDbType.[Date], 0, "DateCreated")})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT Client_ID, Emp_ID, Fname, Lname, Address1, Address2, City, State, Zip, Ema" & _
    "il, Phone1, Phone2, HasPortal, FacebookID, Suffix, Initials, Bphone, Mobile, Ref" & _
    "er_ID, ApptDate, ApptTime, DateCreated, EditDate FROM Client"
        Me.OleDbCommand7.Connection = Me.dbconn
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = resources.GetString("OleDbCommand8.CommandText")
        Me.OleDbCommand8.Connection = Me.dbconn
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Fname", System.Data.OleDb.OleDbType.VarWChar, 0, "Fname"),
            New System.Data.OleDb.OleDbParameter("Lname", System.Data.OleDb.OleDbType.VarWChar, 0, "Lname"),
            New System.Data.OleDb.OleDbParameter("Address1", System.Data.OleDb.OleDbType.VarWChar, 0, "Address1"),
            New System.Data.OleDb.OleDbParameter("Address2", System.Data.OleDb.OleDbType.VarWChar, 0, "Address2"),
            New System.Data.OleDb.OleDbParameter("City", System.Data.OleDb.OleDbType.VarWChar, 0, "City"),
            New System.Data.OleDb.OleDbParameter("State", System.Data.OleDb.OleDbType.VarWChar, 0, "State"),
            New System.Data.OleDb.OleDbParameter("Zip", System.Data.OleDb.OleDbType.VarWChar, 0, "Zip"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("Phone1", System.Data.OleDb.OleDbType.VarWChar, 0, "Phone1"),
            New System.Data.OleDb.OleDbParameter("Phone2", System.Data.OleDb.OleDbType.VarWChar, 0, "Phone2"),
            New System.Data.OleDb.OleDbParameter("Mobile", System.Data.OleDb.OleDbType.VarWChar, 0, "Mobile"),
            New System.Data.OleDb.OleDbParameter("Refer_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "Refer_ID"),
            New System.Data.OleDb.OleDbParameter("ApptDate", System.Data.OleDb.OleDbType.[Date], 0, "ApptDate"),
            New System.Data.OleDb.OleDbParameter("ApptTime", System.Data.OleDb.OleDbType.[Date], 0, "ApptTime"),
            New System.Data.OleDb.OleDbParameter("DateCreated", System.Data.OleDb.OleDbType.[Date], 0, "DateCreated"),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fname1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lname1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address11", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address21", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_State", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_State1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Zip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Zip1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Phone1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone11", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Phone2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Phone21", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mobile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mobile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mobile1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mobile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Refer_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Refer_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Refer_ID1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Refer_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptTime", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptTime1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptTime", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateCreated", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DateCreated", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateCreated1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateCreated", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT TransDetail_ID, Client_ID, TransDate, Amount, Notes FROM Transactions"
        Me.OleDbSelectCommand2.Connection = Me.dbconn
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Transactions(Cert_ID, Client_ID, TransDate, Amount, Notes) VALUES (?, " & _
    "?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.dbconn
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Cert_ID"),
            New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"),
            New System.Data.OleDb.OleDbParameter("TransDate", System.Data.OleDb.OleDbType.[Date], 0, "TransDate"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.[Double], 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.dbconn
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Cert_ID"),
            New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"),
            New System.Data.OleDb.OleDbParameter("TransDate", System.Data.OleDb.OleDbType.[Date], 0, "TransDate"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.[Double], 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("Original_TransDetail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TransDetail_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cert_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cert_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TransDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TransDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TransDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TransDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.dbconn
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_TransDetail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TransDetail_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cert_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cert_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cert_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TransDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TransDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TransDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TransDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Notes1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Notes", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TransAdapter
        '
        Me.TransAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.TransAdapter.InsertCommand = Me.OleDbInsertCommand2
        Me.TransAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.TransAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Transactions", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("TransDetail_ID", "TransDetail_ID"),
            New System.Data.Common.DataColumnMapping("Cert_ID", "Cert_ID"),
            New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"),
            New System.Data.Common.DataColumnMapping("TransDate", "TransDate"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("Notes", "Notes")})})
        Me.TransAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT TOP (1) Cert_ID FROM   GiftCerts ORDER BY Cert_ID DESC"
        Me.OleDbSelectCommand3.Connection = Me.dbconn
        '
        'lastcertAdapter
        '
        Me.lastcertAdapter.SelectCommand = Me.OleDbSelectCommand3
        Me.lastcertAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Table", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cert_ID", "Cert_ID")})})
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(250, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(102, 27)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Add Client"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'EBindingSource
        '
        Me.EBindingSource.DataMember = "Employee"
        Me.EBindingSource.DataSource = Me.mCerts
        '
        'CBindingSource
        '
        Me.CBindingSource.DataMember = "Client"
        Me.CBindingSource.DataSource = Me.mCerts
        '
        'empCombo
        '
        Me.empCombo.DataSource = Me.EBindingSource
        Me.empCombo.DisplayMember = "Name"
        Me.empCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.empCombo.FormattingEnabled = True
        Me.empCombo.Location = New System.Drawing.Point(24, 28)
        Me.empCombo.Name = "empCombo"
        Me.empCombo.Size = New System.Drawing.Size(213, 21)
        Me.empCombo.TabIndex = 18
        Me.empCombo.ValueMember = "Emp_ID"
        '
        'clientCbo
        '
        Me.clientCbo.DataSource = Me.CBindingSource
        Me.clientCbo.DisplayMember = "FullName"
        Me.clientCbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.clientCbo.FormattingEnabled = True
        Me.clientCbo.Location = New System.Drawing.Point(25, 75)
        Me.clientCbo.Name = "clientCbo"
        Me.clientCbo.Size = New System.Drawing.Size(211, 21)
        Me.clientCbo.TabIndex = 19
        Me.clientCbo.ValueMember = "Client_ID"
        '
        'DataView1
        '
        Me.DataView1.Sort = "FullName"
        Me.DataView1.Table = Me.mCerts.Client
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(250, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 27)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Edit Client"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'C1Combo1
        '
        Me.C1Combo1.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Combo1.AllowColSelect = True
        Me.C1Combo1.AutoCompletion = True
        Me.C1Combo1.AutoDropDown = True
        Me.C1Combo1.Caption = ""
        Me.C1Combo1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Combo1.ColumnWidth = 100
        Me.C1Combo1.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList
        Me.C1Combo1.DataSource = Me.CBindingSource
        Me.C1Combo1.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Combo1.DisplayMember = "FullName"
        Me.C1Combo1.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Combo1.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Combo1.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Combo1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.C1Combo1.Location = New System.Drawing.Point(25, 75)
        Me.C1Combo1.MatchEntry = C1.Win.C1List.MatchEntryEnum.Extended
        Me.C1Combo1.MatchEntryTimeout = CType(2000, Long)
        Me.C1Combo1.MaxDropDownItems = CType(15, Short)
        Me.C1Combo1.MaxLength = 32767
        Me.C1Combo1.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Combo1.Name = "C1Combo1"
        Me.C1Combo1.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Combo1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Combo1.Size = New System.Drawing.Size(211, 21)
        Me.C1Combo1.TabIndex = 21
        Me.C1Combo1.Text = "C1Combo1"
        Me.C1Combo1.ValueMember = "Client_ID"
        Me.C1Combo1.PropBag = resources.GetString("C1Combo1.PropBag")
        '
        'serviceBindingSource
        '
        Me.serviceBindingSource.DataMember = "Service"
        Me.serviceBindingSource.DataSource = Me.mCerts
        '
        'GiftRB
        '
        Me.GiftRB.AutoSize = True
        Me.GiftRB.Checked = True
        Me.GiftRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GiftRB.ForeColor = System.Drawing.Color.Red
        Me.GiftRB.Location = New System.Drawing.Point(37, 113)
        Me.GiftRB.Name = "GiftRB"
        Me.GiftRB.Size = New System.Drawing.Size(75, 17)
        Me.GiftRB.TabIndex = 22
        Me.GiftRB.TabStop = True
        Me.GiftRB.Text = "Gift Amount"
        Me.GiftRB.UseVisualStyleBackColor = True
        '
        'PrePaidRB
        '
        Me.PrePaidRB.AutoSize = True
        Me.PrePaidRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrePaidRB.ForeColor = System.Drawing.Color.Red
        Me.PrePaidRB.Location = New System.Drawing.Point(138, 113)
        Me.PrePaidRB.Name = "PrePaidRB"
        Me.PrePaidRB.Size = New System.Drawing.Size(73, 17)
        Me.PrePaidRB.TabIndex = 23
        Me.PrePaidRB.Text = "Prepay For:"
        Me.PrePaidRB.UseVisualStyleBackColor = True
        '
        'prepaidPanel
        '
        Me.prepaidPanel.Controls.Add(Label16)
        Me.prepaidPanel.Controls.Add(Me.tbPrepaidUnit)
        Me.prepaidPanel.Controls.Add(Me.NameComboBox)
        Me.prepaidPanel.Controls.Add(Label15)
        Me.prepaidPanel.Controls.Add(Me.PrePayPriceTextBox)
        Me.prepaidPanel.Controls.Add(Label14)
        Me.prepaidPanel.Controls.Add(Label13)
        Me.prepaidPanel.Controls.Add(Me.ServiceQtyTextBox)
        Me.prepaidPanel.Location = New System.Drawing.Point(22, 136)
        Me.prepaidPanel.Name = "prepaidPanel"
        Me.prepaidPanel.Size = New System.Drawing.Size(425, 89)
        Me.prepaidPanel.TabIndex = 24
        Me.prepaidPanel.Visible = False
        '
        'tbPrepaidUnit
        '
        Me.tbPrepaidUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrepaidUnit.Location = New System.Drawing.Point(334, 49)
        Me.tbPrepaidUnit.Name = "tbPrepaidUnit"
        Me.tbPrepaidUnit.ReadOnly = True
        Me.tbPrepaidUnit.Size = New System.Drawing.Size(82, 20)
        Me.tbPrepaidUnit.TabIndex = 72
        Me.tbPrepaidUnit.TabStop = False
        Me.tbPrepaidUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NameComboBox
        '
        Me.NameComboBox.DataSource = Me.mCerts
        Me.NameComboBox.DisplayMember = "Service.Description"
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(72, 12)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(298, 21)
        Me.NameComboBox.TabIndex = 66
        Me.NameComboBox.ValueMember = "Service_ID"
        '
        'PrePayPriceTextBox
        '
        Me.PrePayPriceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.mCerts, "Service.Price", True))
        Me.PrePayPriceTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrePayPriceTextBox.Location = New System.Drawing.Point(167, 49)
        Me.PrePayPriceTextBox.Name = "PrePayPriceTextBox"
        Me.PrePayPriceTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PrePayPriceTextBox.TabIndex = 68
        Me.PrePayPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServiceQtyTextBox
        '
        Me.ServiceQtyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.mCerts, "Service.Qty", True))
        Me.ServiceQtyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceQtyTextBox.Location = New System.Drawing.Point(38, 49)
        Me.ServiceQtyTextBox.Name = "ServiceQtyTextBox"
        Me.ServiceQtyTextBox.Size = New System.Drawing.Size(47, 20)
        Me.ServiceQtyTextBox.TabIndex = 67
        Me.ServiceQtyTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GiftCertificateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(450, 374)
        Me.Controls.Add(Me.prepaidPanel)
        Me.Controls.Add(Me.PrePaidRB)
        Me.Controls.Add(Me.GiftRB)
        Me.Controls.Add(Me.C1Combo1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.clientCbo)
        Me.Controls.Add(Me.empCombo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.expDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Notes)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CardNum)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.amount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MerchCertForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bluebell Spa Gift Certificates"
        CType(Me.mCerts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Combo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.serviceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.prepaidPanel.ResumeLayout(False)
        Me.prepaidPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mCerts As SolvaRex.SolvaRexDataSet
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents amount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CardNum As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Notes As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents expDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dbadapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TransAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lastcertAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents EBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents empCombo As System.Windows.Forms.ComboBox
    Friend WithEvents clientCbo As System.Windows.Forms.ComboBox
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents C1Combo1 As C1.Win.C1List.C1Combo
    Friend WithEvents serviceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GiftRB As System.Windows.Forms.RadioButton
    Friend WithEvents PrePaidRB As System.Windows.Forms.RadioButton
    Friend WithEvents prepaidPanel As System.Windows.Forms.Panel
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PrePayPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tbPrepaidUnit As System.Windows.Forms.TextBox
End Class
End Namespace
