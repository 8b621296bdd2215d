Namespace RetailCategories
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RetailCategoryForm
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.RetailCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RetailCategoryDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailCategoryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(171, 249)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 46)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "ΟΚ"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RetailCategoryBindingSource
        '
        Me.RetailCategoryBindingSource.DataMember = "RetailCategory"
        Me.RetailCategoryBindingSource.DataSource = Me.SolvaRex
        '
        'RetailCategoryDataGridView
        '
        Me.RetailCategoryDataGridView.AllowUserToDeleteRows = False
        Me.RetailCategoryDataGridView.AutoGenerateColumns = False
        Me.RetailCategoryDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RetailCategoryDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
        Me.RetailCategoryDataGridView.DataSource = Me.RetailCategoryBindingSource
        Me.RetailCategoryDataGridView.Location = New System.Drawing.Point(11, 28)
        Me.RetailCategoryDataGridView.Name = "RetailCategoryDataGridView"
        Me.RetailCategoryDataGridView.Size = New System.Drawing.Size(300, 199)
        Me.RetailCategoryDataGridView.TabIndex = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "RetailCategory"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Κατηγορίες Ειδών προς Πώληση"
        Me.DataGridViewTextBoxColumn2.Name = "Name"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(244, 249)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 46)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Άκυρο"
        '
        'RetailCategoryForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 307)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.RetailCategoryDataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RetailCategory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Κατηγορίες Ειδών προς Πώληση"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailCategoryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents RetailCategoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RetailCategoryDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
End Namespace
