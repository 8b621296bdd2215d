Namespace cs
    <Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class MainForm
        Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer. 
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            ChecklistPanel = New Panel()
            Button1 = New Button()
            Label1 = New Label()
            DataGridView1 = New DataGridView()
            ChecklistPanel.SuspendLayout()
            CType(DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            SuspendLayout()
            '
            'ChecklistPanel
            '
            ChecklistPanel.Controls.Add(DataGridView1)
            ChecklistPanel.Controls.Add(Label1)
            ChecklistPanel.Controls.Add(Button1)
            ChecklistPanel.Location = New Point(381, 52)
            ChecklistPanel.Name = "ChecklistPanel"
            ChecklistPanel.Size = New Size(191, 222)
            ChecklistPanel.TabIndex = 2
            ChecklistPanel.Visible = False
            '
            'Button1
            '
            Button1.Anchor = CType(((AnchorStyles.Bottom Or AnchorStyles.Left) _
                Or AnchorStyles.Right), AnchorStyles)
            Button1.Location = New Point(38, 189)
            Button1.Name = "Button1"
            Button1.Size = New Size(106, 30)
            Button1.TabIndex = 4
            Button1.Text = "CLOSE"
            Button1.UseVisualStyleBackColor = True
            '
            'Label1
            '
            Label1.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
                Or AnchorStyles.Right), AnchorStyles)
            Label1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Label1.Location = New Point(2, 9)
            Label1.Name = "Label1"
            Label1.Size = New Size(186, 21)
            Label1.TabIndex = 5
            Label1.Text = "Label1"
            Label1.TextAlign = ContentAlignment.MiddleCenter
            '
            'DataGridView1
            '
            DataGridView1.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
                Or AnchorStyles.Left) _
                Or AnchorStyles.Right), AnchorStyles)
            DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            DataGridView1.Location = New Point(2, 51)
            DataGridView1.Name = "DataGridView1"
            DataGridView1.Size = New Size(186, 122)
            DataGridView1.TabIndex = 3
            '
            'prepClearCheck
            '
            AutoScaleDimensions = New SizeF(6.0F, 13.0F)
            AutoScaleMode = AutoScaleMode.Font
            ClientSize = New Size(794, 352)
            Controls.Add(ChecklistPanel)
            Name = "prepClearCheck"
            Text = "prepClearCheck"
            ChecklistPanel.ResumeLayout(False)
            CType(DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
            ResumeLayout(False)

        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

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

        Friend WithEvents ChecklistPanel As System.Windows.Forms.Panel
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents Button1 As System.Windows.Forms.Button
        Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

#End Region

    End Class
End Namespace
