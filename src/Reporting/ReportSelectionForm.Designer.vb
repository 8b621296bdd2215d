Namespace Reporting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectionForm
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
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LVService = New System.Windows.Forms.ListView()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.rbService = New System.Windows.Forms.RadioButton()
        Me.rbLastin = New System.Windows.Forms.RadioButton()
        Me.rbphone = New System.Windows.Forms.RadioButton()
        Me.rbName = New System.Windows.Forms.RadioButton()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LVEmp = New System.Windows.Forms.ListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbselemp = New System.Windows.Forms.RadioButton()
        Me.rbAllEmp = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbselectedservice = New System.Windows.Forms.RadioButton()
        Me.rbanyservice = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.ClientTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.LVRetail = New System.Windows.Forms.ListView()
        Me.rbEmp = New System.Windows.Forms.RadioButton()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatePanel.SuspendLayout()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "ValroLixificates"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.DataMember = "Service"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex
        '
        'LVService
        '
        Me.LVService.CheckBoxes = True
        Me.LVService.Enabled = False
        Me.LVService.Location = New System.Drawing.Point(6, 37)
        Me.LVService.Name = "LVService"
        Me.LVService.Size = New System.Drawing.Size(755, 84)
        Me.LVService.TabIndex = 47
        Me.LVService.UseCompatibleStateImageBehavior = False
        Me.LVService.View = System.Windows.Forms.View.List
        '
        'DatePanel
        '
        Me.DatePanel.Controls.Add(Me.rbEmp)
        Me.DatePanel.Controls.Add(Me.rbService)
        Me.DatePanel.Controls.Add(Me.rbLastin)
        Me.DatePanel.Controls.Add(Me.rbphone)
        Me.DatePanel.Controls.Add(Me.rbName)
        Me.DatePanel.Controls.Add(Me.Button12)
        Me.DatePanel.Controls.Add(Me.Label8)
        Me.DatePanel.Controls.Add(Me.Label7)
        Me.DatePanel.Controls.Add(Me.Label3)
        Me.DatePanel.Controls.Add(Me.EndDate)
        Me.DatePanel.Controls.Add(Me.StartDate)
        Me.DatePanel.Controls.Add(Me.Label2)
        Me.DatePanel.Location = New System.Drawing.Point(18, 372)
        Me.DatePanel.Name = "DatePanel"
        Me.DatePanel.Size = New System.Drawing.Size(747, 105)
        Me.DatePanel.TabIndex = 48
        '
        'rbService
        '
        Me.rbService.AutoSize = True
        Me.rbService.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbService.Location = New System.Drawing.Point(388, 67)
        Me.rbService.Name = "rbService"
        Me.rbService.Size = New System.Drawing.Size(68, 17)
        Me.rbService.TabIndex = 55
        Me.rbService.Text = "Service"
        Me.rbService.UseVisualStyleBackColor = True
        '
        'rbLastin
        '
        Me.rbLastin.AutoSize = True
        Me.rbLastin.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLastin.Location = New System.Drawing.Point(281, 68)
        Me.rbLastin.Name = "rbLastin"
        Me.rbLastin.Size = New System.Drawing.Size(77, 17)
        Me.rbLastin.TabIndex = 54
        Me.rbLastin.TabStop = True
        Me.rbLastin.Text = "Last Login"
        Me.rbLastin.UseVisualStyleBackColor = True
        '
        'rbphone
        '
        Me.rbphone.AutoSize = True
        Me.rbphone.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbphone.Location = New System.Drawing.Point(195, 68)
        Me.rbphone.Name = "rbphone"
        Me.rbphone.Size = New System.Drawing.Size(61, 17)
        Me.rbphone.TabIndex = 53
        Me.rbphone.TabStop = True
        Me.rbphone.Text = "Phone"
        Me.rbphone.UseVisualStyleBackColor = True
        '
        'rbName
        '
        Me.rbName.AutoSize = True
        Me.rbName.Checked = True
        Me.rbName.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbName.Location = New System.Drawing.Point(113, 68)
        Me.rbName.Name = "rbName"
        Me.rbName.Size = New System.Drawing.Size(57, 17)
        Me.rbName.TabIndex = 52
        Me.rbName.TabStop = True
        Me.rbName.Text = "Name"
        Me.rbName.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.AutoSize = True
        Me.Button12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Green
        Me.Button12.Location = New System.Drawing.Point(624, 57)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(109, 45)
        Me.Button12.TabIndex = 19
        Me.Button12.Text = "ACCEPT"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 24)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Display By"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Select Period"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(374, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "End Date"
        '
        'EndDate
        '
        Me.EndDate.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate.Location = New System.Drawing.Point(440, 21)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(238, 20)
        Me.EndDate.TabIndex = 9
        '
        'StartDate
        '
        Me.StartDate.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate.Location = New System.Drawing.Point(87, 21)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(238, 20)
        Me.StartDate.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Start Date"
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 24)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Services"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 335)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(322, 24)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Select Technicians (Mandatory) :"
        '
        'LVEmp
        '
        Me.LVEmp.CheckBoxes = True
        Me.LVEmp.Enabled = False
        Me.LVEmp.Location = New System.Drawing.Point(9, 37)
        Me.LVEmp.Name = "LVEmp"
        Me.LVEmp.Size = New System.Drawing.Size(755, 99)
        Me.LVEmp.TabIndex = 51
        Me.LVEmp.UseCompatibleStateImageBehavior = False
        Me.LVEmp.View = System.Windows.Forms.View.List
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbselemp)
        Me.Panel1.Controls.Add(Me.rbAllEmp)
        Me.Panel1.Controls.Add(Me.LVEmp)
        Me.Panel1.Location = New System.Drawing.Point(6, 193)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 139)
        Me.Panel1.TabIndex = 52
        '
        'rbselemp
        '
        Me.rbselemp.AutoSize = True
        Me.rbselemp.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbselemp.Location = New System.Drawing.Point(236, 3)
        Me.rbselemp.Name = "rbselemp"
        Me.rbselemp.Size = New System.Drawing.Size(306, 28)
        Me.rbselemp.TabIndex = 53
        Me.rbselemp.Text = "Selected Technicians Only"
        Me.rbselemp.UseVisualStyleBackColor = True
        '
        'rbAllEmp
        '
        Me.rbAllEmp.AutoSize = True
        Me.rbAllEmp.Checked = True
        Me.rbAllEmp.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAllEmp.Location = New System.Drawing.Point(12, 3)
        Me.rbAllEmp.Name = "rbAllEmp"
        Me.rbAllEmp.Size = New System.Drawing.Size(193, 28)
        Me.rbAllEmp.TabIndex = 52
        Me.rbAllEmp.TabStop = True
        Me.rbAllEmp.Text = "All Technicians"
        Me.rbAllEmp.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbselectedservice)
        Me.Panel2.Controls.Add(Me.rbanyservice)
        Me.Panel2.Controls.Add(Me.LVService)
        Me.Panel2.Location = New System.Drawing.Point(4, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(771, 146)
        Me.Panel2.TabIndex = 53
        '
        'rbselectedservice
        '
        Me.rbselectedservice.AutoSize = True
        Me.rbselectedservice.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbselectedservice.Location = New System.Drawing.Point(233, 6)
        Me.rbselectedservice.Name = "rbselectedservice"
        Me.rbselectedservice.Size = New System.Drawing.Size(287, 28)
        Me.rbselectedservice.TabIndex = 55
        Me.rbselectedservice.Text = "Selected Services Only"
        Me.rbselectedservice.UseVisualStyleBackColor = True
        '
        'rbanyservice
        '
        Me.rbanyservice.AutoSize = True
        Me.rbanyservice.Checked = True
        Me.rbanyservice.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbanyservice.Location = New System.Drawing.Point(9, 3)
        Me.rbanyservice.Name = "rbanyservice"
        Me.rbanyservice.Size = New System.Drawing.Size(134, 28)
        Me.rbanyservice.TabIndex = 54
        Me.rbanyservice.TabStop = True
        Me.rbanyservice.Text = "All Services"
        Me.rbanyservice.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.btn_close)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 522)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(784, 39)
        Me.Panel3.TabIndex = 54
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.AutoSize = True
        Me.Button1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(557, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 29)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "CANCEL"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.AutoSize = True
        Me.btn_close.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_close.ForeColor = System.Drawing.Color.Red
        Me.btn_close.Location = New System.Drawing.Point(666, 5)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(103, 29)
        Me.btn_close.TabIndex = 17
        Me.btn_close.Text = "CLOSE"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'ClientTypeBindingSource
        '
        Me.ClientTypeBindingSource.DataMember = "ClientType"
        Me.ClientTypeBindingSource.DataSource = Me.SolvaRex
        '
        'ClientTypeComboBox
        '
        Me.ClientTypeComboBox.DataSource = Me.ClientTypeBindingSource
        Me.ClientTypeComboBox.DisplayMember = "Name"
        Me.ClientTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientTypeComboBox.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientTypeComboBox.FormattingEnabled = True
        Me.ClientTypeComboBox.Location = New System.Drawing.Point(92, 3)
        Me.ClientTypeComboBox.Name = "ClientTypeComboBox"
        Me.ClientTypeComboBox.Size = New System.Drawing.Size(237, 32)
        Me.ClientTypeComboBox.TabIndex = 55
        Me.ClientTypeComboBox.ValueMember = "ID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(335, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 24)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Filter By Client Type :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(1, 41)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(783, 150)
        Me.TabControl1.TabIndex = 57
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(775, 124)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Services"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(775, 124)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Retail Products (Coming Soon)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.LVRetail)
        Me.Panel4.Location = New System.Drawing.Point(3, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(776, 146)
        Me.Panel4.TabIndex = 54
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(156, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(259, 28)
        Me.RadioButton1.TabIndex = 55
        Me.RadioButton1.Text = "Selected Products Only"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(11, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(106, 28)
        Me.RadioButton2.TabIndex = 54
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "All Items"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'LVRetail
        '
        Me.LVRetail.CheckBoxes = True
        Me.LVRetail.Enabled = False
        Me.LVRetail.Location = New System.Drawing.Point(5, 28)
        Me.LVRetail.Name = "LVRetail"
        Me.LVRetail.Size = New System.Drawing.Size(759, 90)
        Me.LVRetail.TabIndex = 47
        Me.LVRetail.UseCompatibleStateImageBehavior = False
        Me.LVRetail.View = System.Windows.Forms.View.List
        '
        'rbEmp
        '
        Me.rbEmp.AutoSize = True
        Me.rbEmp.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEmp.Location = New System.Drawing.Point(481, 67)
        Me.rbEmp.Name = "rbEmp"
        Me.rbEmp.Size = New System.Drawing.Size(112, 17)
        Me.rbEmp.TabIndex = 56
        Me.rbEmp.Text = "Technicians"
        Me.rbEmp.UseVisualStyleBackColor = True
        '
        'ReportSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ClientTypeComboBox)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DatePanel)
        Me.Name = "rpt_serviceby_Client"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appointments Settings"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatePanel.ResumeLayout(False)
        Me.DatePanel.PerformLayout()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ServiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LVService As System.Windows.Forms.ListView
    Friend WithEvents DatePanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LVEmp As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbselemp As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllEmp As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbselectedservice As System.Windows.Forms.RadioButton
    Friend WithEvents rbanyservice As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ClientTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents LVRetail As System.Windows.Forms.ListView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbService As System.Windows.Forms.RadioButton
    Friend WithEvents rbLastin As System.Windows.Forms.RadioButton
    Friend WithEvents rbphone As System.Windows.Forms.RadioButton
    Friend WithEvents rbName As System.Windows.Forms.RadioButton
    Friend WithEvents rbEmp As System.Windows.Forms.RadioButton
End Class
End Namespace
