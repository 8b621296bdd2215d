Imports Localization

Namespace TipCalculator
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TipCalculatorDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        Try
            If e AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(e)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TipAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblamtdue = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttonOK = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonNo = New System.Windows.Forms.Button()
        Me.tippanel = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tippanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.Location = New System.Drawing.Point(328, 398)
        Me.btnCancel.Name = ResourceStrings.GetString(156122)
        Me.btnCancel.Size = New System.Drawing.Size(135, 45)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = ResourceStrings.GetString(349448)
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(-3, 9)
        Me.Label4.Name = ResourceStrings.GetString(716)
        Me.Label4.Size = New System.Drawing.Size(579, 38)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = ResourceStrings.GetString(519020)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 210)
        Me.Label2.Name = ResourceStrings.GetString(650)
        Me.Label2.Size = New System.Drawing.Size(194, 26)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = ResourceStrings.GetString(391140)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TipAmount
        '
        Me.TipAmount.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipAmount.Location = New System.Drawing.Point(203, 176)
        Me.TipAmount.Name = ResourceStrings.GetString(349298)
        Me.TipAmount.Size = New System.Drawing.Size(218, 62)
        Me.TipAmount.TabIndex = 9
        Me.TipAmount.Text = ResourceStrings.GetString(4934)
        Me.TipAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(45, 147)
        Me.Label3.Name = ResourceStrings.GetString(978)
        Me.Label3.Size = New System.Drawing.Size(152, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = ResourceStrings.GetString(391166)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblamtdue
        '
        Me.lblamtdue.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblamtdue.ForeColor = System.Drawing.Color.Blue
        Me.lblamtdue.Location = New System.Drawing.Point(193, 116)
        Me.lblamtdue.Name = ResourceStrings.GetString(349218)
        Me.lblamtdue.Size = New System.Drawing.Size(240, 53)
        Me.lblamtdue.TabIndex = 13
        Me.lblamtdue.Text = ResourceStrings.GetString(4934)
        Me.lblamtdue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-38, 280)
        Me.Label1.Name = ResourceStrings.GetString(604)
        Me.Label1.Size = New System.Drawing.Size(235, 26)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = ResourceStrings.GetString(391196)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'buttonOK
        '
        Me.buttonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.buttonOK.Enabled = False
        Me.buttonOK.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonOK.ForeColor = System.Drawing.Color.Green
        Me.buttonOK.Location = New System.Drawing.Point(46, 398)
        Me.buttonOK.Name = ResourceStrings.GetString(519052)
        Me.buttonOK.Size = New System.Drawing.Size(135, 45)
        Me.buttonOK.TabIndex = 10
        Me.buttonOK.Text = ResourceStrings.GetString(142588)
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Lime
        Me.lblTotal.Location = New System.Drawing.Point(193, 250)
        Me.lblTotal.Name = ResourceStrings.GetString(391100)
        Me.lblTotal.Size = New System.Drawing.Size(240, 53)
        Me.lblTotal.TabIndex = 22
        Me.lblTotal.Text = ResourceStrings.GetString(4934)
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(3, 9)
        Me.Panel1.Name = ResourceStrings.GetString(2774)
        Me.Panel1.Size = New System.Drawing.Size(125, 50)
        Me.Panel1.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(24, 5)
        Me.Label5.Name = ResourceStrings.GetString(1296)
        Me.Label5.Size = New System.Drawing.Size(82, 40)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = ResourceStrings.GetString(519072)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(4, 65)
        Me.Panel2.Name = ResourceStrings.GetString(2700)
        Me.Panel2.Size = New System.Drawing.Size(125, 50)
        Me.Panel2.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 10)
        Me.Label6.Name = ResourceStrings.GetString(6272)
        Me.Label6.Size = New System.Drawing.Size(109, 30)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = ResourceStrings.GetString(519094)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Location = New System.Drawing.Point(4, 121)
        Me.Panel3.Name = ResourceStrings.GetString(12176)
        Me.Panel3.Size = New System.Drawing.Size(125, 50)
        Me.Panel3.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 10)
        Me.Label7.Name = ResourceStrings.GetString(14810)
        Me.Label7.Size = New System.Drawing.Size(109, 30)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = ResourceStrings.GetString(519102)
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(4, 177)
        Me.Panel4.Name = ResourceStrings.GetString(134924)
        Me.Panel4.Size = New System.Drawing.Size(125, 50)
        Me.Panel4.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 10)
        Me.Label8.Name = ResourceStrings.GetString(5656)
        Me.Label8.Size = New System.Drawing.Size(109, 30)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = ResourceStrings.GetString(519112)
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Location = New System.Drawing.Point(4, 233)
        Me.Panel5.Name = ResourceStrings.GetString(121862)
        Me.Panel5.Size = New System.Drawing.Size(125, 50)
        Me.Panel5.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 10)
        Me.Label9.Name = ResourceStrings.GetString(5634)
        Me.Label9.Size = New System.Drawing.Size(109, 30)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = ResourceStrings.GetString(519122)
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Location = New System.Drawing.Point(4, 289)
        Me.Panel6.Name = ResourceStrings.GetString(137872)
        Me.Panel6.Size = New System.Drawing.Size(125, 50)
        Me.Panel6.TabIndex = 26
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 10)
        Me.Label10.Name = ResourceStrings.GetString(6020)
        Me.Label10.Size = New System.Drawing.Size(109, 30)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = ResourceStrings.GetString(519132)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonNo
        '
        Me.ButtonNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonNo.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNo.ForeColor = System.Drawing.Color.Green
        Me.ButtonNo.Location = New System.Drawing.Point(187, 398)
        Me.ButtonNo.Name = ResourceStrings.GetString(519142)
        Me.ButtonNo.Size = New System.Drawing.Size(135, 45)
        Me.ButtonNo.TabIndex = 27
        Me.ButtonNo.Text = ResourceStrings.GetString(142598)
        Me.ButtonNo.UseVisualStyleBackColor = True
        '
        'tippanel
        '
        Me.tippanel.Controls.Add(Me.Panel6)
        Me.tippanel.Controls.Add(Me.Panel5)
        Me.tippanel.Controls.Add(Me.Panel4)
        Me.tippanel.Controls.Add(Me.Panel3)
        Me.tippanel.Controls.Add(Me.Panel2)
        Me.tippanel.Controls.Add(Me.Panel1)
        Me.tippanel.Location = New System.Drawing.Point(438, 30)
        Me.tippanel.Name = ResourceStrings.GetString(519162)
        Me.tippanel.Size = New System.Drawing.Size(137, 344)
        Me.tippanel.TabIndex = 28
        '
        'TipCalculatorDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(578, 455)
        Me.Controls.Add(Me.tippanel)
        Me.Controls.Add(Me.ButtonNo)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TipAmount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblamtdue)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.buttonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(519182)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ResourceStrings.GetString(519198)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.tippanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TipAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblamtdue As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButtonNo As System.Windows.Forms.Button
    Friend WithEvents tippanel As System.Windows.Forms.Panel
End Class
End Namespace
