Namespace DeletionDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeleteApptDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.rbDelAppt = New System.Windows.Forms.RadioButton()
        Me.lblApptInfo = New System.Windows.Forms.Label()
        Me.rbDelAll = New System.Windows.Forms.RadioButton()
        Me.RBdel2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(190, 156)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Yes To All"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'rbDelAppt
        '
        Me.rbDelAppt.AutoSize = True
        Me.rbDelAppt.Checked = True
        Me.rbDelAppt.Location = New System.Drawing.Point(20, 17)
        Me.rbDelAppt.Name = "rbDelAppt"
        Me.rbDelAppt.Size = New System.Drawing.Size(139, 17)
        Me.rbDelAppt.TabIndex = 1
        Me.rbDelAppt.TabStop = True
        Me.rbDelAppt.Text = "&Delete Appointment only"
        Me.rbDelAppt.UseVisualStyleBackColor = True
        '
        'lblApptInfo
        '
        Me.lblApptInfo.Location = New System.Drawing.Point(12, 9)
        Me.lblApptInfo.Name = "lblApptInfo"
        Me.lblApptInfo.Size = New System.Drawing.Size(324, 36)
        Me.lblApptInfo.TabIndex = 2
        Me.lblApptInfo.Text = "Label1"
        '
        'rbDelAll
        '
        Me.rbDelAll.AutoSize = True
        Me.rbDelAll.Location = New System.Drawing.Point(20, 63)
        Me.rbDelAll.Name = "rbDelAll"
        Me.rbDelAll.Size = New System.Drawing.Size(253, 17)
        Me.rbDelAll.TabIndex = 3
        Me.rbDelAll.TabStop = True
        Me.rbDelAll.Text = "Delete All &Appointments in series < this date"
        Me.rbDelAll.UseVisualStyleBackColor = True
        '
        'RBdel2
        '
        Me.RBdel2.AutoSize = True
        Me.RBdel2.Location = New System.Drawing.Point(20, 40)
        Me.RBdel2.Name = "RBdel2"
        Me.RBdel2.Size = New System.Drawing.Size(133, 17)
        Me.RBdel2.TabIndex = 4
        Me.RBdel2.TabStop = True
        Me.RBdel2.Text = "Delete two appts only"
        Me.RBdel2.UseVisualStyleBackColor = True
        Me.RBdel2.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBdel2)
        Me.GroupBox1.Controls.Add(Me.rbDelAll)
        Me.GroupBox1.Controls.Add(Me.rbDelAppt)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(298, 92)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'DeleteApptDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(348, 197)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblApptInfo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "iYesNoToAll"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Delete Appointment"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents rbDelAppt As System.Windows.Forms.RadioButton
    Friend WithEvents lblApptInfo As System.Windows.Forms.Label
    Friend WithEvents rbDelAll As System.Windows.Forms.RadioButton
    Friend WithEvents RBdel2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As GroupBox
End Class
End Namespace
