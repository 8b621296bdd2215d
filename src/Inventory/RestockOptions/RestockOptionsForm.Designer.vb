Namespace Inventory.RestockOptions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RestockOptionsForm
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
        If Localization.ResourceStrings.IsReady(3352) Then
            Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
            Me.OK_Button = New System.Windows.Forms.Button()
            Me.Cancel_Button = New System.Windows.Forms.Button()
            Me.NewOptionsPanel = New System.Windows.Forms.GroupBox()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.rbManual = New System.Windows.Forms.RadioButton()
            Me.rbMinVal = New System.Windows.Forms.RadioButton()
            Me.rbRestockVal = New System.Windows.Forms.RadioButton()
            Me.Label1 = New System.Windows.Forms.Label()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.TableLayoutPanel1.SuspendLayout()
            Me.NewOptionsPanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'TableLayoutPanel1
            '
            Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TableLayoutPanel1.ColumnCount = 2
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
            Me.TableLayoutPanel1.Location = New System.Drawing.Point(326, 257)
            Me.TableLayoutPanel1.Name = Localization.ResourceStrings.GetString(272)
            Me.TableLayoutPanel1.RowCount = 1
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
            Me.TableLayoutPanel1.TabIndex = 0
            '
            'OK_Button
            '
            Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
            Me.OK_Button.Location = New System.Drawing.Point(3, 3)
            Me.OK_Button.Name = Localization.ResourceStrings.GetString(310)
            Me.OK_Button.Size = New System.Drawing.Size(67, 23)
            Me.OK_Button.TabIndex = 0
            Me.OK_Button.Text = Localization.ResourceStrings.GetString(748)
            '
            'Cancel_Button
            '
            Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
            Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
            Me.Cancel_Button.Name = Localization.ResourceStrings.GetString(346)
            Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
            Me.Cancel_Button.TabIndex = 1
            Me.Cancel_Button.Text = Localization.ResourceStrings.GetString(376)
            '
            'NewOptionsPanel
            '
            Me.NewOptionsPanel.Controls.Add(Me.Label4)
            Me.NewOptionsPanel.Controls.Add(Me.Label3)
            Me.NewOptionsPanel.Controls.Add(Me.rbManual)
            Me.NewOptionsPanel.Controls.Add(Me.rbMinVal)
            Me.NewOptionsPanel.Controls.Add(Me.rbRestockVal)
            Me.NewOptionsPanel.Controls.Add(Me.Label1)
            Me.NewOptionsPanel.Controls.Add(Me.Label2)
            Me.NewOptionsPanel.Location = New System.Drawing.Point(12, 12)
            Me.NewOptionsPanel.Name = Localization.ResourceStrings.GetString(465858)
            Me.NewOptionsPanel.Size = New System.Drawing.Size(458, 229)
            Me.NewOptionsPanel.TabIndex = 28
            Me.NewOptionsPanel.TabStop = False
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.Font = New System.Drawing.Font(Localization.ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label4.ForeColor = System.Drawing.Color.Red
            Me.Label4.Location = New System.Drawing.Point(241, 35)
            Me.Label4.Name = Localization.ResourceStrings.GetString(716)
            Me.Label4.Size = New System.Drawing.Size(98, 13)
            Me.Label4.TabIndex = 6
            Me.Label4.Text = Localization.ResourceStrings.GetString(465892)
            '
            'Label3
            '
            Me.Label3.Location = New System.Drawing.Point(59, 178)
            Me.Label3.Name = Localization.ResourceStrings.GetString(978)
            Me.Label3.Size = New System.Drawing.Size(369, 39)
            Me.Label3.TabIndex = 5
            Me.Label3.Text = Localization.ResourceStrings.GetString(465922)
            '
            'rbManual
            '
            Me.rbManual.AutoSize = True
            Me.rbManual.Font = New System.Drawing.Font(Localization.ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.rbManual.Location = New System.Drawing.Point(18, 158)
            Me.rbManual.Name = Localization.ResourceStrings.GetString(466042)
            Me.rbManual.Size = New System.Drawing.Size(141, 17)
            Me.rbManual.TabIndex = 2
            Me.rbManual.Text = Localization.ResourceStrings.GetString(466062)
            Me.rbManual.UseVisualStyleBackColor = True
            '
            'rbMinVal
            '
            Me.rbMinVal.AutoSize = True
            Me.rbMinVal.Checked = True
            Me.rbMinVal.Font = New System.Drawing.Font(Localization.ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.rbMinVal.ForeColor = System.Drawing.Color.Green
            Me.rbMinVal.Location = New System.Drawing.Point(18, 33)
            Me.rbMinVal.Name = Localization.ResourceStrings.GetString(466104)
            Me.rbMinVal.Size = New System.Drawing.Size(229, 17)
            Me.rbMinVal.TabIndex = 0
            Me.rbMinVal.TabStop = True
            Me.rbMinVal.Text = Localization.ResourceStrings.GetString(466124)
            Me.rbMinVal.UseVisualStyleBackColor = True
            '
            'rbRestockVal
            '
            Me.rbRestockVal.AutoSize = True
            Me.rbRestockVal.Font = New System.Drawing.Font(Localization.ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.rbRestockVal.Location = New System.Drawing.Point(18, 96)
            Me.rbRestockVal.Name = Localization.ResourceStrings.GetString(466196)
            Me.rbRestockVal.Size = New System.Drawing.Size(204, 17)
            Me.rbRestockVal.TabIndex = 1
            Me.rbRestockVal.Text = Localization.ResourceStrings.GetString(466224)
            Me.rbRestockVal.UseVisualStyleBackColor = True
            '
            'Label1
            '
            Me.Label1.Location = New System.Drawing.Point(59, 53)
            Me.Label1.Name = Localization.ResourceStrings.GetString(604)
            Me.Label1.Size = New System.Drawing.Size(389, 38)
            Me.Label1.TabIndex = 3
            Me.Label1.Text = Localization.ResourceStrings.GetString(466290)
            '
            'Label2
            '
            Me.Label2.Location = New System.Drawing.Point(59, 116)
            Me.Label2.Name = Localization.ResourceStrings.GetString(650)
            Me.Label2.Size = New System.Drawing.Size(369, 39)
            Me.Label2.TabIndex = 4
            Me.Label2.Text = Localization.ResourceStrings.GetString(466560)
            '
            'RestockOptionsForm
            '
            Me.AcceptButton = Me.OK_Button
            Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            Me.AutoSize = True
            Me.CancelButton = Me.Cancel_Button
            Me.ClientSize = New System.Drawing.Size(484, 298)
            Me.ControlBox = False
            Me.Controls.Add(Me.NewOptionsPanel)
            Me.Controls.Add(Me.TableLayoutPanel1)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = Localization.ResourceStrings.GetString(466804)
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = Localization.ResourceStrings.GetString(466824)
            Me.TableLayoutPanel1.ResumeLayout(False)
            Me.NewOptionsPanel.ResumeLayout(False)
            Me.NewOptionsPanel.PerformLayout()
            Me.ResumeLayout(False)

        End If
    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents NewOptionsPanel As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents rbManual As RadioButton
    Friend WithEvents rbMinVal As RadioButton
    Friend WithEvents rbRestockVal As RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As Label
End Class
End Namespace
