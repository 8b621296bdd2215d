Namespace TicketManagement
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TicketListForm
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
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TicketListForm))
        Me.TknDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WebStat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TknBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.TxnAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.btnok = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.EditAppt = New System.Windows.Forms.Button()
        Me.lblTicketTotal = New System.Windows.Forms.Label()
        Me.btnStats = New System.Windows.Forms.Button()
        Me.btnPrtWorkTk = New System.Windows.Forms.Button()
        Me.btnSync = New System.Windows.Forms.Button()
        Me.BtnAppt = New System.Windows.Forms.Button()
        CType(Me.TknDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TknBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TknDataGridView
        '
        Me.TknDataGridView.AllowUserToAddRows = False
        Me.TknDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TknDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TknDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.TknDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TknDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn22, Me.EmpName, Me.DataGridViewTextBoxColumn4, Me.WebStat, Me.TxnDate})
        Me.TknDataGridView.DataSource = Me.TknBindingSource
        Me.TknDataGridView.Location = New System.Drawing.Point(10, 63)
        Me.TknDataGridView.MultiSelect = False
        Me.TknDataGridView.Name = "TknDataGridView"
        Me.TknDataGridView.ReadOnly = True
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TknDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle35
        DataGridViewCellStyle36.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TknDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle36
        Me.TknDataGridView.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TknDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TknDataGridView.Size = New System.Drawing.Size(918, 423)
        Me.TknDataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TxnDate"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn1.Name = "Time"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 46
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ClientName"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Full Name"
        Me.DataGridViewTextBoxColumn10.Name = "FullName"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Apptdate"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Appt Date"
        Me.DataGridViewTextBoxColumn22.Name = "Apptdate"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 75
        '
        'EmpName
        '
        Me.EmpName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.EmpName.DataPropertyName = "EmpName"
        Me.EmpName.HeaderText = "Employee"
        Me.EmpName.Name = "EmpName"
        Me.EmpName.ReadOnly = True
        Me.EmpName.Width = 129
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TxnID"
        Me.DataGridViewTextBoxColumn4.HeaderText = "TxnID"
        Me.DataGridViewTextBoxColumn4.Name = "TxnID"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'WebStat
        '
        Me.WebStat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.WebStat.DataPropertyName = "WebStat"
        Me.WebStat.HeaderText = "Web"
        Me.WebStat.Name = "WebStat"
        Me.WebStat.ReadOnly = True
        Me.WebStat.Visible = False
        '
        'TxnDate
        '
        Me.TxnDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.TxnDate.DataPropertyName = "Clocked_In"
        Me.TxnDate.HeaderText = "Day"
        Me.TxnDate.Name = "Clocked_In"
        Me.TxnDate.ReadOnly = True
        Me.TxnDate.Width = 77
        '
        'TknBindingSource
        '
        Me.TknBindingSource.DataMember = "Tokens"
        Me.TknBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRexLocal"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxnAdapter
        '
        Me.TxnAdapter.SelectCommand = Me.OleDbCommand8
        Me.TxnAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tkn", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EmpNbr", "EmpNbr"), New System.Data.Common.DataColumnMapping("ClientName", "ClientName"), New System.Data.Common.DataColumnMapping("Apptdate", "Apptdate"), New System.Data.Common.DataColumnMapping("Clocked_In", "Clocked_In"), New System.Data.Common.DataColumnMapping("TxnID", "TxnID"), New System.Data.Common.DataColumnMapping("EmpName", "EmpName"), New System.Data.Common.DataColumnMapping("WebStat", "WebStat")})})
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = resources.GetString("OleDbCommand8.CommandText")
        Me.OleDbCommand8.Connection = Me.dbconn
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'BtnDelete
        '
        Me.BtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDelete.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.ForeColor = System.Drawing.Color.Black
        Me.BtnDelete.Location = New System.Drawing.Point(139, 14)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(150, 43)
        Me.BtnDelete.TabIndex = 62
        Me.BtnDelete.Text = "Remove Appt"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'btnok
        '
        Me.btnok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnok.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnok.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnok.Location = New System.Drawing.Point(486, 503)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(151, 52)
        Me.btnok.TabIndex = 61
        Me.btnok.Text = "Void All"
        Me.btnok.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(643, 503)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(139, 52)
        Me.btnCancel.TabIndex = 60
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(787, 503)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(141, 52)
        Me.Button1.TabIndex = 63
        Me.Button1.Text = "E&xit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(199, 503)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(154, 52)
        Me.Button2.TabIndex = 64
        Me.Button2.Text = "Ticket Checkout"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(359, 503)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(121, 52)
        Me.Button3.TabIndex = 65
        Me.Button3.Text = "Ticket Browse"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'EditAppt
        '
        Me.EditAppt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditAppt.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAppt.ForeColor = System.Drawing.Color.Black
        Me.EditAppt.Location = New System.Drawing.Point(12, 14)
        Me.EditAppt.Name = "EditAppt"
        Me.EditAppt.Size = New System.Drawing.Size(121, 43)
        Me.EditAppt.TabIndex = 66
        Me.EditAppt.Text = "Edit Appt"
        Me.EditAppt.UseVisualStyleBackColor = True
        '
        'lblTicketTotal
        '
        Me.lblTicketTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTicketTotal.AutoSize = True
        Me.lblTicketTotal.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicketTotal.ForeColor = System.Drawing.Color.Green
        Me.lblTicketTotal.Location = New System.Drawing.Point(777, 9)
        Me.lblTicketTotal.Name = "lblTicketTotal"
        Me.lblTicketTotal.Size = New System.Drawing.Size(151, 24)
        Me.lblTicketTotal.TabIndex = 67
        Me.lblTicketTotal.Text = "Ticket-Total: "
        Me.lblTicketTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnStats
        '
        Me.btnStats.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStats.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStats.ForeColor = System.Drawing.Color.Black
        Me.btnStats.Location = New System.Drawing.Point(295, 14)
        Me.btnStats.Name = "btnStats"
        Me.btnStats.Size = New System.Drawing.Size(121, 43)
        Me.btnStats.TabIndex = 68
        Me.btnStats.Text = "Book Info"
        Me.btnStats.UseVisualStyleBackColor = True
        '
        'btnPrtWorkTk
        '
        Me.btnPrtWorkTk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrtWorkTk.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrtWorkTk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrtWorkTk.Location = New System.Drawing.Point(12, 503)
        Me.btnPrtWorkTk.Name = "btnPrtWorkTk"
        Me.btnPrtWorkTk.Size = New System.Drawing.Size(181, 52)
        Me.btnPrtWorkTk.TabIndex = 69
        Me.btnPrtWorkTk.Text = "Print Work Tickets"
        Me.btnPrtWorkTk.UseVisualStyleBackColor = True
        '
        'btnSync
        '
        Me.btnSync.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSync.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSync.ForeColor = System.Drawing.Color.Red
        Me.btnSync.Location = New System.Drawing.Point(422, 14)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(121, 43)
        Me.btnSync.TabIndex = 70
        Me.btnSync.Text = "Sync Web"
        Me.btnSync.UseVisualStyleBackColor = True
        '
        'BtnAppt
        '
        Me.BtnAppt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAppt.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAppt.ForeColor = System.Drawing.Color.Green
        Me.BtnAppt.Location = New System.Drawing.Point(549, 14)
        Me.BtnAppt.Name = "BtnAppt"
        Me.BtnAppt.Size = New System.Drawing.Size(212, 43)
        Me.BtnAppt.TabIndex = 71
        Me.BtnAppt.Text = "Appt Scheduler"
        Me.BtnAppt.UseVisualStyleBackColor = True
        '
        'TicketListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnAppt)
        Me.Controls.Add(Me.btnSync)
        Me.Controls.Add(Me.btnPrtWorkTk)
        Me.Controls.Add(Me.btnStats)
        Me.Controls.Add(Me.lblTicketTotal)
        Me.Controls.Add(Me.TknDataGridView)
        Me.Controls.Add(Me.EditAppt)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrowseAppts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appointments"
        CType(Me.TknDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TknBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents TknBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TknDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TxnAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents btnok As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents EditAppt As System.Windows.Forms.Button
    Friend WithEvents lblTicketTotal As System.Windows.Forms.Label
    Friend WithEvents btnStats As System.Windows.Forms.Button
    Friend WithEvents btnPrtWorkTk As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WebStat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSync As System.Windows.Forms.Button
    Friend WithEvents BtnAppt As System.Windows.Forms.Button
End Class
End Namespace
