Namespace App.PrePay
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrePayTransactionsForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrePayTransactionsForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.PrePayTransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrePayTransactionsDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.PrePayTranAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.btnDeleteRedeem = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrePayTransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrePayTransactionsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(523, 401)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "&Cancel"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PrePayTransactionsBindingSource
        '
        Me.PrePayTransactionsBindingSource.DataMember = "PrePayTransactions"
        Me.PrePayTransactionsBindingSource.DataSource = Me.SolvaRex
        '
        'PrePayTransactionsDataGridView
        '
        Me.PrePayTransactionsDataGridView.AllowUserToAddRows = False
        Me.PrePayTransactionsDataGridView.AllowUserToDeleteRows = False
        Me.PrePayTransactionsDataGridView.AutoGenerateColumns = False
        Me.PrePayTransactionsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PrePayTransactionsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn5, Me.Balance})
        Me.PrePayTransactionsDataGridView.DataSource = Me.PrePayTransactionsBindingSource
        Me.PrePayTransactionsDataGridView.Location = New System.Drawing.Point(12, 35)
        Me.PrePayTransactionsDataGridView.Name = "PrePayTransactionsDataGridView"
        Me.PrePayTransactionsDataGridView.ReadOnly = True
        Me.PrePayTransactionsDataGridView.Size = New System.Drawing.Size(630, 344)
        Me.PrePayTransactionsDataGridView.TabIndex = 2
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Daily_TranDate"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn9.Name = "Daily_TranDate"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn9.Width = 175
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Emp_Code"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Emp_Code"
        Me.DataGridViewTextBoxColumn6.Name = "EmpCode"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ServiceQty"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn5.Name = "ServiceQty"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Balance
        '
        Me.Balance.DataPropertyName = "Balance"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle2
        Me.Balance.HeaderText = "Balance"
        Me.Balance.Name = "Balance"
        Me.Balance.ReadOnly = True
        Me.Balance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT PrePayRedeem_WID, Wk_ID, Emp_ID, Daily_Code, ServiceQty, Emp_Code, Daily_" &
    "TranDate, UserID, LastUpdate, Redeem_ID FROM PrePayRedeem"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO PrePayRedeem(Wk_ID, Emp_ID, Daily_Code, ServiceQty, Emp_Code, Daily_" &
    "TranDate, UserID, LastUpdate, Redeem_ID) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Wk_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Wk_ID"), New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("Daily_Code", System.Data.OleDb.OleDbType.[Integer], 0, "Daily_Code"), New System.Data.OleDb.OleDbParameter("ServiceQty", System.Data.OleDb.OleDbType.[Integer], 0, "ServiceQty"), New System.Data.OleDb.OleDbParameter("Emp_Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Emp_Code"), New System.Data.OleDb.OleDbParameter("Daily_TranDate", System.Data.OleDb.OleDbType.[Date], 0, "Daily_TranDate"), New System.Data.OleDb.OleDbParameter("UserID", System.Data.OleDb.OleDbType.[Integer], 0, "UserID"), New System.Data.OleDb.OleDbParameter("LastUpdate", System.Data.OleDb.OleDbType.[Integer], 0, "LastUpdate"), New System.Data.OleDb.OleDbParameter("Redeem_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Redeem_ID")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Wk_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Wk_ID"),
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Daily_Code", System.Data.OleDb.OleDbType.[Integer], 0, "Daily_Code"),
            New System.Data.OleDb.OleDbParameter("ServiceQty", System.Data.OleDb.OleDbType.[Integer], 0, "ServiceQty"),
            New System.Data.OleDb.OleDbParameter("Emp_Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Emp_Code"),
            New System.Data.OleDb.OleDbParameter("Daily_TranDate", System.Data.OleDb.OleDbType.[Date], 0, "Daily_TranDate"),
            New System.Data.OleDb.OleDbParameter("UserID", System.Data.OleDb.OleDbType.[Integer], 0, "UserID"),
            New System.Data.OleDb.OleDbParameter("LastUpdate", System.Data.OleDb.OleDbType.[Integer], 0, "LastUpdate"),
            New System.Data.OleDb.OleDbParameter("Redeem_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Redeem_ID"),
            New System.Data.OleDb.OleDbParameter("Original_PrePayRedeem_WID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrePayRedeem_WID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Wk_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Wk_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Wk_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Wk_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Daily_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Daily_Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Daily_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Daily_Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ServiceQty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServiceQty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServiceQty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceQty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Daily_TranDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Daily_TranDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Daily_TranDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Daily_TranDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_UserID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UserID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastUpdate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastUpdate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastUpdate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastUpdate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Redeem_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Redeem_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Redeem_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Redeem_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_PrePayRedeem_WID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrePayRedeem_WID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Wk_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Wk_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Wk_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Wk_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Daily_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Daily_Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Daily_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Daily_Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ServiceQty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServiceQty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServiceQty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceQty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Daily_TranDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Daily_TranDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Daily_TranDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Daily_TranDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_UserID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UserID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UserID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastUpdate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastUpdate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastUpdate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastUpdate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Redeem_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Redeem_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Redeem_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Redeem_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'PrePayTranAdapter
        '
        Me.PrePayTranAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.PrePayTranAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.PrePayTranAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.PrePayTranAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PrePayTransactions", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PrePayRedeem_WID", "PrePayRedeem_WID"), New System.Data.Common.DataColumnMapping("Wk_ID", "Wk_ID"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Daily_Code", "Daily_Code"), New System.Data.Common.DataColumnMapping("ServiceQty", "ServiceQty"), New System.Data.Common.DataColumnMapping("Emp_Code", "Emp_Code"), New System.Data.Common.DataColumnMapping("Daily_TranDate", "Daily_TranDate"), New System.Data.Common.DataColumnMapping("UserID", "UserID"), New System.Data.Common.DataColumnMapping("LastUpdate", "LastUpdate"), New System.Data.Common.DataColumnMapping("Redeem_ID", "Redeem_ID")})})
        Me.PrePayTranAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'btnDeleteRedeem
        '
        Me.btnDeleteRedeem.Location = New System.Drawing.Point(12, 388)
        Me.btnDeleteRedeem.Name = "btnDeleteRedeem"
        Me.btnDeleteRedeem.Size = New System.Drawing.Size(147, 23)
        Me.btnDeleteRedeem.TabIndex = 3
        Me.btnDeleteRedeem.Text = "Delete Redeem In Question"
        Me.btnDeleteRedeem.UseVisualStyleBackColor = True
        Me.btnDeleteRedeem.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(165, 388)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(186, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Initiate Redeem Process"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrePayTransactionsForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(681, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnDeleteRedeem)
        Me.Controls.Add(Me.PrePayTransactionsDataGridView)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrePayTransactionsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Available Broken Appointment Credits"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrePayTransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrePayTransactionsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents PrePayTransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrePayTransactionsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PrePayTranAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Balance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDeleteRedeem As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
End Namespace
