Imports Localization

Namespace CertificateManager
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CertificateForm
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
        If ResourceStrings.acec(1896) Then Return
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CertificateForm))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.facAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(ResourceStrings.aced(190), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeight = 65
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 30)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = ResourceStrings.aced(24976)
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font(ResourceStrings.aced(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(688, 96)
        Me.DataGridView1.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.HeaderText = ResourceStrings.aced(327264)
        Me.Column1.Name = ResourceStrings.aced(327264)
        Me.Column1.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = ResourceStrings.aced(604)
        Me.Label1.Size = New System.Drawing.Size(284, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = ResourceStrings.aced(345904)
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(492, 144)
        Me.Button1.Name = ResourceStrings.aced(1250)
        Me.Button1.Size = New System.Drawing.Size(92, 25)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = ResourceStrings.aced(327384)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(599, 144)
        Me.Button2.Name = ResourceStrings.aced(15948)
        Me.Button2.Size = New System.Drawing.Size(92, 25)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = ResourceStrings.aced(376)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = ResourceStrings.aced(756)
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = ResourceStrings.aced(346008)
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = ResourceStrings.aced(3234)
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = ResourceStrings.aced(346152)
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17938), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(17938)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(32876), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(32876))})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = ResourceStrings.aced(346272)
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17938), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(17938)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(32876), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(32876)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(21938), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(21454), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(33048), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(32876), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(33084), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(32876), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = ResourceStrings.aced(346646)
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(21938), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(21454), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(33048), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(32876), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(33084), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(32876), System.Data.DataRowVersion.Original, Nothing)})
        '
        'facAdapter
        '
        Me.facAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.facAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.facAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.facAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.aced(2978), ResourceStrings.aced(21406), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.aced(21454), ResourceStrings.aced(21454)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(17938), ResourceStrings.aced(17938)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(32876), ResourceStrings.aced(32876))})})
        Me.facAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject(ResourceStrings.aced(327816)), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Yellow
        Me.imageList1.Images.SetKeyName(0, "")
        Me.imageList1.Images.SetKeyName(1, "")
        Me.imageList1.Images.SetKeyName(2, "")
        Me.imageList1.Images.SetKeyName(3, "")
        Me.imageList1.Images.SetKeyName(4, "")
        Me.imageList1.Images.SetKeyName(5, "")
        '
        'CertificateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(697, 176)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.aced(346966)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.aced(346996)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbSelectCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As OleDb.OleDbCommand
    Friend WithEvents facAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As OleDb.OleDbConnection
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Dim WithEvents imageList1 As ImageList
End Class
End Namespace
