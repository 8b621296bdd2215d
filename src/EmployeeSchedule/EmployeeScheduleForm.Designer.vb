Namespace EmployeeSchedule
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EmployeeScheduleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim NameLabel As System.Windows.Forms.Label
        Dim StartLabel As System.Windows.Forms.Label
        Dim EndLabel As System.Windows.Forms.Label
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeScheduleForm))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.NotesComboBox = New System.Windows.Forms.ComboBox()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.dateCB = New System.Windows.Forms.CheckBox()
        Me.TypePanel = New System.Windows.Forms.Panel()
        Me.TypeCB = New System.Windows.Forms.CheckBox()
        Me.DOWCB = New System.Windows.Forms.CheckBox()
        Me.MondayCB = New System.Windows.Forms.CheckBox()
        Me.TuesdayCB = New System.Windows.Forms.CheckBox()
        Me.WednesdayCB = New System.Windows.Forms.CheckBox()
        Me.ThursdayCB = New System.Windows.Forms.CheckBox()
        Me.FridayCB = New System.Windows.Forms.CheckBox()
        Me.SaturdayCB = New System.Windows.Forms.CheckBox()
        Me.SundayCB = New System.Windows.Forms.CheckBox()
        Me.DOWPanel = New System.Windows.Forms.Panel()
        Me.EmpScheduleAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.EmpScheduleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        NameLabel = New System.Windows.Forms.Label()
        StartLabel = New System.Windows.Forms.Label()
        EndLabel = New System.Windows.Forms.Label()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatePanel.SuspendLayout()
        Me.TypePanel.SuspendLayout()
        Me.DOWPanel.SuspendLayout()
        CType(Me.EmpScheduleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NameLabel
        '
        NameLabel.AutoSize = True
        NameLabel.Location = New System.Drawing.Point(18, 19)
        NameLabel.Name = "NameLabel"
        NameLabel.Size = New System.Drawing.Size(87, 13)
        NameLabel.TabIndex = 1
        NameLabel.Text = "Employee Name"
        '
        'StartLabel
        '
        StartLabel.AutoSize = True
        StartLabel.Location = New System.Drawing.Point(6, 4)
        StartLabel.Name = "StartLabel"
        StartLabel.Size = New System.Drawing.Size(55, 13)
        StartLabel.TabIndex = 49
        StartLabel.Text = "Start Date"
        '
        'EndLabel
        '
        EndLabel.AutoSize = True
        EndLabel.Location = New System.Drawing.Point(260, 4)
        EndLabel.Name = "EndLabel"
        EndLabel.Size = New System.Drawing.Size(52, 13)
        EndLabel.TabIndex = 50
        EndLabel.Text = "End Date"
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
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Name", "Name")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM Employee WHERE (Emp_ID = ?) AND ((? = 1 AND Name IS NULL) OR (Name = " &
    "?))"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "SELECT Emp_ID, Name FROM Employee ORDER BY Name"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "UPDATE Employee SET Name = ? WHERE (Emp_ID = ?) AND ((? = 1 AND Name IS NULL) OR " &
    "(Name = ?))"
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'NameComboBox
        '
        Me.NameComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.EmployeeBindingSource, "Name", True))
        Me.NameComboBox.DataSource = Me.EmployeeBindingSource
        Me.NameComboBox.DisplayMember = "Name"
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(21, 35)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(200, 21)
        Me.NameComboBox.TabIndex = 2
        Me.NameComboBox.ValueMember = "Emp_ID"
        '
        'NotesComboBox
        '
        Me.NotesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NotesComboBox.FormattingEnabled = True
        Me.NotesComboBox.Items.AddRange(New Object() {"Lunch", "Vacation/PTO", "Over Time", "Training", "Sick Time", "Flex Time", "Double Shift", "Split Shift", "Work From Home"})
        Me.NotesComboBox.Location = New System.Drawing.Point(9, 9)
        Me.NotesComboBox.Name = "NotesComboBox"
        Me.NotesComboBox.Size = New System.Drawing.Size(158, 21)
        Me.NotesComboBox.TabIndex = 46
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(9, 20)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(227, 20)
        Me.StartDate.TabIndex = 47
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(263, 20)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(227, 20)
        Me.EndDate.TabIndex = 48
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(451, 344)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 24)
        Me.Button2.TabIndex = 50
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(345, 344)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 24)
        Me.Button1.TabIndex = 49
        Me.Button1.Text = "Remove"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DatePanel
        '
        Me.DatePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DatePanel.Controls.Add(EndLabel)
        Me.DatePanel.Controls.Add(StartLabel)
        Me.DatePanel.Controls.Add(Me.EndDate)
        Me.DatePanel.Controls.Add(Me.StartDate)
        Me.DatePanel.Enabled = False
        Me.DatePanel.Location = New System.Drawing.Point(12, 190)
        Me.DatePanel.Name = "DatePanel"
        Me.DatePanel.Size = New System.Drawing.Size(532, 53)
        Me.DatePanel.TabIndex = 51
        '
        'dateCB
        '
        Me.dateCB.AutoSize = True
        Me.dateCB.Location = New System.Drawing.Point(21, 167)
        Me.dateCB.Name = "dateCB"
        Me.dateCB.Size = New System.Drawing.Size(132, 17)
        Me.dateCB.TabIndex = 52
        Me.dateCB.Text = "Remove Date Range"
        Me.dateCB.UseVisualStyleBackColor = True
        '
        'TypePanel
        '
        Me.TypePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TypePanel.Controls.Add(Me.NotesComboBox)
        Me.TypePanel.Enabled = False
        Me.TypePanel.Location = New System.Drawing.Point(12, 104)
        Me.TypePanel.Name = "TypePanel"
        Me.TypePanel.Size = New System.Drawing.Size(532, 42)
        Me.TypePanel.TabIndex = 53
        '
        'TypeCB
        '
        Me.TypeCB.AutoSize = True
        Me.TypeCB.Location = New System.Drawing.Point(21, 81)
        Me.TypeCB.Name = "TypeCB"
        Me.TypeCB.Size = New System.Drawing.Size(158, 17)
        Me.TypeCB.TabIndex = 54
        Me.TypeCB.Text = "Remove Schedule By Type"
        Me.TypeCB.UseVisualStyleBackColor = True
        '
        'DOWCB
        '
        Me.DOWCB.AutoSize = True
        Me.DOWCB.Location = New System.Drawing.Point(21, 264)
        Me.DOWCB.Name = "DOWCB"
        Me.DOWCB.Size = New System.Drawing.Size(155, 17)
        Me.DOWCB.TabIndex = 55
        Me.DOWCB.Text = "Remove Specific Weekdays"
        Me.DOWCB.UseVisualStyleBackColor = True
        '
        'MondayCB
        '
        Me.MondayCB.AutoSize = True
        Me.MondayCB.Location = New System.Drawing.Point(16, 10)
        Me.MondayCB.Name = "MondayCB"
        Me.MondayCB.Size = New System.Drawing.Size(64, 17)
        Me.MondayCB.TabIndex = 56
        Me.MondayCB.Text = "Monday"
        Me.MondayCB.UseVisualStyleBackColor = True
        '
        'TuesdayCB
        '
        Me.TuesdayCB.AutoSize = True
        Me.TuesdayCB.Location = New System.Drawing.Point(86, 10)
        Me.TuesdayCB.Name = "TuesdayCB"
        Me.TuesdayCB.Size = New System.Drawing.Size(67, 17)
        Me.TuesdayCB.TabIndex = 57
        Me.TuesdayCB.Text = "Tuesday"
        Me.TuesdayCB.UseVisualStyleBackColor = True
        '
        'WednesdayCB
        '
        Me.WednesdayCB.AutoSize = True
        Me.WednesdayCB.Location = New System.Drawing.Point(163, 10)
        Me.WednesdayCB.Name = "WednesdayCB"
        Me.WednesdayCB.Size = New System.Drawing.Size(83, 17)
        Me.WednesdayCB.TabIndex = 58
        Me.WednesdayCB.Text = "Wednesday"
        Me.WednesdayCB.UseVisualStyleBackColor = True
        '
        'ThursdayCB
        '
        Me.ThursdayCB.AutoSize = True
        Me.ThursdayCB.Location = New System.Drawing.Point(254, 10)
        Me.ThursdayCB.Name = "ThursdayCB"
        Me.ThursdayCB.Size = New System.Drawing.Size(70, 17)
        Me.ThursdayCB.TabIndex = 59
        Me.ThursdayCB.Text = "Thursday"
        Me.ThursdayCB.UseVisualStyleBackColor = True
        '
        'FridayCB
        '
        Me.FridayCB.AutoSize = True
        Me.FridayCB.Location = New System.Drawing.Point(330, 10)
        Me.FridayCB.Name = "FridayCB"
        Me.FridayCB.Size = New System.Drawing.Size(54, 17)
        Me.FridayCB.TabIndex = 60
        Me.FridayCB.Text = "Friday"
        Me.FridayCB.UseVisualStyleBackColor = True
        '
        'SaturdayCB
        '
        Me.SaturdayCB.AutoSize = True
        Me.SaturdayCB.Location = New System.Drawing.Point(390, 10)
        Me.SaturdayCB.Name = "SaturdayCB"
        Me.SaturdayCB.Size = New System.Drawing.Size(68, 17)
        Me.SaturdayCB.TabIndex = 61
        Me.SaturdayCB.Text = "Saturday"
        Me.SaturdayCB.UseVisualStyleBackColor = True
        '
        'SundayCB
        '
        Me.SundayCB.AutoSize = True
        Me.SundayCB.Location = New System.Drawing.Point(464, 10)
        Me.SundayCB.Name = "SundayCB"
        Me.SundayCB.Size = New System.Drawing.Size(62, 17)
        Me.SundayCB.TabIndex = 62
        Me.SundayCB.Text = "Sunday"
        Me.SundayCB.UseVisualStyleBackColor = True
        '
        'DOWPanel
        '
        Me.DOWPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DOWPanel.Controls.Add(Me.SundayCB)
        Me.DOWPanel.Controls.Add(Me.SaturdayCB)
        Me.DOWPanel.Controls.Add(Me.FridayCB)
        Me.DOWPanel.Controls.Add(Me.ThursdayCB)
        Me.DOWPanel.Controls.Add(Me.WednesdayCB)
        Me.DOWPanel.Controls.Add(Me.TuesdayCB)
        Me.DOWPanel.Controls.Add(Me.MondayCB)
        Me.DOWPanel.Enabled = False
        Me.DOWPanel.Location = New System.Drawing.Point(12, 287)
        Me.DOWPanel.Name = "DOWPanel"
        Me.DOWPanel.Size = New System.Drawing.Size(532, 37)
        Me.DOWPanel.TabIndex = 63
        '
        'EmpScheduleAdapter
        '
        Me.EmpScheduleAdapter.DeleteCommand = Me.OleDbCommand2
        Me.EmpScheduleAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.EmpScheduleAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmpScheduleAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmpSchedule", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("uid", "uid"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("ApptDate", "ApptDate"), New System.Data.Common.DataColumnMapping("Addition_ID", "Addition_ID"), New System.Data.Common.DataColumnMapping("Notes", "Notes")})})
        Me.EmpScheduleAdapter.UpdateCommand = Me.OleDbCommand6
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "DELETE FROM EmpSchedule WHERE ((uid = ?) AND ((? = 1 AND Emp_ID IS NULL) OR (Emp_ID = ?)) AND ((? = 1 AND ApptDate IS NULL) OR (ApptDate = ?)) AND ((? = 1 AND Addition_ID IS NULL) OR (Addition_ID = ?)))"
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ESID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ApptDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ApptDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Addition_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Addition_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Addition_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Addition_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO EmpSchedule(Emp_ID, ApptDate, Addition_ID, Notes) VALUES (?, ?, ?, ?" &
    ")"
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("ApptDate", System.Data.OleDb.OleDbType.[Date], 0, "ApptDate"), New System.Data.OleDb.OleDbParameter("Addition_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Addition_ID"), New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Notes")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT uid, Emp_ID, ApptDate, Addition_ID, Notes FROM EmpSchedule ORDER BY ApptDate"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = "UPDATE EmpSchedule SET Emp_ID = ?, ApptDate = ?, Addition_ID = ?, Notes = ? WHERE ((uid = ?) AND ((? = 1 AND Emp_ID IS NULL) OR (Emp_ID = ?)) AND ((? = 1 AND ApptDate IS NULL) OR (ApptDate = ?)) AND ((? = 1 AND Addition_ID IS NULL) OR (Addition_ID = ?)))"
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("ApptDate", System.Data.OleDb.OleDbType.[Date], 0, "ApptDate"), New System.Data.OleDb.OleDbParameter("Addition_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Addition_ID"), New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Notes"), New System.Data.OleDb.OleDbParameter("Original_ESID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ApptDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ApptDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Addition_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Addition_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Addition_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Addition_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpScheduleBindingSource
        '
        Me.EmpScheduleBindingSource.DataMember = "EmpSchedule"
        Me.EmpScheduleBindingSource.DataSource = Me.SolvaRex
        '
        'EmployeeScheduleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(564, 369)
        Me.ControlBox = False
        Me.Controls.Add(Me.DOWPanel)
        Me.Controls.Add(Me.DOWCB)
        Me.Controls.Add(Me.TypeCB)
        Me.Controls.Add(Me.TypePanel)
        Me.Controls.Add(Me.dateCB)
        Me.Controls.Add(Me.DatePanel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(Me.NameComboBox)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RemoveScheduleDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Remove Schedule"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatePanel.ResumeLayout(False)
        Me.DatePanel.PerformLayout()
        Me.TypePanel.ResumeLayout(False)
        Me.DOWPanel.ResumeLayout(False)
        Me.DOWPanel.PerformLayout()
        CType(Me.EmpScheduleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OleDbConnection1 As OleDb.OleDbConnection
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EmpAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As OleDb.OleDbCommand
    Friend WithEvents EmployeeBindingSource As BindingSource
    Friend WithEvents NameComboBox As ComboBox
    Friend WithEvents NotesComboBox As ComboBox
    Friend WithEvents StartDate As DateTimePicker
    Friend WithEvents EndDate As DateTimePicker
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents DatePanel As Panel
    Friend WithEvents dateCB As CheckBox
    Friend WithEvents TypePanel As Panel
    Friend WithEvents TypeCB As CheckBox
    Friend WithEvents DOWCB As CheckBox
    Friend WithEvents MondayCB As CheckBox
    Friend WithEvents TuesdayCB As CheckBox
    Friend WithEvents WednesdayCB As CheckBox
    Friend WithEvents ThursdayCB As CheckBox
    Friend WithEvents FridayCB As CheckBox
    Friend WithEvents SaturdayCB As CheckBox
    Friend WithEvents SundayCB As CheckBox
    Friend WithEvents DOWPanel As Panel
    Friend WithEvents EmpScheduleAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As OleDb.OleDbCommand
    Friend WithEvents EmpScheduleBindingSource As BindingSource
End Class
End Namespace
