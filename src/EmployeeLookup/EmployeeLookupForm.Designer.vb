Namespace EmployeeLookup
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeLookupForm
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
        Dim Label2 As System.Windows.Forms.Label
        Me.components = New System.ComponentModel.Container()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NameListBox = New System.Windows.Forms.ListBox()
        Me.EntryPanel = New System.Windows.Forms.Panel()
        Me.Pass5 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pass4 = New System.Windows.Forms.TextBox()
        Me.Pass3 = New System.Windows.Forms.TextBox()
        Me.Pass2 = New System.Windows.Forms.TextBox()
        Me.Pass1 = New System.Windows.Forms.TextBox()
        Me.Back_Button = New System.Windows.Forms.Button()
        Label2 = New System.Windows.Forms.Label()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EntryPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(32, 21)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(252, 13)
        Label2.TabIndex = 2
        Label2.Text = "Select You Name and Enter Your PIN Number"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(199, 263)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(97, 71)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&OK"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'NameListBox
        '
        Me.NameListBox.DataSource = Me.EmployeeBindingSource
        Me.NameListBox.DisplayMember = "sEmpName"
        Me.NameListBox.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameListBox.FormattingEnabled = True
        Me.NameListBox.ItemHeight = 20
        Me.NameListBox.Location = New System.Drawing.Point(26, 46)
        Me.NameListBox.Name = "NameListBox"
        Me.NameListBox.Size = New System.Drawing.Size(270, 184)
        Me.NameListBox.TabIndex = 3
        Me.NameListBox.ValueMember = "sLoginCode"
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.EntryPanel.Controls.Add(Me.Pass5)
        Me.EntryPanel.Controls.Add(Me.Label1)
        Me.EntryPanel.Controls.Add(Me.Pass4)
        Me.EntryPanel.Controls.Add(Me.Pass3)
        Me.EntryPanel.Controls.Add(Me.Pass2)
        Me.EntryPanel.Controls.Add(Me.Pass1)
        Me.EntryPanel.Location = New System.Drawing.Point(26, 46)
        Me.EntryPanel.Name = "EntryPanel"
        Me.EntryPanel.Size = New System.Drawing.Size(270, 184)
        Me.EntryPanel.TabIndex = 4
        Me.EntryPanel.Visible = False
        '
        'Pass5
        '
        Me.Pass5.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass5.Location = New System.Drawing.Point(209, 78)
        Me.Pass5.MaxLength = 1
        Me.Pass5.Name = "Pass5"
        Me.Pass5.Size = New System.Drawing.Size(41, 44)
        Me.Pass5.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(249, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Enter Your 5-Digit Employee ID Number"
        '
        'Pass4
        '
        Me.Pass4.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass4.Location = New System.Drawing.Point(162, 78)
        Me.Pass4.MaxLength = 1
        Me.Pass4.Name = "Pass4"
        Me.Pass4.Size = New System.Drawing.Size(41, 44)
        Me.Pass4.TabIndex = 3
        '
        'Pass3
        '
        Me.Pass3.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass3.Location = New System.Drawing.Point(115, 78)
        Me.Pass3.MaxLength = 1
        Me.Pass3.Name = "Pass3"
        Me.Pass3.Size = New System.Drawing.Size(41, 44)
        Me.Pass3.TabIndex = 2
        '
        'Pass2
        '
        Me.Pass2.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass2.Location = New System.Drawing.Point(68, 78)
        Me.Pass2.MaxLength = 1
        Me.Pass2.Name = "Pass2"
        Me.Pass2.Size = New System.Drawing.Size(41, 44)
        Me.Pass2.TabIndex = 1
        '
        'Pass1
        '
        Me.Pass1.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pass1.Location = New System.Drawing.Point(21, 78)
        Me.Pass1.MaxLength = 1
        Me.Pass1.Name = "Pass1"
        Me.Pass1.Size = New System.Drawing.Size(41, 44)
        Me.Pass1.TabIndex = 0
        '
        'Back_Button
        '
        Me.Back_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Back_Button.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Back_Button.Location = New System.Drawing.Point(26, 263)
        Me.Back_Button.Name = "Back_Button"
        Me.Back_Button.Size = New System.Drawing.Size(97, 71)
        Me.Back_Button.TabIndex = 5
        Me.Back_Button.Text = "&Back"
        '
        'EmployeeLookupForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(316, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.EntryPanel)
        Me.Controls.Add(Me.Back_Button)
        Me.Controls.Add(Me.NameListBox)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmployeeLookupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Which Employee Are You ?"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NameListBox As System.Windows.Forms.ListBox
    Friend WithEvents EntryPanel As System.Windows.Forms.Panel
    Friend WithEvents Pass1 As System.Windows.Forms.TextBox
    Friend WithEvents Pass4 As System.Windows.Forms.TextBox
    Friend WithEvents Pass3 As System.Windows.Forms.TextBox
    Friend WithEvents Pass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pass5 As System.Windows.Forms.TextBox
    Friend WithEvents Back_Button As System.Windows.Forms.Button

End Class
End Namespace
