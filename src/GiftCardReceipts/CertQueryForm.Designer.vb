Namespace GiftCardReceipts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CertQueryForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CertQueryForm))
        Me.GiftCardReceipt = New C1.C1Report.C1Report()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.GiftCardReceipt58 = New C1.C1Report.C1Report()
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.CertQueryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CertQueryDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GiftCardReceipt582 = New C1.C1Report.C1Report()
        CType(Me.GiftCardReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GiftCardReceipt58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertQueryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertQueryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GiftCardReceipt582, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GiftCardReceipt
        '
        Me.GiftCardReceipt.DataSource.DataObject = Me.SolvaRex
        Me.GiftCardReceipt.ReportDefinition = resources.GetString("GiftCardReceipt.ReportDefinition")
        Me.GiftCardReceipt.ReportName = "GiftCardReceipt"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRexXSD"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GiftCardReceipt58
        '
        Me.GiftCardReceipt58.ReportDefinition = resources.GetString("GiftCardReceipt58.ReportDefinition")
        Me.GiftCardReceipt58.ReportName = "GiftCardReceipt"
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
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
        Me.CertQueryDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CertQueryDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.CertQueryDataGridView.DataSource = Me.CertQueryBindingSource
        Me.CertQueryDataGridView.Location = New System.Drawing.Point(12, 12)
        Me.CertQueryDataGridView.MultiSelect = False
        Me.CertQueryDataGridView.Name = "CertQueryDataGridView"
        Me.CertQueryDataGridView.ReadOnly = True
        Me.CertQueryDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CertQueryDataGridView.Size = New System.Drawing.Size(743, 271)
        Me.CertQueryDataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "fname"
        Me.DataGridViewTextBoxColumn3.HeaderText = "fname"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "lname"
        Me.DataGridViewTextBoxColumn4.HeaderText = "lname"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "amount"
        Me.DataGridViewTextBoxColumn5.HeaderText = "amount"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "transid"
        Me.DataGridViewTextBoxColumn6.HeaderText = "transid"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "transnum"
        Me.DataGridViewTextBoxColumn7.HeaderText = "transnum"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "CertName"
        Me.DataGridViewTextBoxColumn8.HeaderText = "CertName"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Tip"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tip"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(508, 295)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 68)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "PRINT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(639, 295)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 68)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GiftCardReceipt582
        '
        Me.GiftCardReceipt582.ReportDefinition = resources.GetString("GiftCardReceipt582.ReportDefinition")
        Me.GiftCardReceipt582.ReportName = "GiftCardReceipt"
        '
        'Gift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 375)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CertQueryDataGridView)
        Me.Name = "Gift"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gift Card Print"
        CType(Me.GiftCardReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GiftCardReceipt58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertQueryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertQueryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GiftCardReceipt582, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GiftCardReceipt As C1.C1Report.C1Report
    Friend WithEvents GiftCardReceipt58 As C1.C1Report.C1Report
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents CertQueryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CertQueryDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GiftCardReceipt582 As C1.C1Report.C1Report
End Class
End Namespace
