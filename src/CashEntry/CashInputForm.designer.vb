Namespace CashEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashInputForm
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
        Dim Label1 As System.Windows.Forms.Label
        If Global.Localization.ResourceStrings.acec(0) Then
            Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
            Me.OK_Button = New System.Windows.Forms.Button()
            Me.Cancel_Button = New System.Windows.Forms.Button()
            Me.PictureBox1 = New System.Windows.Forms.PictureBox()
            Me.CashTextBox = New System.Windows.Forms.TextBox()
            Label1 = New System.Windows.Forms.Label()
            Me.TableLayoutPanel1.SuspendLayout()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'Label1
            '
            Label1.AutoSize = True
            Label1.Font = New System.Drawing.Font(Global.Localization.ResourceStrings.aced(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Label1.Location = New System.Drawing.Point(12, 133)
            Label1.Name = Global.Localization.ResourceStrings.aced(234)
            Label1.Size = New System.Drawing.Size(71, 20)
            Label1.TabIndex = 2
            Label1.Text = Global.Localization.ResourceStrings.aced(256)
            Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TableLayoutPanel1
            '
            Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TableLayoutPanel1.ColumnCount = 2
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
            Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
            Me.TableLayoutPanel1.Location = New System.Drawing.Point(319, 263)
            Me.TableLayoutPanel1.Name = Global.Localization.ResourceStrings.aced(272)
            Me.TableLayoutPanel1.RowCount = 1
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.TableLayoutPanel1.Size = New System.Drawing.Size(265, 74)
            Me.TableLayoutPanel1.TabIndex = 0
            '
            'OK_Button
            '
            Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
            Me.OK_Button.Enabled = False
            Me.OK_Button.Font = New System.Drawing.Font(Global.Localization.ResourceStrings.aced(190), 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OK_Button.Location = New System.Drawing.Point(3, 10)
            Me.OK_Button.Name = Global.Localization.ResourceStrings.aced(310)
            Me.OK_Button.Size = New System.Drawing.Size(126, 53)
            Me.OK_Button.TabIndex = 0
            Me.OK_Button.Text = Global.Localization.ResourceStrings.aced(332)
            '
            'Cancel_Button
            '
            Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
            Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Cancel_Button.Font = New System.Drawing.Font(Global.Localization.ResourceStrings.aced(190), 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Cancel_Button.Location = New System.Drawing.Point(135, 10)
            Me.Cancel_Button.Name = Global.Localization.ResourceStrings.aced(346)
            Me.Cancel_Button.Size = New System.Drawing.Size(127, 53)
            Me.Cancel_Button.TabIndex = 1
            Me.Cancel_Button.Text = Global.Localization.ResourceStrings.aced(376)
            '
            'PictureBox1
            '
            Me.PictureBox1.Image = CType(Global.App.Resources.AppResources.unique, System.Drawing.Image)
            Me.PictureBox1.Location = New System.Drawing.Point(259, 12)
            Me.PictureBox1.Name = Global.Localization.ResourceStrings.aced(392)
            Me.PictureBox1.Size = New System.Drawing.Size(325, 242)
            Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
            Me.PictureBox1.TabIndex = 1
            Me.PictureBox1.TabStop = False
            '
            'CashTextBox
            '
            Me.CashTextBox.Font = New System.Drawing.Font(Global.Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CashTextBox.Location = New System.Drawing.Point(100, 127)
            Me.CashTextBox.Name = Global.Localization.ResourceStrings.aced(418)
            Me.CashTextBox.Size = New System.Drawing.Size(122, 29)
            Me.CashTextBox.TabIndex = 0
            Me.CashTextBox.Text = Global.Localization.ResourceStrings.aced(444)
            Me.CashTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'CashInputForm
            '
            Me.AcceptButton = Me.OK_Button
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.Cancel_Button
            Me.ClientSize = New System.Drawing.Size(596, 349)
            Me.ControlBox = False
            Me.Controls.Add(Me.CashTextBox)
            Me.Controls.Add(Label1)
            Me.Controls.Add(Me.PictureBox1)
            Me.Controls.Add(Me.TableLayoutPanel1)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = Global.Localization.ResourceStrings.aced(450)
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = Global.Localization.ResourceStrings.aced(480)
            Me.TableLayoutPanel1.ResumeLayout(False)
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End If
    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CashTextBox As System.Windows.Forms.TextBox
End Class
End Namespace
