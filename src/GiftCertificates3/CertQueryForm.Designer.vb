Namespace GiftCertificates3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CertQueryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CertQueryForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.CertQueryAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tblname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbFname = New System.Windows.Forms.TextBox()
        Me.tbCard = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CertQueryDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataView2 = New System.Data.DataView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CertQueryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Client_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardNumbera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreateDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clientnamea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrigAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpirationDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RedeemedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balancea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CertIDa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrePaidQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertQueryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertQueryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.MySettings.Default.uniquegiftConnectionString
        '
        'CertQueryAdapter
        '
        Me.CertQueryAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.CertQueryAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CertQuery", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CertID", "CertID"), New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"), New System.Data.Common.DataColumnMapping("ClientName", "ClientName"), New System.Data.Common.DataColumnMapping("CardNumber", "CardNumber"), New System.Data.Common.DataColumnMapping("Notes", "Notes"), New System.Data.Common.DataColumnMapping("ExpirationDate", "ExpirationDate"), New System.Data.Common.DataColumnMapping("OrigAmount", "OrigAmount"), New System.Data.Common.DataColumnMapping("Redeemed", "Redeemed"), New System.Data.Common.DataColumnMapping("Balance", "Balance"), New System.Data.Common.DataColumnMapping("CreateDate", "CreateDate")})})
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(685, 382)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(151, 59)
        Me.btnOK.TabIndex = 36
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(842, 382)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 59)
        Me.btnCancel.TabIndex = 35
        Me.btnCancel.Text = "Exit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(452, 16)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Right click or DoubleClick Line Item to Modify & Click OK button to bring in the" &
    " Gift Certificate or use this form to search and create a NEW GIFT CERTIFICATE"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(541, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 39)
        Me.Button1.TabIndex = 42
        Me.Button1.Text = "Clear Filter"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Last Name"
        '
        'tblname
        '
        Me.tblname.Location = New System.Drawing.Point(343, 30)
        Me.tblname.Name = "tblname"
        Me.tblname.Size = New System.Drawing.Size(182, 20)
        Me.tblname.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(152, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "First Name"
        '
        'tbFname
        '
        Me.tbFname.Location = New System.Drawing.Point(155, 30)
        Me.tbFname.Name = "tbFname"
        Me.tbFname.Size = New System.Drawing.Size(182, 20)
        Me.tbFname.TabIndex = 1
        '
        'tbCard
        '
        Me.tbCard.Location = New System.Drawing.Point(8, 31)
        Me.tbCard.Name = "tbCard"
        Me.tbCard.Size = New System.Drawing.Size(131, 20)
        Me.tbCard.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "CardNumber"
        '
        'CertQueryDataGridView
        '
        Me.CertQueryDataGridView.AllowUserToAddRows = False
        Me.CertQueryDataGridView.AllowUserToDeleteRows = False
        Me.CertQueryDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CertQueryDataGridView.AutoGenerateColumns = False
        Me.CertQueryDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Client_ID, Me.CardNumbera, Me.CreateDate, Me.Clientnamea, Me.NotesDataGridViewTextBoxColumn, Me.OrigAmountDataGridViewTextBoxColumn, Me.ExpirationDateDataGridViewTextBoxColumn, Me.RedeemedDataGridViewTextBoxColumn, Me.Balancea, Me.CertIDa, Me.PrePaidQty, Me.Description})
        Me.CertQueryDataGridView.DataSource = Me.DataView2
        Me.CertQueryDataGridView.Location = New System.Drawing.Point(12, 81)
        Me.CertQueryDataGridView.MultiSelect = False
        Me.CertQueryDataGridView.Name = "CertQueryDataGridView"
        Me.CertQueryDataGridView.ReadOnly = True
        Me.CertQueryDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CertQueryDataGridView.Size = New System.Drawing.Size(899, 295)
        Me.CertQueryDataGridView.TabIndex = 45
        '
        'DataView2
        '
        Me.DataView2.Table = Me.SolvaRex.CertQuery
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(528, 382)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(151, 59)
        Me.Button2.TabIndex = 46
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CertQueryBindingSource
        '
        Me.CertQueryBindingSource.DataMember = "CertQuery"
        Me.CertQueryBindingSource.DataSource = Me.SolvaRex
        '
        'Client_ID
        '
        Me.Client_ID.DataPropertyName = "Client_ID"
        Me.Client_ID.HeaderText = "Client_ID"
        Me.Client_ID.Name = "Client_ID"
        Me.Client_ID.ReadOnly = True
        Me.Client_ID.Visible = False
        '
        'CardNumbera
        '
        Me.CardNumbera.DataPropertyName = "CardNumber"
        Me.CardNumbera.HeaderText = "Card #"
        Me.CardNumbera.Name = "CardNumbera"
        Me.CardNumbera.ReadOnly = True
        '
        'CreateDate
        '
        Me.CreateDate.DataPropertyName = "CreateDate"
        Me.CreateDate.HeaderText = "CreateDate"
        Me.CreateDate.Name = "CreateDate"
        Me.CreateDate.ReadOnly = True
        '
        'Clientnamea
        '
        Me.Clientnamea.DataPropertyName = "ClientName"
        Me.Clientnamea.HeaderText = "ClientName"
        Me.Clientnamea.Name = "Clientnamea"
        Me.Clientnamea.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn
        '
        Me.NotesDataGridViewTextBoxColumn.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn.Name = "NotesDataGridViewTextBoxColumn"
        Me.NotesDataGridViewTextBoxColumn.ReadOnly = True
        Me.NotesDataGridViewTextBoxColumn.Visible = False
        '
        'OrigAmountDataGridViewTextBoxColumn
        '
        Me.OrigAmountDataGridViewTextBoxColumn.DataPropertyName = "OrigAmount"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.OrigAmountDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.OrigAmountDataGridViewTextBoxColumn.HeaderText = "Amount"
        Me.OrigAmountDataGridViewTextBoxColumn.Name = "OrigAmountDataGridViewTextBoxColumn"
        Me.OrigAmountDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ExpirationDateDataGridViewTextBoxColumn
        '
        Me.ExpirationDateDataGridViewTextBoxColumn.DataPropertyName = "ExpirationDate"
        Me.ExpirationDateDataGridViewTextBoxColumn.HeaderText = "Exp"
        Me.ExpirationDateDataGridViewTextBoxColumn.Name = "ExpirationDateDataGridViewTextBoxColumn"
        Me.ExpirationDateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RedeemedDataGridViewTextBoxColumn
        '
        Me.RedeemedDataGridViewTextBoxColumn.DataPropertyName = "Redeemed"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.RedeemedDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.RedeemedDataGridViewTextBoxColumn.HeaderText = "Redeemed"
        Me.RedeemedDataGridViewTextBoxColumn.Name = "RedeemedDataGridViewTextBoxColumn"
        Me.RedeemedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Balancea
        '
        Me.Balancea.DataPropertyName = "Balance"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Balancea.DefaultCellStyle = DataGridViewCellStyle3
        Me.Balancea.HeaderText = "Balance"
        Me.Balancea.Name = "Balancea"
        Me.Balancea.ReadOnly = True
        '
        'CertIDa
        '
        Me.CertIDa.DataPropertyName = "CertID"
        Me.CertIDa.HeaderText = "CertID"
        Me.CertIDa.Name = "CertIDa"
        Me.CertIDa.ReadOnly = True
        Me.CertIDa.Visible = False
        '
        'PrePaidQty
        '
        Me.PrePaidQty.DataPropertyName = "PrePaidQty"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = Nothing
        Me.PrePaidQty.DefaultCellStyle = DataGridViewCellStyle4
        Me.PrePaidQty.HeaderText = "Qty"
        Me.PrePaidQty.Name = "PrePaidQty"
        Me.PrePaidQty.ReadOnly = True
        Me.PrePaidQty.Width = 50
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        DataGridViewCellStyle5.NullValue = ""
        Me.Description.DefaultCellStyle = DataGridViewCellStyle5
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        '
        'CertQueryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(923, 444)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CertQueryDataGridView)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbCard)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tblname)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbFname)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CertQuerySearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gift Certificates Search - Click Red line below the buttons for instructions"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertQueryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertQueryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents CertQueryBindingSource As BindingSource
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents CertQueryAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents CertID As DataGridViewTextBoxColumn
    Friend WithEvents CardNumber As DataGridViewTextBoxColumn
    Friend WithEvents ClientName As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents balance As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents tblname As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbFname As TextBox
    Friend WithEvents tbCard As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CertQueryDataGridView As DataGridView
    Friend WithEvents DataView2 As DataView
    Friend WithEvents Button2 As Button
    Friend WithEvents Client_ID As DataGridViewTextBoxColumn
    Friend WithEvents CardNumbera As DataGridViewTextBoxColumn
    Friend WithEvents CreateDate As DataGridViewTextBoxColumn
    Friend WithEvents Clientnamea As DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents OrigAmountDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ExpirationDateDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents RedeemedDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Balancea As DataGridViewTextBoxColumn
    Friend WithEvents CertIDa As DataGridViewTextBoxColumn
    Friend WithEvents PrePaidQty As DataGridViewTextBoxColumn
    Friend WithEvents Description As DataGridViewTextBoxColumn
End Class
End Namespace
