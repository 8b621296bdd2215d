Namespace App.CashDrawer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashDrawerDialog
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
        Me.components = New System.ComponentModel.Container
        Dim CashTakenLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim DrawerAmountLabel As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.CashDrawerMgtBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.HcCashTextBox = New System.Windows.Forms.TextBox
        Me.HcCheckTextBox = New System.Windows.Forms.TextBox
        Me.HcCCTextBox = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tbTotal = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.OpenAmountTextBox = New System.Windows.Forms.TextBox
        CashTakenLabel = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        DrawerAmountLabel = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDrawerMgtBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CashTakenLabel
        '
        CashTakenLabel.AutoSize = True
        CashTakenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CashTakenLabel.ForeColor = System.Drawing.Color.Red
        CashTakenLabel.Location = New System.Drawing.Point(23, 26)
        CashTakenLabel.Name = "CashTakenLabel"
        CashTakenLabel.Size = New System.Drawing.Size(260, 25)
        CashTakenLabel.TabIndex = 42
        CashTakenLabel.Text = "*Total money received today:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.DarkGreen
        Label2.Location = New System.Drawing.Point(24, 90)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(149, 20)
        Label2.TabIndex = 41
        Label2.Text = "Cash taken today:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Navy
        Label1.Location = New System.Drawing.Point(66, 167)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(107, 13)
        Label1.TabIndex = 40
        Label1.Text = "(Credit Card sale)"
        '
        'DrawerAmountLabel
        '
        DrawerAmountLabel.AutoSize = True
        DrawerAmountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DrawerAmountLabel.ForeColor = System.Drawing.Color.Navy
        DrawerAmountLabel.Location = New System.Drawing.Point(87, 130)
        DrawerAmountLabel.Name = "DrawerAmountLabel"
        DrawerAmountLabel.Size = New System.Drawing.Size(86, 13)
        DrawerAmountLabel.TabIndex = 39
        DrawerAmountLabel.Text = "(Ck taken today)"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Navy
        Label6.Location = New System.Drawing.Point(24, 217)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(109, 20)
        Label6.TabIndex = 46
        Label6.Text = "Total Turned in:"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "MerchManagement"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CashDrawerMgtBindingSource
        '
        Me.CashDrawerMgtBindingSource.DataMember = "CashDrawerMgt"
        Me.CashDrawerMgtBindingSource.DataSource = Me.SolvaRex
        '
        'HcCashTextBox
        '
        Me.HcCashTextBox.BackColor = System.Drawing.Color.LemonChiffon
        Me.HcCashTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "HC_Cash", True))
        Me.HcCashTextBox.Location = New System.Drawing.Point(179, 92)
        Me.HcCashTextBox.Name = "HcCashTextBox"
        Me.HcCashTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HcCashTextBox.TabIndex = 2
        Me.HcCashTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HcCheckTextBox
        '
        Me.HcCheckTextBox.BackColor = System.Drawing.Color.LightBlue
        Me.HcCheckTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "HC_Check", True))
        Me.HcCheckTextBox.Location = New System.Drawing.Point(179, 127)
        Me.HcCheckTextBox.Name = "HcCheckTextBox"
        Me.HcCheckTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HcCheckTextBox.TabIndex = 4
        Me.HcCheckTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HcCCTextBox
        '
        Me.HcCCTextBox.BackColor = System.Drawing.Color.LightBlue
        Me.HcCCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "HC_CC", True))
        Me.HcCCTextBox.Location = New System.Drawing.Point(179, 164)
        Me.HcCCTextBox.Name = "HcCCTextBox"
        Me.HcCCTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HcCCTextBox.TabIndex = 6
        Me.HcCCTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnClose.Location = New System.Drawing.Point(160, 274)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(147, 52)
        Me.btnClose.TabIndex = 43
        Me.btnClose.Text = "Save and close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(36, 274)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(115, 52)
        Me.btnCancel.TabIndex = 44
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'tbTotal
        '
        Me.tbTotal.BackColor = System.Drawing.Color.LightGreen
        Me.tbTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotal.Location = New System.Drawing.Point(139, 210)
        Me.tbTotal.Name = "tbTotal"
        Me.tbTotal.ReadOnly = True
        Me.tbTotal.Size = New System.Drawing.Size(140, 31)
        Me.tbTotal.TabIndex = 45
        Me.tbTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(15, 188)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(277, 4)
        Me.Panel1.TabIndex = 47
        '
        'OpenAmountTextBox
        '
        Me.OpenAmountTextBox.BackColor = System.Drawing.Color.LightBlue
        Me.OpenAmountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "OpenAmount", True))
        Me.OpenAmountTextBox.Location = New System.Drawing.Point(179, 60)
        Me.OpenAmountTextBox.Name = "OpenAmountTextBox"
        Me.OpenAmountTextBox.ReadOnly = True
        Me.OpenAmountTextBox.Size = New System.Drawing.Size(100, 20)
        Me.OpenAmountTextBox.TabIndex = 48
        Me.OpenAmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Dim Label8 As System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Navy
        Label8.Location = New System.Drawing.Point(69, 63)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(104, 13)
        Label8.TabIndex = 49
        Label8.Text = "(Opening Amount)"
        '
        'ManageEmployeeCash_Close
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(319, 338)
        Me.ControlBox = False
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.OpenAmountTextBox)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.tbTotal)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(CashTakenLabel)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(DrawerAmountLabel)
        Me.Controls.Add(Me.HcCCTextBox)
        Me.Controls.Add(Me.HcCheckTextBox)
        Me.Controls.Add(Me.HcCashTextBox)
        Me.Name = "ManageEmployeeCash_Close"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Close Register"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDrawerMgtBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents CashDrawerMgtBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HcCashTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HcCheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HcCCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tbTotal As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OpenAmountTextBox As System.Windows.Forms.TextBox
End Class
End Namespace
