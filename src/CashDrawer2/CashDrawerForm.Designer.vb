Namespace CashDrawer2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashDrawerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CashDrawerForm))
        Dim InLabel As System.Windows.Forms.Label
        Dim POLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim gbLabel As System.Windows.Forms.Label
        Dim ReasonLabel As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim PrintLabel As System.Windows.Forms.Label
        Dim AmountLabel As System.Windows.Forms.Label
        Dim GiftLabel As System.Windows.Forms.Label
        Dim EmpLabel As System.Windows.Forms.Label
        Dim BarCodeLabel As System.Windows.Forms.Label
        Dim CashLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim PettyLabel As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.EmployeeComboBox = New System.Windows.Forms.ComboBox()
        Me.CashDrawerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Emp_IDTextBox = New System.Windows.Forms.TextBox()
        Me.ReasonTextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.okButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CidTextBox = New System.Windows.Forms.TextBox()
        Me.CodeTextBox = New System.Windows.Forms.TextBox()
        Me.UIDTextBox = New System.Windows.Forms.TextBox()
        Me.AmountInTextBox = New System.Windows.Forms.TextBox()
        Me.AmountOutTextBox = New System.Windows.Forms.TextBox()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.CashDrawerAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.rbPettyCashWitdrawl = New System.Windows.Forms.RadioButton()
        Me.rbPettyCashDeposit = New System.Windows.Forms.RadioButton()
        Me.rbCashWithdrawl = New System.Windows.Forms.RadioButton()
        Me.rbCashDeposit = New System.Windows.Forms.RadioButton()
        Me.rbVendorPayment = New System.Windows.Forms.RadioButton()
        Me.rbChange = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAcctPayment = New System.Windows.Forms.Button()
        Me.rbStartingCash = New System.Windows.Forms.RadioButton()
        Me.EmptyReport = New C1.C1Report.C1Report()
        Me.ReceiptReport = New C1.C1Report.C1Report()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ReceiptReport58 = New C1.C1Report.C1Report()
        Me.CashTextBox = New System.Windows.Forms.TextBox()
        Me.CCTextBox = New System.Windows.Forms.TextBox()
        Me.CheckTextBox = New System.Windows.Forms.TextBox()
        Me.ReferenceIDTextBox = New System.Windows.Forms.TextBox()
        Me.AuthCodeTextBox = New System.Windows.Forms.TextBox()
        InLabel = New System.Windows.Forms.Label()
        POLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        gbLabel = New System.Windows.Forms.Label()
        ReasonLabel = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        PrintLabel = New System.Windows.Forms.Label()
        AmountLabel = New System.Windows.Forms.Label()
        GiftLabel = New System.Windows.Forms.Label()
        EmpLabel = New System.Windows.Forms.Label()
        BarCodeLabel = New System.Windows.Forms.Label()
        CashLabel = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        PettyLabel = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDrawerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.EmptyReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptReport58, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InLabel
        '
        InLabel.AutoSize = True
        InLabel.Location = New System.Drawing.Point(11, 15)
        InLabel.Name = "InLabel"
        InLabel.Size = New System.Drawing.Size(59, 13)
        InLabel.TabIndex = 26
        InLabel.Text = "Employee:"
        '
        'POLabel
        '
        POLabel.AutoSize = True
        POLabel.Location = New System.Drawing.Point(31, 33)
        POLabel.Name = "POLabel"
        POLabel.Size = New System.Drawing.Size(33, 13)
        POLabel.TabIndex = 26
        POLabel.Text = "Date:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(7, 6)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(45, 13)
        Label1.TabIndex = 27
        Label1.Text = "Reason"
        '
        'gbLabel
        '
        gbLabel.AutoSize = True
        gbLabel.Location = New System.Drawing.Point(25, 307)
        gbLabel.Name = "gbLabel"
        gbLabel.Size = New System.Drawing.Size(47, 13)
        gbLabel.TabIndex = 28
        gbLabel.Text = "Reason:"
        '
        'ReasonLabel
        '
        ReasonLabel.AutoSize = True
        ReasonLabel.Location = New System.Drawing.Point(193, 9)
        ReasonLabel.Name = "ReasonLabel"
        ReasonLabel.Size = New System.Drawing.Size(29, 13)
        ReasonLabel.TabIndex = 28
        ReasonLabel.Text = "TYPE"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(31, 63)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(58, 13)
        Label5.TabIndex = 32
        Label5.Text = "CashierID:"
        '
        'PrintLabel
        '
        PrintLabel.AutoSize = True
        PrintLabel.Location = New System.Drawing.Point(21, 88)
        PrintLabel.Name = "PrintLabel"
        PrintLabel.Size = New System.Drawing.Size(66, 13)
        PrintLabel.TabIndex = 33
        PrintLabel.Text = "VendorCode"
        '
        'AmountLabel
        '
        AmountLabel.AutoSize = True
        AmountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AmountLabel.Location = New System.Drawing.Point(87, 51)
        AmountLabel.Name = "AmountLabel"
        AmountLabel.Size = New System.Drawing.Size(94, 24)
        AmountLabel.TabIndex = 44
        AmountLabel.Text = "Amount:"
        '
        'GiftLabel
        '
        GiftLabel.AutoSize = True
        GiftLabel.Location = New System.Drawing.Point(224, 73)
        GiftLabel.Name = "GiftLabel"
        GiftLabel.Size = New System.Drawing.Size(35, 13)
        GiftLabel.TabIndex = 34
        GiftLabel.Text = "BarID:"
        '
        'EmpLabel
        '
        EmpLabel.AutoSize = True
        EmpLabel.BackColor = System.Drawing.Color.Transparent
        EmpLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EmpLabel.ForeColor = System.Drawing.Color.Red
        EmpLabel.Location = New System.Drawing.Point(117, 82)
        EmpLabel.Name = "EmpLabel"
        EmpLabel.Size = New System.Drawing.Size(54, 13)
        EmpLabel.TabIndex = 42
        EmpLabel.Text = " REAPET"
        '
        'BarCodeLabel
        '
        BarCodeLabel.AutoSize = True
        BarCodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BarCodeLabel.Location = New System.Drawing.Point(48, 89)
        BarCodeLabel.Name = "BarCodeLabel"
        BarCodeLabel.Size = New System.Drawing.Size(88, 20)
        BarCodeLabel.TabIndex = 48
        BarCodeLabel.Text = "CODE:   "
        '
        'CashLabel
        '
        CashLabel.AutoSize = True
        CashLabel.Location = New System.Drawing.Point(495, 145)
        CashLabel.Name = "by"
        CashLabel.Size = New System.Drawing.Size(34, 13)
        CashLabel.TabIndex = 48
        CashLabel.Text = " Cash"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(505, 172)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(24, 13)
        Label2.TabIndex = 49
        Label2.Text = " CC"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(488, 204)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(41, 13)
        Label3.TabIndex = 50
        Label3.Text = " Check"
        '
        'PettyLabel
        '
        PettyLabel.AutoSize = True
        PettyLabel.Location = New System.Drawing.Point(455, 230)
        PettyLabel.Name = "PettyLabel"
        PettyLabel.Size = New System.Drawing.Size(74, 13)
        PettyLabel.TabIndex = 51
        PettyLabel.Text = "Reference ID"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(469, 258)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(60, 13)
        Label4.TabIndex = 52
        Label4.Text = "Auth Code:"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "Solvarex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.AllowNew = False
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'EmpAdapter
        '
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand3
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "SELECT Name, Emp_ID FROM Employee"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "UPDATE Employee SET Name = ?, GroupMem = ?, REAPET = ?, Emp_ID = ? WHERE (Emp_ID" & _
    " = ?)"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        Me.OleDbCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("GroupMem", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("REAPET", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "UPDATE Employee SET Name = ?, Emp_ID = ?, GroupMem = ?, REAPET = ? WHERE (Emp_ID" & _
    " = ?)"
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("GroupMem", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("REAPET", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmployeeComboBox
        '
        Me.EmployeeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CashDrawerBindingSource, "Emp_ID", True))
        Me.EmployeeComboBox.DataSource = Me.EmployeeBindingSource
        Me.EmployeeComboBox.DisplayMember = "Name"
        Me.EmployeeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeeComboBox.Location = New System.Drawing.Point(85, 12)
        Me.EmployeeComboBox.Name = "EmployeeComboBox"
        Me.EmployeeComboBox.Size = New System.Drawing.Size(286, 21)
        Me.EmployeeComboBox.TabIndex = 25
        Me.EmployeeComboBox.ValueMember = "Emp_ID"
        '
        'CashDrawerBindingSource
        '
        Me.CashDrawerBindingSource.DataMember = "CashDrawer"
        Me.CashDrawerBindingSource.DataSource = Me.SolvaRex
        '
        'DateDateTimePicker
        '
        Me.DateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CashDrawerBindingSource, "Date", True))
        Me.DateDateTimePicker.Location = New System.Drawing.Point(70, 29)
        Me.DateDateTimePicker.Name = "DateDateTimePicker"
        Me.DateDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.DateDateTimePicker.TabIndex = 27
        '
        'Emp_IDTextBox
        '
        Me.Emp_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "Emp_ID", True))
        Me.Emp_IDTextBox.Location = New System.Drawing.Point(58, 3)
        Me.Emp_IDTextBox.Name = "Emp_IDTextBox"
        Me.Emp_IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Emp_IDTextBox.TabIndex = 28
        '
        'ReasonTextBox
        '
        Me.ReasonTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "Reason", True))
        Me.ReasonTextBox.Location = New System.Drawing.Point(78, 307)
        Me.ReasonTextBox.Multiline = True
        Me.ReasonTextBox.Name = "ReasonTextBox"
        Me.ReasonTextBox.Size = New System.Drawing.Size(263, 46)
        Me.ReasonTextBox.TabIndex = 29
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(318, 373)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 24)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'okButton
        '
        Me.okButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.okButton.Enabled = False
        Me.okButton.Location = New System.Drawing.Point(199, 373)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(101, 24)
        Me.okButton.TabIndex = 30
        Me.okButton.Text = "&OK"
        Me.okButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CidTextBox)
        Me.Panel1.Controls.Add(GiftLabel)
        Me.Panel1.Controls.Add(Me.CodeTextBox)
        Me.Panel1.Controls.Add(ReasonLabel)
        Me.Panel1.Controls.Add(Me.UIDTextBox)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.Emp_IDTextBox)
        Me.Panel1.Controls.Add(Me.DateDateTimePicker)
        Me.Panel1.Controls.Add(POLabel)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.AmountInTextBox)
        Me.Panel1.Controls.Add(PrintLabel)
        Me.Panel1.Controls.Add(Me.AmountOutTextBox)
        Me.Panel1.Location = New System.Drawing.Point(10, 486)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 125)
        Me.Panel1.TabIndex = 32
        '
        'CidTextBox
        '
        Me.CidTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "cid", True))
        Me.CidTextBox.Location = New System.Drawing.Point(276, 44)
        Me.CidTextBox.Name = "cid"
        Me.CidTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CidTextBox.TabIndex = 36
        '
        'CodeTextBox
        '
        Me.CodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "Code", True))
        Me.CodeTextBox.Location = New System.Drawing.Point(265, 70)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CodeTextBox.TabIndex = 35
        '
        'UIDTextBox
        '
        Me.UIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "UID", True))
        Me.UIDTextBox.Location = New System.Drawing.Point(228, 6)
        Me.UIDTextBox.Name = "UIDTextBox"
        Me.UIDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.UIDTextBox.TabIndex = 29
        '
        'AmountInTextBox
        '
        Me.AmountInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "AmountIn", True))
        Me.AmountInTextBox.Location = New System.Drawing.Point(95, 60)
        Me.AmountInTextBox.Name = "AmountInTextBox"
        Me.AmountInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AmountInTextBox.TabIndex = 33
        Me.AmountInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmountOutTextBox
        '
        Me.AmountOutTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "AmountOut", True))
        Me.AmountOutTextBox.Location = New System.Drawing.Point(93, 85)
        Me.AmountOutTextBox.Name = "AmountOutTextBox"
        Me.AmountOutTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AmountOutTextBox.TabIndex = 34
        Me.AmountOutTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "UPDATE Employee SET Name = ?, Emp_ID = ?, GroupMem = ?, REAPET = ? WHERE (Emp_ID" & _
    " = ?)"
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("GroupMem", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("REAPET", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT TOP 1 Code, cid, `Date`, Emp_ID, UID, Reason, AmountIn, AmountOut, AmountP" & _
    "OA, ReceiptNo, InternalUseOnly, Cash, CC, Check, ReferenceID, AuthCode, chkn FRO" & _
    "M CashDrawer ORDER BY cid DESC"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO CashDrawer(`Date`, Emp_ID, Reason, AmountIn, AmountOut, Code, cid, Ca" & _
    "sh, CC, ReferenceID, AuthCode, `Check`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
    "?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.[Date], 0, "Date"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("Reason", System.Data.OleDb.OleDbType.VarWChar, 0, "Reason"), New System.Data.OleDb.OleDbParameter("AmountIn", System.Data.OleDb.OleDbType.[Double], 0, "AmountIn"), New System.Data.OleDb.OleDbParameter("AmountOut", System.Data.OleDb.OleDbType.[Double], 0, "AmountOut"), New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.[Integer], 0, "Code"), New System.Data.OleDb.OleDbParameter("cid", System.Data.OleDb.OleDbType.[Integer], 0, "cid"), New System.Data.OleDb.OleDbParameter("Cash", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("CC", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ReferenceID", System.Data.OleDb.OleDbType.VarWChar, 0, "ReferenceID"), New System.Data.OleDb.OleDbParameter("AuthCode", System.Data.OleDb.OleDbType.VarWChar, 0, "AuthCode"), New System.Data.OleDb.OleDbParameter("Check", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Current, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original__Date", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Reason", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Reason1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AmountIn", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountIn1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AmountIn", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AmountOut", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountOut1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AmountOut", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Code1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cid", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_cid1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cash", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cash1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_CC", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_CC1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ReferenceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReferenceID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ReferenceID1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReferenceID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_AuthCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AuthCode", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_AuthCode1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuthCode", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Check", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Check1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, Nothing)})
        '
        'CashDrawerAdapter
        '
        Me.CashDrawerAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.CashDrawerAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.CashDrawerAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.CashDrawerAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CashDrawer", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Date", "Date"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Reason", "Reason"), New System.Data.Common.DataColumnMapping("AmountIn", "AmountIn"), New System.Data.Common.DataColumnMapping("AmountOut", "AmountOut"), New System.Data.Common.DataColumnMapping("Code", "Code"), New System.Data.Common.DataColumnMapping("cid", "cid"), New System.Data.Common.DataColumnMapping("Cash", "Cash"), New System.Data.Common.DataColumnMapping("CC", "CC"), New System.Data.Common.DataColumnMapping("ReferenceID", "ReferenceID"), New System.Data.Common.DataColumnMapping("AuthCode", "AuthCode"), New System.Data.Common.DataColumnMapping("Check", "Check")})})
        Me.CashDrawerAdapter.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.[Date], 0, "Date"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("Reason", System.Data.OleDb.OleDbType.VarWChar, 0, "Reason"), New System.Data.OleDb.OleDbParameter("AmountIn", System.Data.OleDb.OleDbType.[Double], 0, "AmountIn"), New System.Data.OleDb.OleDbParameter("AmountOut", System.Data.OleDb.OleDbType.[Double], 0, "AmountOut"), New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.[Integer], 0, "Code"), New System.Data.OleDb.OleDbParameter("cid", System.Data.OleDb.OleDbType.[Integer], 0, "cid"), New System.Data.OleDb.OleDbParameter("Cash", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("CC", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("ReferenceID", System.Data.OleDb.OleDbType.VarWChar, 0, "ReferenceID"), New System.Data.OleDb.OleDbParameter("AuthCode", System.Data.OleDb.OleDbType.VarWChar, 0, "AuthCode"), New System.Data.OleDb.OleDbParameter("Check", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original__Date", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Reason", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Reason1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reason", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AmountIn", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountIn1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AmountIn", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AmountOut", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_AmountOut1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AmountOut", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Code1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cid", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_cid1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cash", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cash1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_CC", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_CC1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ReferenceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReferenceID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ReferenceID1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReferenceID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_AuthCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AuthCode", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_AuthCode1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuthCode", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Check", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Check1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, Nothing)})
        '
        'rbPettyCashWitdrawl
        '
        Me.rbPettyCashWitdrawl.AutoSize = True
        Me.rbPettyCashWitdrawl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPettyCashWitdrawl.Location = New System.Drawing.Point(11, 113)
        Me.rbPettyCashWitdrawl.Name = "rbPettyCashWitdrawl"
        Me.rbPettyCashWitdrawl.Size = New System.Drawing.Size(146, 17)
        Me.rbPettyCashWitdrawl.TabIndex = 36
        Me.rbPettyCashWitdrawl.TabStop = True
        Me.rbPettyCashWitdrawl.Text = "PettyCash Witdrawl -1"
        Me.rbPettyCashWitdrawl.UseVisualStyleBackColor = True
        '
        'rbPettyCashDeposit
        '
        Me.rbPettyCashDeposit.AutoSize = True
        Me.rbPettyCashDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPettyCashDeposit.Location = New System.Drawing.Point(185, 112)
        Me.rbPettyCashDeposit.Name = "rbPettyCashDeposit"
        Me.rbPettyCashDeposit.Size = New System.Drawing.Size(133, 17)
        Me.rbPettyCashDeposit.TabIndex = 37
        Me.rbPettyCashDeposit.TabStop = True
        Me.rbPettyCashDeposit.Text = "PettyCash Deposit -3"
        Me.rbPettyCashDeposit.UseVisualStyleBackColor = True
        '
        'rbCashWithdrawl
        '
        Me.rbCashWithdrawl.AutoSize = True
        Me.rbCashWithdrawl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCashWithdrawl.Location = New System.Drawing.Point(11, 80)
        Me.rbCashWithdrawl.Name = "rbCashWithdrawl"
        Me.rbCashWithdrawl.Size = New System.Drawing.Size(113, 17)
        Me.rbCashWithdrawl.TabIndex = 38
        Me.rbCashWithdrawl.TabStop = True
        Me.rbCashWithdrawl.Text = "Cash Withdrawl -1"
        Me.rbCashWithdrawl.UseVisualStyleBackColor = True
        '
        'rbCashDeposit
        '
        Me.rbCashDeposit.AutoSize = True
        Me.rbCashDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCashDeposit.Location = New System.Drawing.Point(185, 78)
        Me.rbCashDeposit.Name = "rbCashDeposit"
        Me.rbCashDeposit.Size = New System.Drawing.Size(100, 17)
        Me.rbCashDeposit.TabIndex = 39
        Me.rbCashDeposit.TabStop = True
        Me.rbCashDeposit.Text = "Cash Deposit -2"
        Me.rbCashDeposit.UseVisualStyleBackColor = True
        '
        'rbVendorPayment
        '
        Me.rbVendorPayment.AutoSize = True
        Me.rbVendorPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVendorPayment.Location = New System.Drawing.Point(11, 146)
        Me.rbVendorPayment.Name = "rbVendorPayment"
        Me.rbVendorPayment.Size = New System.Drawing.Size(117, 17)
        Me.rbVendorPayment.TabIndex = 40
        Me.rbVendorPayment.TabStop = True
        Me.rbVendorPayment.Text = "Vendor Payment -5"
        Me.rbVendorPayment.UseVisualStyleBackColor = True
        '
        'rbChange
        '
        Me.rbChange.AutoSize = True
        Me.rbChange.BackColor = System.Drawing.SystemColors.Control
        Me.rbChange.Checked = True
        Me.rbChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbChange.ForeColor = System.Drawing.Color.Green
        Me.rbChange.Location = New System.Drawing.Point(11, 19)
        Me.rbChange.Name = "rbChange"
        Me.rbChange.Size = New System.Drawing.Size(324, 24)
        Me.rbChange.TabIndex = 41
        Me.rbChange.TabStop = True
        Me.rbChange.Text = "Account Payment -0 Multiple Payments"
        Me.rbChange.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(194, 48)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(126, 29)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(77, 291)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(258, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "(hold down control button to print invoice)"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnAcctPayment)
        Me.Panel2.Controls.Add(Me.rbStartingCash)
        Me.Panel2.Controls.Add(EmpLabel)
        Me.Panel2.Controls.Add(Me.rbChange)
        Me.Panel2.Controls.Add(Me.rbCashWithdrawl)
        Me.Panel2.Controls.Add(Me.rbCashDeposit)
        Me.Panel2.Controls.Add(Me.rbPettyCashDeposit)
        Me.Panel2.Controls.Add(Me.rbVendorPayment)
        Me.Panel2.Controls.Add(Me.rbPettyCashWitdrawl)
        Me.Panel2.Location = New System.Drawing.Point(40, 93)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(339, 182)
        Me.Panel2.TabIndex = 47
        '
        'btnAcctPayment
        '
        Me.btnAcctPayment.Enabled = False
        Me.btnAcctPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcctPayment.Location = New System.Drawing.Point(148, 135)
        Me.btnAcctPayment.Name = "btnAcctPayment"
        Me.btnAcctPayment.Size = New System.Drawing.Size(182, 36)
        Me.btnAcctPayment.TabIndex = 45
        Me.btnAcctPayment.Text = "Account Payment"
        Me.btnAcctPayment.UseVisualStyleBackColor = True
        '
        'rbStartingCash
        '
        Me.rbStartingCash.AutoSize = True
        Me.rbStartingCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStartingCash.Location = New System.Drawing.Point(11, 51)
        Me.rbStartingCash.Name = "rbStartingCash"
        Me.rbStartingCash.Size = New System.Drawing.Size(101, 17)
        Me.rbStartingCash.TabIndex = 44
        Me.rbStartingCash.TabStop = True
        Me.rbStartingCash.Text = "Starting Cash"
        Me.rbStartingCash.UseVisualStyleBackColor = True
        '
        'EmptyReport
        '
        Me.EmptyReport.ReportDefinition = resources.GetString("EmptyReport.ReportDefinition")
        Me.EmptyReport.ReportName = "EmptyReport"
        '
        'ReceiptReport
        '
        Me.ReceiptReport.DataSource.DataObject = Me.SolvaRex
        Me.ReceiptReport.ReportDefinition = resources.GetString("ReceiptReport.ReportDefinition")
        Me.ReceiptReport.ReportName = "ReceiptReport58"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ReceiptReport58
        '
        Me.ReceiptReport58.DataSource.DataObject = Me.SolvaRex
        Me.ReceiptReport58.ReportDefinition = resources.GetString("ReceiptReport58.ReportDefinition")
        Me.ReceiptReport58.ReportName = "ReceiptReport58"
        '
        'CashTextBox
        '
        Me.CashTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "Cash", True))
        Me.CashTextBox.Location = New System.Drawing.Point(535, 142)
        Me.CashTextBox.Name = "CashTextBox"
        Me.CashTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CashTextBox.TabIndex = 49
        '
        'CCTextBox
        '
        Me.CCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "CC", True))
        Me.CCTextBox.Location = New System.Drawing.Point(535, 169)
        Me.CCTextBox.Name = "CCTextBox"
        Me.CCTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CCTextBox.TabIndex = 50
        '
        'CheckTextBox
        '
        Me.CheckTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "Check", True))
        Me.CheckTextBox.Location = New System.Drawing.Point(535, 201)
        Me.CheckTextBox.Name = "CheckTextBox"
        Me.CheckTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CheckTextBox.TabIndex = 51
        '
        'ReferenceIDTextBox
        '
        Me.ReferenceIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "ReferenceID", True))
        Me.ReferenceIDTextBox.Location = New System.Drawing.Point(535, 227)
        Me.ReferenceIDTextBox.Name = "ReferenceIDTextBox"
        Me.ReferenceIDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ReferenceIDTextBox.TabIndex = 52
        '
        'AuthCodeTextBox
        '
        Me.AuthCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerBindingSource, "AuthCode", True))
        Me.AuthCodeTextBox.Location = New System.Drawing.Point(535, 255)
        Me.AuthCodeTextBox.Name = "AuthCodeTextBox"
        Me.AuthCodeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AuthCodeTextBox.TabIndex = 53
        '
        'CashDrawerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(433, 400)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.AuthCodeTextBox)
        Me.Controls.Add(PettyLabel)
        Me.Controls.Add(Me.ReferenceIDTextBox)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.CheckTextBox)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.CCTextBox)
        Me.Controls.Add(CashLabel)
        Me.Controls.Add(Me.CashTextBox)
        Me.Controls.Add(BarCodeLabel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(AmountLabel)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(gbLabel)
        Me.Controls.Add(Me.ReasonTextBox)
        Me.Controls.Add(InLabel)
        Me.Controls.Add(Me.EmployeeComboBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CashDrawer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cash Drawer Manual Input"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDrawerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.EmptyReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptReport58, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmployeeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CashDrawerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Emp_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReasonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CashDrawerAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents UIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents AmountInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountOutTextBox As System.Windows.Forms.TextBox
    Friend WithEvents rbPettyCashWitdrawl As System.Windows.Forms.RadioButton
    Friend WithEvents rbPettyCashDeposit As System.Windows.Forms.RadioButton
    Friend WithEvents rbCashWithdrawl As System.Windows.Forms.RadioButton
    Friend WithEvents rbCashDeposit As System.Windows.Forms.RadioButton
    Friend WithEvents rbVendorPayment As System.Windows.Forms.RadioButton
    Friend WithEvents rbChange As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EmptyReport As C1.C1Report.C1Report
    Friend WithEvents rbStartingCash As System.Windows.Forms.RadioButton
    Public WithEvents ReceiptReport As C1.C1Report.C1Report
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents ReceiptReport58 As C1.C1Report.C1Report
    Friend WithEvents btnAcctPayment As System.Windows.Forms.Button
    Friend WithEvents CidTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CashTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AuthCodeTextBox As System.Windows.Forms.TextBox

End Class
End Namespace
