Namespace Scheduling2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ApptIDLabel As System.Windows.Forms.Label
        Dim DateofApptLabel As System.Windows.Forms.Label
        Dim DurationLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.EmpScheduleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UidTextBox = New System.Windows.Forms.TextBox
        Me.Emp_IDTextBox = New System.Windows.Forms.TextBox
        Me.ApptDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.DurationTextBox = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.cbRecur = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.untilDt = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbWeeks = New System.Windows.Forms.ComboBox
        Me.tbEmployee = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.NotesComboBox = New System.Windows.Forms.ComboBox
        Me.cboDuration = New System.Windows.Forms.ComboBox
        Me.cbAllDay = New System.Windows.Forms.CheckBox
        ApptIDLabel = New System.Windows.Forms.Label
        DateofApptLabel = New System.Windows.Forms.Label
        DurationLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpScheduleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ApptIDLabel
        '
        ApptIDLabel.AutoSize = True
        ApptIDLabel.Location = New System.Drawing.Point(1, 10)
        ApptIDLabel.Name = "ApptIDLabel"
        ApptIDLabel.Size = New System.Drawing.Size(24, 13)
        ApptIDLabel.TabIndex = 1
        ApptIDLabel.Text = "UID"
        '
        'DateofApptLabel
        '
        DateofApptLabel.AutoSize = True
        DateofApptLabel.Location = New System.Drawing.Point(1, 36)
        DateofApptLabel.Name = "DateofApptLabel"
        DateofApptLabel.Size = New System.Drawing.Size(45, 13)
        DateofApptLabel.TabIndex = 2
        DateofApptLabel.Text = "EmpID:"
        '
        'DurationLabel
        '
        DurationLabel.AutoSize = True
        DurationLabel.Location = New System.Drawing.Point(6, 45)
        DurationLabel.Name = "DurationLabel"
        DurationLabel.Size = New System.Drawing.Size(76, 13)
        DurationLabel.TabIndex = 4
        DurationLabel.Text = "Appointment:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(28, 71)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(50, 13)
        Label1.TabIndex = 6
        Label1.Text = "Duration:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(35, 97)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(47, 13)
        Label2.TabIndex = 8
        Label2.Text = "Notes:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(320, 26)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(55, 13)
        Label3.TabIndex = 44
        Label3.Text = "Schedule:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(144, 71)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(46, 13)
        Label4.TabIndex = 47
        Label4.Text = "All Day:"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmpScheduleBindingSource
        '
        Me.EmpScheduleBindingSource.DataMember = "EmpSchedule"
        Me.EmpScheduleBindingSource.DataSource = Me.SolvaRex
        '
        'UidTextBox
        '
        Me.UidTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmpScheduleBindingSource, "Uid", True))
        Me.UidTextBox.Location = New System.Drawing.Point(31, 7)
        Me.UidTextBox.Name = "UidTextBox"
        Me.UidTextBox.Size = New System.Drawing.Size(100, 20)
        Me.UidTextBox.TabIndex = 2
        '
        'Emp_IDTextBox
        '
        Me.Emp_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmpScheduleBindingSource, "Emp_ID", True))
        Me.Emp_IDTextBox.Location = New System.Drawing.Point(52, 33)
        Me.Emp_IDTextBox.Name = "Emp_IDTextBox"
        Me.Emp_IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Emp_IDTextBox.TabIndex = 3
        '
        'ApptDateDateTimePicker
        '
        Me.ApptDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EmpScheduleBindingSource, "ApptDate", True))
        Me.ApptDateDateTimePicker.Location = New System.Drawing.Point(79, 42)
        Me.ApptDateDateTimePicker.Name = "ApptDateDateTimePicker"
        Me.ApptDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.ApptDateDateTimePicker.TabIndex = 5
        '
        'DurationTextBox
        '
        Me.DurationTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmpScheduleBindingSource, "Duration", True))
        Me.DurationTextBox.Location = New System.Drawing.Point(79, 68)
        Me.DurationTextBox.Name = "DurationTextBox"
        Me.DurationTextBox.Size = New System.Drawing.Size(42, 20)
        Me.DurationTextBox.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(314, 402)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 24)
        Me.Button2.TabIndex = 37
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(208, 402)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 24)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cbRecur
        '
        Me.cbRecur.AutoSize = True
        Me.cbRecur.Location = New System.Drawing.Point(6, 184)
        Me.cbRecur.Name = "cbRecur"
        Me.cbRecur.Size = New System.Drawing.Size(115, 17)
        Me.cbRecur.TabIndex = 39
        Me.cbRecur.Text = "Recur Appointment"
        Me.cbRecur.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.untilDt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbWeeks)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(6, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(391, 78)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        '
        'untilDt
        '
        Me.untilDt.Location = New System.Drawing.Point(93, 48)
        Me.untilDt.Name = "untilDt"
        Me.untilDt.Size = New System.Drawing.Size(217, 20)
        Me.untilDt.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Until"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(155, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "weekly"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Repeat every"
        '
        'cbWeeks
        '
        Me.cbWeeks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWeeks.FormattingEnabled = True
        Me.cbWeeks.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cbWeeks.Location = New System.Drawing.Point(93, 16)
        Me.cbWeeks.Name = "cbWeeks"
        Me.cbWeeks.Size = New System.Drawing.Size(54, 21)
        Me.cbWeeks.TabIndex = 0
        '
        'tbEmployee
        '
        Me.tbEmployee.Location = New System.Drawing.Point(79, 7)
        Me.tbEmployee.Name = "tbEmployee"
        Me.tbEmployee.ReadOnly = True
        Me.tbEmployee.Size = New System.Drawing.Size(239, 20)
        Me.tbEmployee.TabIndex = 40
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"5:00", "5:15", "5:30", "5:45", "6:00", "6:15", "6:30", "6:45", "7:00", "7:15", "7:30", "7:45", "8:00", "8:15", "8:30", "8:45", "9:00", "9:15", "9:30", "9:45", "10:00", "10:15", "10:30", "10:45", "11:00", "11:15", "11:30", "11:45", "12:00", "12:15", "12:30", "12:45", "13:00", "13:15", "13:30", "13:45", "14:00", "14:15", "14:30", "14:45", "15:00", "15:15", "15:30", "15:45", "16:00", "16:15", "16:30", "16:45", "17:00", "17:15", "17:30", "17:45", "18:00", "18:15", "18:30", "18:45", "19:0" & _
                "0", "19:15", "19:30", "19:45", "20:00"})
        Me.ComboBox1.Location = New System.Drawing.Point(296, 42)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBox1.TabIndex = 41
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "HH:mm"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(216, 29)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(75, 20)
        Me.DateTimePicker1.TabIndex = 42
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UidTextBox)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(ApptIDLabel)
        Me.Panel1.Controls.Add(Me.Emp_IDTextBox)
        Me.Panel1.Controls.Add(DateofApptLabel)
        Me.Panel1.Location = New System.Drawing.Point(24, 353)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(319, 57)
        Me.Panel1.TabIndex = 43
        '
        'NotesComboBox
        '
        Me.NotesComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.EmpScheduleBindingSource, "Notes", True))
        Me.NotesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NotesComboBox.FormattingEnabled = True
        Me.NotesComboBox.Items.AddRange(New Object() {"", "Appointment", "Blocked Time", "Nonbillable", "Annual Review", "Committee Meeting", "Staff Workshop", "Continuing Education", "Administrative", "Other"})
        Me.NotesComboBox.Location = New System.Drawing.Point(79, 97)
        Me.NotesComboBox.Name = "NotesComboBox"
        Me.NotesComboBox.Size = New System.Drawing.Size(158, 21)
        Me.NotesComboBox.TabIndex = 45
        '
        'cboDuration
        '
        Me.cboDuration.FormattingEnabled = True
        Me.cboDuration.Location = New System.Drawing.Point(79, 67)
        Me.cboDuration.Name = "cboDuration"
        Me.cboDuration.Size = New System.Drawing.Size(59, 21)
        Me.cboDuration.Sorted = True
        Me.cboDuration.TabIndex = 46
        '
        'cbAllDay
        '
        Me.cbAllDay.AutoSize = True
        Me.cbAllDay.Location = New System.Drawing.Point(196, 70)
        Me.cbAllDay.Name = "cbAllDay"
        Me.cbAllDay.Size = New System.Drawing.Size(59, 17)
        Me.cbAllDay.TabIndex = 48
        Me.cbAllDay.Text = "Yes/No"
        Me.cbAllDay.UseVisualStyleBackColor = True
        '
        'AppointmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(417, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbAllDay)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Me.cboDuration)
        Me.Controls.Add(Me.NotesComboBox)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.tbEmployee)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbRecur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.DurationTextBox)
        Me.Controls.Add(DurationLabel)
        Me.Controls.Add(Me.ApptDateDateTimePicker)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmCalEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Make Appointment"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpScheduleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EmpScheduleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UidTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Emp_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApptDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DurationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbRecur As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents untilDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbWeeks As System.Windows.Forms.ComboBox
    Friend WithEvents tbEmployee As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NotesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents cboDuration As System.Windows.Forms.ComboBox
    Friend WithEvents cbAllDay As System.Windows.Forms.CheckBox
End Class
End Namespace
