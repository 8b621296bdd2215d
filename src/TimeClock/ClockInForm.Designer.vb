Namespace TimeClock
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClockInForm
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
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClockInForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.EmpTimeClockBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClockTimeDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.EmpTimeClockAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.EmpDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.InRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.rbOut = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.EmpCodeTextBox = New System.Windows.Forms.TextBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.EmpDropDownPanel = New System.Windows.Forms.Panel()
        Me.EmpPanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpTimeClockBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmpDropDownPanel.SuspendLayout()
        Me.EmpPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(14, 38)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(38, 13)
        Label40.TabIndex = 2
        Label40.Text = "Name:"
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(55, 12)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(59, 13)
        Label41.TabIndex = 8
        Label41.Text = "Employee:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(164, 225)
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
        Me.OK_Button.Text = "&Punch"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "&Close"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "Certificates"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'NameComboBox
        '
        Me.NameComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.EmpTimeClockBindingSource, "Emp_ID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NameComboBox.DataSource = Me.EmployeeBindingSource
        Me.NameComboBox.DisplayMember = "EmpFullName"
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(56, 35)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(210, 21)
        Me.NameComboBox.TabIndex = 3
        Me.NameComboBox.ValueMember = "Emp_ID"
        '
        'EmpTimeClockBindingSource
        '
        Me.EmpTimeClockBindingSource.DataMember = "EmpTimeClock"
        Me.EmpTimeClockBindingSource.DataSource = Me.SolvaRex
        '
        'ClockTimeDateTimePicker
        '
        Me.ClockTimeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EmpTimeClockBindingSource, "ClockTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Date.Today))
        Me.ClockTimeDateTimePicker.Enabled = False
        Me.ClockTimeDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClockTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.ClockTimeDateTimePicker.Location = New System.Drawing.Point(12, 199)
        Me.ClockTimeDateTimePicker.Name = "ClockTimeDateTimePicker"
        Me.ClockTimeDateTimePicker.Size = New System.Drawing.Size(103, 29)
        Me.ClockTimeDateTimePicker.TabIndex = 4
        Me.ClockTimeDateTimePicker.Visible = False
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmpTimeClockAdapter
        '
        Me.EmpTimeClockAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpTimeClockAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpTimeClockAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpTimeClockAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmpTimeClock", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("uid", "uid"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("ClockTime", "ClockTime"), New System.Data.Common.DataColumnMapping("INorOut", "INorOut")})})
        Me.EmpTimeClockAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_uid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ClockTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ClockTime1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_INorOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_INorOut1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO [EmpTimeClock] ([Emp_ID], [ClockTime], [INorOut]) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("ClockTime", System.Data.OleDb.OleDbType.[Date], 0, "ClockTime"), New System.Data.OleDb.OleDbParameter("INorOut", System.Data.OleDb.OleDbType.VarWChar, 0, "INorOut")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT uid, Emp_ID, ClockTime, INorOut FROM EmpTimeClock WHERE ClockTim" & _
    "e is null"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("ClockTime", System.Data.OleDb.OleDbType.[Date], 0, "ClockTime"), New System.Data.OleDb.OleDbParameter("INorOut", System.Data.OleDb.OleDbType.VarWChar, 0, "INorOut"), New System.Data.OleDb.OleDbParameter("Original_uid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ClockTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ClockTime1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_INorOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_INorOut1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT        Emp_ID, EmpFullName, Software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            Employee" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE [Employee] SET [EmpFullName] = ?, [Software] = ? WHERE (([Emp_ID] = ?) AND ((? = 1 AND [EmpFullName] IS NULL) OR ([EmpFullName] = ?)) AND ((? = 1 AND [Software] IS NULL) OR ([Software] = ?)))"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("EmpFullName", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpFullName"), New System.Data.OleDb.OleDbParameter("Software", System.Data.OleDb.OleDbType.[Boolean], 0, "Software"), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_EmpFullName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpFullName", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_EmpFullName1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpFullName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Software", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Software", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Software1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Software", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM [Employee] WHERE (([Emp_ID] = ?) AND ((? = 1 AND [EmpFullName] IS NULL) OR ([EmpFullName] = ?)) AND ((? = 1 AND [Software] IS NULL) OR ([Software] = ?)))"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_EmpFullName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpFullName", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_EmpFullName1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpFullName", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Software", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Software", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Software1", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Software", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpDataAdapter
        '
        Me.EmpDataAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.EmpDataAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.EmpDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("EmpFullName", "EmpFullName"), New System.Data.Common.DataColumnMapping("Software", "Software")})})
        Me.EmpDataAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'InRadioButton2
        '
        Me.InRadioButton2.AutoSize = True
        Me.InRadioButton2.Checked = True
        Me.InRadioButton2.Location = New System.Drawing.Point(101, 168)
        Me.InRadioButton2.Name = "rbIn"
        Me.InRadioButton2.Size = New System.Drawing.Size(66, 17)
        Me.InRadioButton2.TabIndex = 5
        Me.InRadioButton2.TabStop = True
        Me.InRadioButton2.Text = "Clock IN"
        Me.InRadioButton2.UseVisualStyleBackColor = True
        '
        'rbOut
        '
        Me.rbOut.AutoSize = True
        Me.rbOut.Location = New System.Drawing.Point(188, 168)
        Me.rbOut.Name = "rbOut"
        Me.rbOut.Size = New System.Drawing.Size(72, 17)
        Me.rbOut.TabIndex = 6
        Me.rbOut.Text = "Clock OUT"
        Me.rbOut.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(321, 37)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(4, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(317, 37)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'EmpCodeTextBox
        '
        Me.EmpCodeTextBox.Location = New System.Drawing.Point(120, 9)
        Me.EmpCodeTextBox.MaxLength = 3
        Me.EmpCodeTextBox.Name = "EmpCodeTextBox"
        Me.EmpCodeTextBox.Size = New System.Drawing.Size(74, 20)
        Me.EmpCodeTextBox.TabIndex = 0
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(4, 134)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(313, 24)
        Me.lblText.TabIndex = 9
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EmpDropDownPanel
        '
        Me.EmpDropDownPanel.Controls.Add(Label41)
        Me.EmpDropDownPanel.Controls.Add(Me.EmpCodeTextBox)
        Me.EmpDropDownPanel.Controls.Add(Label40)
        Me.EmpDropDownPanel.Controls.Add(Me.NameComboBox)
        Me.EmpDropDownPanel.Location = New System.Drawing.Point(11, 69)
        Me.EmpDropDownPanel.Name = "EmpDropDownPanel"
        Me.EmpDropDownPanel.Size = New System.Drawing.Size(295, 62)
        Me.EmpDropDownPanel.TabIndex = 10
        '
        'EmpPanel
        '
        Me.EmpPanel.Controls.Add(Me.Label3)
        Me.EmpPanel.Location = New System.Drawing.Point(12, 276)
        Me.EmpPanel.Name = "EmpPanel"
        Me.EmpPanel.Size = New System.Drawing.Size(294, 54)
        Me.EmpPanel.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(288, 31)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ClockInForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(322, 266)
        Me.Controls.Add(Me.EmpPanel)
        Me.Controls.Add(Me.EmpDropDownPanel)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbOut)
        Me.Controls.Add(Me.InRadioButton2)
        Me.Controls.Add(Me.ClockTimeDateTimePicker)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TimePunch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time Punch"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpTimeClockBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmpDropDownPanel.ResumeLayout(False)
        Me.EmpDropDownPanel.PerformLayout()
        Me.EmpPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EmpTimeClockBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClockTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents EmpTimeClockAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents InRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbOut As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EmpCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents EmpDropDownPanel As System.Windows.Forms.Panel
    Friend WithEvents EmpPanel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
End Namespace
