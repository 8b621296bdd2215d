Namespace GiftCertificates4
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CertificateLookupForm
    Inherits cs.MainForm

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

    'Windows Form Designer generated code
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.TransactionAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.TransactionQueryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbCardNumber = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CertQueryAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.CertQueryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CertQueryDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalanceTextBox = New System.Windows.Forms.TextBox()
        Me.CertIDTextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GiftCertsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnHistory = New System.Windows.Forms.Button()
        Me.ClientnameTextBox = New System.Windows.Forms.TextBox()
        Me.btnPrintReceipt = New System.Windows.Forms.Button()
        Me.lblPrepay = New System.Windows.Forms.Label()
        Me.lblPrepaybal = New System.Windows.Forms.Label()
        CType(Me.TransactionQueryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertQueryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertQueryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GiftCertsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT MIN(id) AS Expr1, MAX(id) AS Expr2 FROM TRANSACTIONS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'TransactionAdapter
        '
        Me.TransactionAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.TransactionAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TransactionQuery", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("id", "id"), New System.Data.Common.DataColumnMapping("certid", "certid"), New System.Data.Common.DataColumnMapping("datetime", "datetime"), New System.Data.Common.DataColumnMapping("Purchase", "Purchase"), New System.Data.Common.DataColumnMapping("SaleDate", "SaleDate"), New System.Data.Common.DataColumnMapping("Balance", "Balance"), New System.Data.Common.DataColumnMapping("Redeemed", "Redeemed")})})
        '
        'TransactionQueryBindingSource
        '
        Me.TransactionQueryBindingSource.DataMember = "TransactionQuery"
        Me.TransactionQueryBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnOK.Location = New System.Drawing.Point(665, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(145, 64)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Process"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(849, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 64)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Exit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.SolvaRex
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(577, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Current Balance: $0.00"
        '
        'tbCardNumber
        '
        Me.tbCardNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCardNumber.Location = New System.Drawing.Point(153, 19)
        Me.tbCardNumber.Name = "tbCardNumber"
        Me.tbCardNumber.Size = New System.Drawing.Size(123, 29)
        Me.tbCardNumber.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(292, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 64)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Forward Card #"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Certificate #"
        '
        'CertQueryAdapter
        '
        Me.CertQueryAdapter.SelectCommand = Me.OleDbCommand1
        Me.CertQueryAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CertQuery", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("certid", "certid"), New System.Data.Common.DataColumnMapping("clientname", "clientname"), New System.Data.Common.DataColumnMapping("cardnumber", "cardnumber"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Purchase", "Purchase"), New System.Data.Common.DataColumnMapping("Redeemed", "Redeemed"), New System.Data.Common.DataColumnMapping("Balance", "Balance")})})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "SELECT certs.certid, certs.cardnumber, certs.clientname, certs.datetime, MIN(tra" &
    "nsactions.SaleDate) AS Expr1, MAX(transactions.SaleDate) AS Expr2, SUM(transactio" &
    "ns.Purchase) AS Purchase, SUM(transactions.Redeemed) AS Redeemed, SUM(transactio" &
    "ns.Purchase - transactions.Redeemed) AS Balance FROM certs INNER JOIN transaction" &
    "s ON certs.certid = transactions.CertID GROUP BY certs.certid, certs.cardnumber," &
    " certs.clientname, certs.datetime"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        '
        'CertQueryBindingSource
        '
        Me.CertQueryBindingSource.DataMember = "CertQuery"
        Me.CertQueryBindingSource.DataSource = Me.SolvaRex
        '
        'CertQueryDataGridView
        '
        Me.CertQueryDataGridView.AllowUserToAddRows = False
        Me.CertQueryDataGridView.AllowUserToDeleteRows = False
        Me.CertQueryDataGridView.AutoGenerateColumns = False
        Me.CertQueryDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn5})
        Me.CertQueryDataGridView.DataSource = Me.CertQueryBindingSource
        Me.CertQueryDataGridView.Location = New System.Drawing.Point(12, 133)
        Me.CertQueryDataGridView.Name = "CertQueryDataGridView"
        Me.CertQueryDataGridView.ReadOnly = True
        Me.CertQueryDataGridView.Size = New System.Drawing.Size(907, 374)
        Me.CertQueryDataGridView.TabIndex = 8
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "certid"
        Me.DataGridViewTextBoxColumn1.HeaderText = "certid"
        Me.DataGridViewTextBoxColumn1.Name = "certid"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "datetime"
        Me.DataGridViewTextBoxColumn2.HeaderText = "datetime"
        Me.DataGridViewTextBoxColumn2.Name = "datetime"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "clientname"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Holder"
        Me.DataGridViewTextBoxColumn3.Name = "clientname"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "cardnumber"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Card Number"
        Me.DataGridViewTextBoxColumn4.Name = "cardnumber"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Expr1"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Expr1"
        Me.DataGridViewTextBoxColumn6.Name = "certid2"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Purchase"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "C2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "Purchase"
        Me.DataGridViewTextBoxColumn7.Name = "Purchase"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Redeemed"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "C2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn8.HeaderText = "Redeemed"
        Me.DataGridViewTextBoxColumn8.Name = "Redeemed"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Balance"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "C2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn9.Name = "Balance"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Expr2"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Expr2"
        Me.DataGridViewTextBoxColumn5.Name = "certid3"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'BalanceTextBox
        '
        Me.BalanceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CertQueryBindingSource, "Balance", True))
        Me.BalanceTextBox.Location = New System.Drawing.Point(202, 331)
        Me.BalanceTextBox.Name = "BalanceTextBox"
        Me.BalanceTextBox.Size = New System.Drawing.Size(100, 20)
        Me.BalanceTextBox.TabIndex = 10
        '
        'CertIDTextBox
        '
        Me.CertIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CertQueryBindingSource, "certid", True))
        Me.CertIDTextBox.Location = New System.Drawing.Point(149, 357)
        Me.CertIDTextBox.Name = "CertIDTextBox"
        Me.CertIDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CertIDTextBox.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(440, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(134, 64)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Add to Certificate"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GiftCertsBindingSource
        '
        Me.GiftCertsBindingSource.DataMember = "GiftCerts"
        Me.GiftCertsBindingSource.DataSource = Me.SolvaRex
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(12, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 24)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Current Holder:"
        '
        'btnHistory
        '
        Me.btnHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistory.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnHistory.Location = New System.Drawing.Point(12, 522)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(290, 37)
        Me.btnHistory.TabIndex = 14
        Me.btnHistory.Text = "View Certificate History"
        Me.btnHistory.UseVisualStyleBackColor = True
        '
        'ClientnameTextBox
        '
        Me.ClientnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CertQueryBindingSource, "clientname", True))
        Me.ClientnameTextBox.Location = New System.Drawing.Point(358, 331)
        Me.ClientnameTextBox.Name = "ClientnameTextBox"
        Me.ClientnameTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ClientnameTextBox.TabIndex = 15
        '
        'btnPrintReceipt
        '
        Me.btnPrintReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrintReceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintReceipt.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPrintReceipt.Location = New System.Drawing.Point(317, 522)
        Me.btnPrintReceipt.Name = "btnPrintReceipt"
        Me.btnPrintReceipt.Size = New System.Drawing.Size(290, 37)
        Me.btnPrintReceipt.TabIndex = 16
        Me.btnPrintReceipt.Text = "Print Redemption Receipt"
        Me.btnPrintReceipt.UseVisualStyleBackColor = True
        '
        'lblPrepay
        '
        Me.lblPrepay.AutoSize = True
        Me.lblPrepay.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrepay.ForeColor = System.Drawing.Color.Green
        Me.lblPrepay.Location = New System.Drawing.Point(42, 101)
        Me.lblPrepay.Name = "lblPrepay"
        Me.lblPrepay.Size = New System.Drawing.Size(250, 24)
        Me.lblPrepay.TabIndex = 22
        Me.lblPrepay.Text = "Private Party Event "
        '
        'lblPrepaybal
        '
        Me.lblPrepaybal.AutoSize = True
        Me.lblPrepaybal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrepaybal.ForeColor = System.Drawing.Color.Green
        Me.lblPrepaybal.Location = New System.Drawing.Point(578, 106)
        Me.lblPrepaybal.Name = "lblPrepaybal"
        Me.lblPrepaybal.Size = New System.Drawing.Size(273, 24)
        Me.lblPrepaybal.TabIndex = 23
        Me.lblPrepaybal.Text = "Private Party Event 1"
        '
        'CertificateLookupForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(931, 561)
        Me.Controls.Add(Me.lblPrepaybal)
        Me.Controls.Add(Me.lblPrepay)
        Me.Controls.Add(Me.btnPrintReceipt)
        Me.Controls.Add(Me.CertQueryDataGridView)
        Me.Controls.Add(Me.ClientnameTextBox)
        Me.Controls.Add(Me.btnHistory)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbCardNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.BalanceTextBox)
        Me.Controls.Add(Me.CertIDTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tranview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Certificate Transaction History"
        Me.Controls.SetChildIndex(Me.CertIDTextBox, 0)
        Me.Controls.SetChildIndex(Me.BalanceTextBox, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.tbCardNumber, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Button2, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.btnHistory, 0)
        Me.Controls.SetChildIndex(Me.ClientnameTextBox, 0)
        Me.Controls.SetChildIndex(Me.CertQueryDataGridView, 0)
        Me.Controls.SetChildIndex(Me.btnPrintReceipt, 0)
        Me.Controls.SetChildIndex(Me.lblPrepay, 0)
        Me.Controls.SetChildIndex(Me.lblPrepaybal, 0)
        CType(Me.TransactionQueryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertQueryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertQueryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GiftCertsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents TransactionAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TransactionQueryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbCardNumber As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CertQueryAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CertQueryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CertQueryDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BalanceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CertIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GiftCertsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnHistory As System.Windows.Forms.Button
    Friend WithEvents ClientnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintReceipt As System.Windows.Forms.Button
    Friend WithEvents lblPrepay As System.Windows.Forms.Label
    Friend WithEvents lblPrepaybal As System.Windows.Forms.Label
End Class
End Namespace
