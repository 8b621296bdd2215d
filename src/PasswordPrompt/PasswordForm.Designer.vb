Namespace PasswordPrompt
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pass4 = New System.Windows.Forms.TextBox()
        Me.Pass3 = New System.Windows.Forms.TextBox()
        Me.Pass2 = New System.Windows.Forms.TextBox()
        Me.Pass1 = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.errlbl = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.Pass5 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(73, 5)
        Me.Label1.Name = Localization.ResourceStrings.aced(604)
        Me.Label1.Size = New System.Drawing.Size(257, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = Localization.ResourceStrings.aced(328434)
        '
        'Pass4
        '
        Me.Pass4.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass4.Location = New System.Drawing.Point(221, 32)
        Me.Pass4.MaxLength = 1
        Me.Pass4.Name = Localization.ResourceStrings.aced(328504)
        Me.Pass4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass4.Size = New System.Drawing.Size(64, 116)
        Me.Pass4.TabIndex = 8
        '
        'Pass3
        '
        Me.Pass3.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass3.Location = New System.Drawing.Point(151, 32)
        Me.Pass3.MaxLength = 1
        Me.Pass3.Name = Localization.ResourceStrings.aced(328518)
        Me.Pass3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass3.Size = New System.Drawing.Size(64, 116)
        Me.Pass3.TabIndex = 7
        '
        'Pass2
        '
        Me.Pass2.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass2.Location = New System.Drawing.Point(81, 32)
        Me.Pass2.MaxLength = 1
        Me.Pass2.Name = Localization.ResourceStrings.aced(328532)
        Me.Pass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass2.Size = New System.Drawing.Size(64, 116)
        Me.Pass2.TabIndex = 6
        '
        'Pass1
        '
        Me.Pass1.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass1.Location = New System.Drawing.Point(11, 32)
        Me.Pass1.MaxLength = 1
        Me.Pass1.Name = Localization.ResourceStrings.aced(328546)
        Me.Pass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass1.Size = New System.Drawing.Size(64, 116)
        Me.Pass1.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(231, 490)
        Me.OK_Button.Name = Localization.ResourceStrings.aced(310)
        Me.OK_Button.Size = New System.Drawing.Size(91, 91)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Text = Localization.ResourceStrings.aced(376)
        '
        'errlbl
        '
        Me.errlbl.AutoSize = True
        Me.errlbl.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.errlbl.ForeColor = System.Drawing.Color.Red
        Me.errlbl.Location = New System.Drawing.Point(32, 151)
        Me.errlbl.Name = Localization.ResourceStrings.aced(329018)
        Me.errlbl.Size = New System.Drawing.Size(314, 29)
        Me.errlbl.TabIndex = 11
        Me.errlbl.Text = Localization.ResourceStrings.aced(329034)
        Me.errlbl.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(37, 199)
        Me.Button1.Name = Localization.ResourceStrings.aced(1250)
        Me.Button1.Size = New System.Drawing.Size(91, 91)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = Localization.ResourceStrings.aced(12050)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(134, 199)
        Me.Button2.Name = Localization.ResourceStrings.aced(15948)
        Me.Button2.Size = New System.Drawing.Size(91, 91)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = Localization.ResourceStrings.aced(20990)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(231, 199)
        Me.Button3.Name = Localization.ResourceStrings.aced(15918)
        Me.Button3.Size = New System.Drawing.Size(91, 91)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = Localization.ResourceStrings.aced(20996)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(37, 296)
        Me.Button4.Name = Localization.ResourceStrings.aced(15524)
        Me.Button4.Size = New System.Drawing.Size(91, 91)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = Localization.ResourceStrings.aced(21002)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(134, 296)
        Me.Button5.Name = Localization.ResourceStrings.aced(15474)
        Me.Button5.Size = New System.Drawing.Size(91, 91)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = Localization.ResourceStrings.aced(11878)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(231, 296)
        Me.Button6.Name = Localization.ResourceStrings.aced(126164)
        Me.Button6.Size = New System.Drawing.Size(91, 91)
        Me.Button6.TabIndex = 17
        Me.Button6.Text = Localization.ResourceStrings.aced(21008)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(37, 393)
        Me.Button7.Name = Localization.ResourceStrings.aced(135664)
        Me.Button7.Size = New System.Drawing.Size(91, 91)
        Me.Button7.TabIndex = 18
        Me.Button7.Text = Localization.ResourceStrings.aced(21014)
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(134, 393)
        Me.Button8.Name = Localization.ResourceStrings.aced(136508)
        Me.Button8.Size = New System.Drawing.Size(91, 91)
        Me.Button8.TabIndex = 19
        Me.Button8.Text = Localization.ResourceStrings.aced(21020)
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(231, 393)
        Me.Button9.Name = Localization.ResourceStrings.aced(136216)
        Me.Button9.Size = New System.Drawing.Size(91, 91)
        Me.Button9.TabIndex = 20
        Me.Button9.Text = Localization.ResourceStrings.aced(21026)
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(134, 490)
        Me.Button10.Name = Localization.ResourceStrings.aced(184818)
        Me.Button10.Size = New System.Drawing.Size(91, 91)
        Me.Button10.TabIndex = 21
        Me.Button10.Text = Localization.ResourceStrings.aced(444)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(37, 490)
        Me.ButtonClear.Name = Localization.ResourceStrings.aced(329080)
        Me.ButtonClear.Size = New System.Drawing.Size(91, 91)
        Me.ButtonClear.TabIndex = 22
        Me.ButtonClear.Text = Localization.ResourceStrings.aced(329106)
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'Pass5
        '
        Me.Pass5.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass5.Location = New System.Drawing.Point(292, 32)
        Me.Pass5.MaxLength = 1
        Me.Pass5.Name = Localization.ResourceStrings.aced(328420)
        Me.Pass5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass5.Size = New System.Drawing.Size(64, 116)
        Me.Pass5.TabIndex = 23
        '
        'PasswordForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(369, 604)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pass5)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.errlbl)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pass4)
        Me.Controls.Add(Me.Pass3)
        Me.Controls.Add(Me.Pass2)
        Me.Controls.Add(Me.Pass1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = Localization.ResourceStrings.aced(329120)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Localization.ResourceStrings.aced(329120)
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pass4 As System.Windows.Forms.TextBox
    Friend WithEvents Pass3 As System.Windows.Forms.TextBox
    Friend WithEvents Pass2 As System.Windows.Forms.TextBox
    Friend WithEvents Pass1 As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents errlbl As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents Pass5 As System.Windows.Forms.TextBox

End Class
End Namespace
