Namespace ServiceHistoryDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServiceHistoryDialog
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.components = New System.ComponentModel.Container()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.mCerts = New Global.SolvaRex.SolvaRexDataSet()
        Me.TxnBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ServiceHistoryDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Points = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PointsUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnViewTxnDetail = New System.Windows.Forms.Button()
        CType(Me.mCerts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceHistoryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(743, 456)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(101, 34)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&Close"
        '
        'mCerts
        '
        Me.mCerts.DataSetName = "SolvaRex"
        Me.mCerts.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxnBindingSource
        '
        Me.TxnBindingSource.DataMember = "Transactions"
        Me.TxnBindingSource.DataSource = Me.mCerts
        '
        'ServiceHistoryDataGridView
        '
        Me.ServiceHistoryDataGridView.AllowUserToAddRows = False
        Me.ServiceHistoryDataGridView.AllowUserToDeleteRows = False
        Me.ServiceHistoryDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServiceHistoryDataGridView.AutoGenerateColumns = False
        Me.ServiceHistoryDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.TxnID, Me.Department, Me.EmpCode, Me.PaymentType, Me.DataGridViewTextBoxColumn5, Me.Points, Me.PointsUsed})
        Me.ServiceHistoryDataGridView.DataSource = Me.TxnBindingSource
        Me.ServiceHistoryDataGridView.Location = New System.Drawing.Point(1, 0)
        Me.ServiceHistoryDataGridView.MultiSelect = False
        Me.ServiceHistoryDataGridView.Name = "ServiceHistoryDataGridView"
        Me.ServiceHistoryDataGridView.ReadOnly = True
        Me.ServiceHistoryDataGridView.RowHeadersWidth = 10
        Me.ServiceHistoryDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ServiceHistoryDataGridView.Size = New System.Drawing.Size(854, 443)
        Me.ServiceHistoryDataGridView.TabIndex = 41
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TxnDate"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn4.Name = "TxnDate"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        'TxnID
        '
        Me.TxnID.DataPropertyName = "TxnID"
        Me.TxnID.HeaderText = "TxnID"
        Me.TxnID.Name = "TxnID"
        Me.TxnID.ReadOnly = True
        Me.TxnID.Visible = False
        '
        'Department
        '
        Me.Department.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Department.DataPropertyName = "Department"
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        '
        'EmpCode
        '
        Me.EmpCode.DataPropertyName = "EmpCode"
        Me.EmpCode.FillWeight = 50.0!
        Me.EmpCode.HeaderText = "Emp ID"
        Me.EmpCode.Name = "EmpCode"
        Me.EmpCode.ReadOnly = True
        Me.EmpCode.Width = 50
        '
        'PaymentType
        '
        Me.PaymentType.DataPropertyName = "PaymentType"
        Me.PaymentType.HeaderText = "Pmt. Type"
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.ReadOnly = True
        Me.PaymentType.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Cost"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "c"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cost"
        Me.DataGridViewTextBoxColumn5.Name = "Cost"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'Points
        '
        Me.Points.DataPropertyName = "Points"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Points.DefaultCellStyle = DataGridViewCellStyle3
        Me.Points.HeaderText = "Points"
        Me.Points.Name = "Points"
        Me.Points.ReadOnly = True
        Me.Points.Width = 75
        '
        'PointsUsed
        '
        Me.PointsUsed.DataPropertyName = "PointsUsed"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.Format = "c"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.PointsUsed.DefaultCellStyle = DataGridViewCellStyle4
        Me.PointsUsed.HeaderText = "Used"
        Me.PointsUsed.Name = "PointsUsed"
        Me.PointsUsed.ReadOnly = True
        Me.PointsUsed.Width = 70
        '
        'btnViewTxnDetail
        '
        Me.btnViewTxnDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewTxnDetail.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewTxnDetail.ForeColor = System.Drawing.Color.Red
        Me.btnViewTxnDetail.Location = New System.Drawing.Point(1, 456)
        Me.btnViewTxnDetail.Name = "btnViewTxnDetail"
        Me.btnViewTxnDetail.Size = New System.Drawing.Size(723, 37)
        Me.btnViewTxnDetail.TabIndex = 42
        Me.btnViewTxnDetail.Text = "View Transaction Detail"
        Me.btnViewTxnDetail.UseVisualStyleBackColor = True
        '
        'ServiceHistoryDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 502)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btnViewTxnDetail)
        Me.Controls.Add(Me.ServiceHistoryDataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "fmPreviousTxn"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fmPreviousTxn"
        CType(Me.mCerts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceHistoryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents mCerts As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents TxnBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ServiceHistoryDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Points As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PointsUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnViewTxnDetail As System.Windows.Forms.Button
End Class
End Namespace
