Namespace ClientTypeUi
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class ClientTypeForm
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing Then
                    If Not (components Is Nothing) Then
                        components.Dispose()
                    End If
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
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
            Me.ClientTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.ClientTypeDataGridView = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
            Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.ClientTypeAdapter = New System.Data.OleDb.OleDbDataAdapter()
            CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ClientTypeDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Panel1.SuspendLayout()
            Me.SuspendLayout()
            '
            'SolvaRex
            '
            Me.SolvaRex.DataSetName = "UniqueCommSchedDataSet"
            Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            '
            'ClientTypeBindingSource
            '
            Me.ClientTypeBindingSource.DataMember = "ClientType"
            Me.ClientTypeBindingSource.DataSource = Me.SolvaRex
            '
            'ClientTypeDataGridView
            '
            Me.ClientTypeDataGridView.AutoGenerateColumns = False
            Me.ClientTypeDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.ClientTypeDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
            Me.ClientTypeDataGridView.DataSource = Me.ClientTypeBindingSource
            Me.ClientTypeDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ClientTypeDataGridView.Location = New System.Drawing.Point(0, 0)
            Me.ClientTypeDataGridView.Name = "ClientTypeDataGridView"
            Me.ClientTypeDataGridView.Size = New System.Drawing.Size(326, 240)
            Me.ClientTypeDataGridView.TabIndex = 1
            '
            'DataGridViewTextBoxColumn2
            '
            Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewTextBoxColumn2.DataPropertyName = "Description"
            Me.DataGridViewTextBoxColumn2.HeaderText = "Client Type"
            Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.btnOK)
            Me.Panel1.Controls.Add(Me.btnCancel)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.Panel1.Location = New System.Drawing.Point(0, 240)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(326, 36)
            Me.Panel1.TabIndex = 2
            '
            'btnOK
            '
            Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnOK.Location = New System.Drawing.Point(158, 6)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(75, 23)
            Me.btnOK.TabIndex = 3
            Me.btnOK.Text = "&Save"
            Me.btnOK.UseVisualStyleBackColor = True
            '
            'btnCancel
            '
            Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnCancel.Location = New System.Drawing.Point(239, 6)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(75, 23)
            Me.btnCancel.TabIndex = 2
            Me.btnCancel.Text = "&Close"
            Me.btnCancel.UseVisualStyleBackColor = True
            '
            'OleDbSelectCommand1
            '
            Me.OleDbSelectCommand1.CommandText = "SELECT RecId, Description FROM ClientType"
            Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
            '
            'OleDbConnection1
            '
            Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
            '
            'OleDbInsertCommand1
            '
            Me.OleDbInsertCommand1.CommandText = "INSERT INTO ClientType(Description) VALUES (?)"
            Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
            Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description")})
            '
            'OleDbUpdateCommand1
            '
            Me.OleDbUpdateCommand1.CommandText = "UPDATE ClientType SET Description = ? WHERE (RecId = ?) AND ((? = 1 AND Descripti" & _
        "on IS NULL) OR (Description = ?))"
            Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
            Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Original_RecId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecId", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Description1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing)})
            '
            'OleDbDeleteCommand1
            '
            Me.OleDbDeleteCommand1.CommandText = "DELETE FROM ClientType WHERE (RecId = ?) AND ((? = 1 AND Description IS NULL) OR " & _
        "(Description = ?))"
            Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
            Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_RecId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecId", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Description1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing)})
            '
            'ClientTypeAdapter
            '
            Me.ClientTypeAdapter.DeleteCommand = Me.OleDbDeleteCommand1
            Me.ClientTypeAdapter.InsertCommand = Me.OleDbInsertCommand1
            Me.ClientTypeAdapter.SelectCommand = Me.OleDbSelectCommand1
            Me.ClientTypeAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ClientType", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RecId", "RecId"), New System.Data.Common.DataColumnMapping("Description", "Description")})})
            Me.ClientTypeAdapter.UpdateCommand = Me.OleDbUpdateCommand1
            '
            'ClientTypeForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(326, 276)
            Me.ControlBox = False
            Me.Controls.Add(Me.ClientTypeDataGridView)
            Me.Controls.Add(Me.Panel1)
            Me.Name = "ClientType"
            Me.Text = "Description Table"
            CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ClientTypeDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel1.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
        Friend WithEvents ClientTypeBindingSource As System.Windows.Forms.BindingSource
        Friend WithEvents ClientTypeDataGridView As System.Windows.Forms.DataGridView
        Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
        Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
        Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
        Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
        Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
        Friend WithEvents ClientTypeAdapter As System.Data.OleDb.OleDbDataAdapter
    End Class
End Namespace
