Namespace App.CertPurge
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CertPurgeForm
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
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lastin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Fetchem = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PurgeEm = New System.Windows.Forms.Button()
        Me.PurgeProgress = New System.Windows.Forms.ProgressBar()
        Me.ApptClean = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Yu Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(138, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(384, 29)
        Me.DateTimePicker1.TabIndex = 0
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'ClientDataGridView
        '
        ' A read-only list: no add row (Mono's grid with one does not show rows that arrive after it).
        Me.ClientDataGridView.AllowUserToAddRows = False
        Me.ClientDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClientDataGridView.AutoGenerateColumns = False
        Me.ClientDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ClientDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Lastin})
        Me.ClientDataGridView.DataSource = Me.ClientBindingSource
        Me.ClientDataGridView.Location = New System.Drawing.Point(12, 100)
        Me.ClientDataGridView.Name = "ClientDataGridView"
        Me.ClientDataGridView.ReadOnly = True
        Me.ClientDataGridView.Size = New System.Drawing.Size(648, 265)
        Me.ClientDataGridView.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Client_ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Client_ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Client_Name"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Client_Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Client_Status"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Client_Status"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'Lastin
        '
        Me.Lastin.DataPropertyName = "Lastin"
        Me.Lastin.HeaderText = "Lastin"
        Me.Lastin.Name = "Lastin"
        Me.Lastin.ReadOnly = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Yu Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(571, 373)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 34)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Fetchem
        '
        Me.Fetchem.Font = New System.Drawing.Font("Yu Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fetchem.Location = New System.Drawing.Point(19, 47)
        Me.Fetchem.Name = "Fetchem"
        Me.Fetchem.Size = New System.Drawing.Size(139, 34)
        Me.Fetchem.TabIndex = 5
        Me.Fetchem.Text = "Look for Clients"
        Me.Fetchem.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Yu Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 373)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Clients Eligible"
        '
        'PurgeEm
        '
        Me.PurgeEm.Enabled = False
        Me.PurgeEm.Font = New System.Drawing.Font("Yu Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurgeEm.Location = New System.Drawing.Point(164, 47)
        Me.PurgeEm.Name = "PurgeEm"
        Me.PurgeEm.Size = New System.Drawing.Size(153, 34)
        Me.PurgeEm.TabIndex = 7
        Me.PurgeEm.Text = "Purge Eligible"
        Me.PurgeEm.UseVisualStyleBackColor = True
        '
        'PurgeProgress
        '
        Me.PurgeProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PurgeProgress.Location = New System.Drawing.Point(116, 382)
        Me.PurgeProgress.Name = "PurgeProgress"
        Me.PurgeProgress.Size = New System.Drawing.Size(441, 22)
        Me.PurgeProgress.TabIndex = 8
        '
        'ApptClean
        '
        Me.ApptClean.Font = New System.Drawing.Font("Yu Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApptClean.Location = New System.Drawing.Point(323, 47)
        Me.ApptClean.Name = "ApptClean"
        Me.ApptClean.Size = New System.Drawing.Size(164, 34)
        Me.ApptClean.TabIndex = 9
        Me.ApptClean.Text = "Clean Appointments"
        Me.ApptClean.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Yu Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(493, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(164, 34)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Origin File Clean"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CertPurgeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 416)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ApptClean)
        Me.Controls.Add(Me.PurgeProgress)
        Me.Controls.Add(Me.PurgeEm)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Fetchem)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ClientDataGridView)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Name = "CertPurgeForm"
        Me.Text = "Clean Slate for TXN Clear"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ClientBindingSource As BindingSource
    Friend WithEvents ClientDataGridView As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents Lastin As DataGridViewTextBoxColumn
    Friend WithEvents Fetchem As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents PurgeEm As Button
    Friend WithEvents PurgeProgress As ProgressBar
    Friend WithEvents ApptClean As Button
    Friend WithEvents Button2 As Button
End Class
End Namespace
