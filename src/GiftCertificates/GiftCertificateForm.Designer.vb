Namespace GiftCertificates
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GiftCertificateForm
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
        Dim FnameLabel As System.Windows.Forms.Label
        Dim LnameLabel As System.Windows.Forms.Label
        Dim EmpNameLabel As System.Windows.Forms.Label
        Dim NotesLabel As System.Windows.Forms.Label
        Dim CardNumberLabel As System.Windows.Forms.Label
        Dim CreateDateLabel As System.Windows.Forms.Label
        Dim ExpireDateLabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.TransactionAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.TransactionsDataGridView = New System.Windows.Forms.DataGridView()
        Me.TranIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CertIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurchaseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RedeemedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrePaidQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransactionQueryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DeleteGift = New System.Windows.Forms.Button()
        Me.GiftCertsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FnameTextBox = New System.Windows.Forms.TextBox()
        Me.LnameTextBox = New System.Windows.Forms.TextBox()
        Me.EmpNameTextBox = New System.Windows.Forms.TextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.CardNumberTextBox = New System.Windows.Forms.TextBox()
        Me.createdate = New System.Windows.Forms.Label()
        Me.expiredate = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        FnameLabel = New System.Windows.Forms.Label()
        LnameLabel = New System.Windows.Forms.Label()
        EmpNameLabel = New System.Windows.Forms.Label()
        NotesLabel = New System.Windows.Forms.Label()
        CardNumberLabel = New System.Windows.Forms.Label()
        CreateDateLabel = New System.Windows.Forms.Label()
        ExpireDateLabel = New System.Windows.Forms.Label()
        CType(Me.TransactionsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionQueryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GiftCertsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FnameLabel
        '
        FnameLabel.AutoSize = True
        FnameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FnameLabel.Location = New System.Drawing.Point(164, 6)
        FnameLabel.Name = "FnameLabel"
        FnameLabel.Size = New System.Drawing.Size(67, 13)
        FnameLabel.TabIndex = 5
        FnameLabel.Text = "First Name:"
        '
        'LnameLabel
        '
        LnameLabel.AutoSize = True
        LnameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LnameLabel.Location = New System.Drawing.Point(372, 6)
        LnameLabel.Name = "LnameLabel"
        LnameLabel.Size = New System.Drawing.Size(67, 13)
        LnameLabel.TabIndex = 6
        LnameLabel.Text = "Last Name:"
        '
        'EmpNameLabel
        '
        EmpNameLabel.AutoSize = True
        EmpNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EmpNameLabel.Location = New System.Drawing.Point(315, 52)
        EmpNameLabel.Name = "EmpNameLabel"
        EmpNameLabel.Size = New System.Drawing.Size(49, 13)
        EmpNameLabel.TabIndex = 8
        EmpNameLabel.Text = "Employee:"
        '
        'NotesLabel
        '
        NotesLabel.AutoSize = True
        NotesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NotesLabel.Location = New System.Drawing.Point(12, 46)
        NotesLabel.Name = "NotesLabel"
        NotesLabel.Size = New System.Drawing.Size(44, 13)
        NotesLabel.TabIndex = 10
        NotesLabel.Text = "Notes:"
        '
        'CardNumberLabel
        '
        CardNumberLabel.AutoSize = True
        CardNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CardNumberLabel.Location = New System.Drawing.Point(17, 6)
        CardNumberLabel.Name = "CardNumberLabel"
        CardNumberLabel.Size = New System.Drawing.Size(80, 13)
        CardNumberLabel.TabIndex = 12
        CardNumberLabel.Text = "Card Number:"
        '
        'CreateDateLabel
        '
        CreateDateLabel.AutoSize = True
        CreateDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CreateDateLabel.Location = New System.Drawing.Point(230, 73)
        CreateDateLabel.Name = "CreateDateLabel"
        CreateDateLabel.Size = New System.Drawing.Size(79, 13)
        CreateDateLabel.TabIndex = 14
        CreateDateLabel.Text = "Create Date:"
        '
        'ExpireDateLabel
        '
        ExpireDateLabel.AutoSize = True
        ExpireDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ExpireDateLabel.Location = New System.Drawing.Point(73, 102)
        ExpireDateLabel.Name = "ExpireDateLabel"
        ExpireDateLabel.Size = New System.Drawing.Size(98, 13)
        ExpireDateLabel.TabIndex = 16
        ExpireDateLabel.Text = "Expiration Date:"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = ""
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'TransactionAdapter
        '
        Me.TransactionAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.TransactionAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Transactions", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TranID", "TranID"), New System.Data.Common.DataColumnMapping("CertID", "CertID"), New System.Data.Common.DataColumnMapping("ClientID", "ClientID"), New System.Data.Common.DataColumnMapping("TxnDate", "TxnDate"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Purchase", "Purchase"), New System.Data.Common.DataColumnMapping("Redeemed", "Redeemed")})})
        '
        'TransactionsDataGridView
        '
        Me.TransactionsDataGridView.AllowUserToAddRows = False
        Me.TransactionsDataGridView.AllowUserToDeleteRows = False
        Me.TransactionsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TransactionsDataGridView.AutoGenerateColumns = False
        Me.TransactionsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TranIDDataGridViewTextBoxColumn, Me.CertIDDataGridViewTextBoxColumn, Me.ClientIDDataGridViewTextBoxColumn, Me.TxnDateDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.PurchaseDataGridViewTextBoxColumn, Me.RedeemedDataGridViewTextBoxColumn, Me.PrePaidQty})
        Me.TransactionsDataGridView.DataSource = Me.TransactionQueryBindingSource
        Me.TransactionsDataGridView.Location = New System.Drawing.Point(-1, 151)
        Me.TransactionsDataGridView.Name = "TransactionsDataGridView"
        Me.TransactionsDataGridView.ReadOnly = True
        Me.TransactionsDataGridView.Size = New System.Drawing.Size(584, 382)
        Me.TransactionsDataGridView.TabIndex = 1
        '
        'TranIDDataGridViewTextBoxColumn
        '
        Me.TranIDDataGridViewTextBoxColumn.DataPropertyName = "TranID"
        Me.TranIDDataGridViewTextBoxColumn.HeaderText = "TranID"
        Me.TranIDDataGridViewTextBoxColumn.Name = "TranIDDataGridViewTextBoxColumn"
        Me.TranIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.TranIDDataGridViewTextBoxColumn.Visible = False
        '
        'CertIDDataGridViewTextBoxColumn
        '
        Me.CertIDDataGridViewTextBoxColumn.DataPropertyName = "CertID"
        Me.CertIDDataGridViewTextBoxColumn.HeaderText = "CertID"
        Me.CertIDDataGridViewTextBoxColumn.Name = "CertIDDataGridViewTextBoxColumn"
        Me.CertIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.CertIDDataGridViewTextBoxColumn.Visible = False
        '
        'ClientIDDataGridViewTextBoxColumn
        '
        Me.ClientIDDataGridViewTextBoxColumn.DataPropertyName = "ClientID"
        Me.ClientIDDataGridViewTextBoxColumn.HeaderText = "ClientID"
        Me.ClientIDDataGridViewTextBoxColumn.Name = "ClientIDDataGridViewTextBoxColumn"
        Me.ClientIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.ClientIDDataGridViewTextBoxColumn.Visible = False
        '
        'TxnDateDataGridViewTextBoxColumn
        '
        Me.TxnDateDataGridViewTextBoxColumn.DataPropertyName = "TxnDate"
        DataGridViewCellStyle1.Format = ""
        DataGridViewCellStyle1.NullValue = Nothing
        Me.TxnDateDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.TxnDateDataGridViewTextBoxColumn.HeaderText = "TxnDate"
        Me.TxnDateDataGridViewTextBoxColumn.Name = "TxnDateDataGridViewTextBoxColumn"
        Me.TxnDateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.FillWeight = 150.0!
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Width = 150
        '
        'PurchaseDataGridViewTextBoxColumn
        '
        Me.PurchaseDataGridViewTextBoxColumn.DataPropertyName = "Purchase"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = ""
        DataGridViewCellStyle2.NullValue = Nothing
        Me.PurchaseDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.PurchaseDataGridViewTextBoxColumn.HeaderText = "Purchase"
        Me.PurchaseDataGridViewTextBoxColumn.Name = "PurchaseDataGridViewTextBoxColumn"
        Me.PurchaseDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RedeemedDataGridViewTextBoxColumn
        '
        Me.RedeemedDataGridViewTextBoxColumn.DataPropertyName = "Redeemed"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = ""
        DataGridViewCellStyle3.NullValue = Nothing
        Me.RedeemedDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.RedeemedDataGridViewTextBoxColumn.HeaderText = "Redeemed"
        Me.RedeemedDataGridViewTextBoxColumn.Name = "RedeemedDataGridViewTextBoxColumn"
        Me.RedeemedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PrePaidQty
        '
        Me.PrePaidQty.DataPropertyName = "PrePaidQty"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = ""
        Me.PrePaidQty.DefaultCellStyle = DataGridViewCellStyle4
        Me.PrePaidQty.HeaderText = "PrePaidQty"
        Me.PrePaidQty.Name = "PrePaidQty"
        Me.PrePaidQty.ReadOnly = True
        '
        'TransactionQueryBindingSource
        '
        Me.TransactionQueryBindingSource.DataMember = "Transactions"
        Me.TransactionQueryBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(496, 539)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 48)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Close"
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
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = ""
        '
        'DeleteGift
        '
        Me.DeleteGift.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteGift.Enabled = False
        Me.DeleteGift.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteGift.Location = New System.Drawing.Point(346, 539)
        Me.DeleteGift.Name = "DeleteGift"
        Me.DeleteGift.Size = New System.Drawing.Size(144, 48)
        Me.DeleteGift.TabIndex = 5
        Me.DeleteGift.Text = "Erase this Gift Certificate"
        Me.DeleteGift.UseVisualStyleBackColor = True
        '
        'GiftCertsBindingSource
        '
        Me.GiftCertsBindingSource.DataMember = "GiftCerts"
        Me.GiftCertsBindingSource.DataSource = Me.SolvaRex
        '
        'FnameTextBox
        '
        Me.FnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GiftCertsBindingSource, "Fname", True))
        Me.FnameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FnameTextBox.Location = New System.Drawing.Point(161, 23)
        Me.FnameTextBox.Name = "FnameTextBox"
        Me.FnameTextBox.ReadOnly = True
        Me.FnameTextBox.Size = New System.Drawing.Size(200, 20)
        Me.FnameTextBox.TabIndex = 6
        '
        'LnameTextBox
        '
        Me.LnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GiftCertsBindingSource, "Lname", True))
        Me.LnameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnameTextBox.Location = New System.Drawing.Point(369, 23)
        Me.LnameTextBox.Name = "LnameTextBox"
        Me.LnameTextBox.ReadOnly = True
        Me.LnameTextBox.Size = New System.Drawing.Size(200, 20)
        Me.LnameTextBox.TabIndex = 7
        '
        'EmpNameTextBox
        '
        Me.EmpNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GiftCertsBindingSource, "EmpName", True))
        Me.EmpNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpNameTextBox.Location = New System.Drawing.Point(369, 49)
        Me.EmpNameTextBox.Name = "EmpNameTextBox"
        Me.EmpNameTextBox.ReadOnly = True
        Me.EmpNameTextBox.Size = New System.Drawing.Size(200, 20)
        Me.EmpNameTextBox.TabIndex = 9
        '
        'NotesTextBox
        '
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GiftCertsBindingSource, "Notes", True))
        Me.NotesTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesTextBox.Location = New System.Drawing.Point(56, 47)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.ReadOnly = True
        Me.NotesTextBox.Size = New System.Drawing.Size(172, 43)
        Me.NotesTextBox.TabIndex = 11
        '
        'CardNumberTextBox
        '
        Me.CardNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GiftCertsBindingSource, "CardNumber", True))
        Me.CardNumberTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardNumberTextBox.Location = New System.Drawing.Point(15, 23)
        Me.CardNumberTextBox.Name = "CardNumberTextBox"
        Me.CardNumberTextBox.ReadOnly = True
        Me.CardNumberTextBox.Size = New System.Drawing.Size(139, 20)
        Me.CardNumberTextBox.TabIndex = 13
        '
        'createdate
        '
        Me.createdate.AutoSize = True
        Me.createdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.createdate.Location = New System.Drawing.Point(315, 73)
        Me.createdate.Name = "createdate"
        Me.createdate.Size = New System.Drawing.Size(75, 13)
        Me.createdate.TabIndex = 17
        Me.createdate.Text = ""
        '
        'expiredate
        '
        Me.expiredate.Location = New System.Drawing.Point(179, 96)
        Me.expiredate.Name = "expiredate"
        Me.expiredate.Size = New System.Drawing.Size(226, 20)
        Me.expiredate.TabIndex = 19
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(420, 82)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 50)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Change Expiration Date"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GiftCertificateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(583, 588)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.expiredate)
        Me.Controls.Add(Me.createdate)
        Me.Controls.Add(ExpireDateLabel)
        Me.Controls.Add(CreateDateLabel)
        Me.Controls.Add(CardNumberLabel)
        Me.Controls.Add(Me.CardNumberTextBox)
        Me.Controls.Add(NotesLabel)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(EmpNameLabel)
        Me.Controls.Add(Me.EmpNameTextBox)
        Me.Controls.Add(LnameLabel)
        Me.Controls.Add(Me.LnameTextBox)
        Me.Controls.Add(FnameLabel)
        Me.Controls.Add(Me.FnameTextBox)
        Me.Controls.Add(Me.DeleteGift)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TransactionsDataGridView)
        Me.Name = "GiftCertificateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Payments"
        CType(Me.TransactionsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionQueryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GiftCertsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents TransactionAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents TransactionsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TransactionQueryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DeleteGift As System.Windows.Forms.Button
    Friend WithEvents GiftCertsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmpNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CardNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents createdate As System.Windows.Forms.Label
    Friend WithEvents expiredate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TranIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CertIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RedeemedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrePaidQty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
