Namespace TimeClock2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeClockForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeClockForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.EmpTimeClockAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.EmployeeComboBox = New System.Windows.Forms.ComboBox()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmpTimeClockDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UidColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OUTuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalTimeDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpTimeClockBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.InTimeDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.OutTimeDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TotalsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllEmployeeDetailsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ClockTimeDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.EditPanel = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpTimeClockDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpTimeClockBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.EditPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(11, 82)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(30, 20)
        Label4.TabIndex = 4
        Label4.Text = "In: "
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(5, 114)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(43, 20)
        Label5.TabIndex = 6
        Label5.Text = "Out: "
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(46, 12)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(94, 20)
        Label6.TabIndex = 16
        Label6.Text = "Edit Clock"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(331, 377)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(76, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.dbconn
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.dbconn
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("ClockTime", System.Data.OleDb.OleDbType.[Date], 0, "ClockTime"), New System.Data.OleDb.OleDbParameter("INorOut", System.Data.OleDb.OleDbType.VarWChar, 0, "INorOut")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.dbconn
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter("ClockTime", System.Data.OleDb.OleDbType.[Date], 0, "ClockTime"), New System.Data.OleDb.OleDbParameter("INorOut", System.Data.OleDb.OleDbType.VarWChar, 0, "INorOut"), New System.Data.OleDb.OleDbParameter("Original_uid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ClockTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ClockTime", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_INorOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_INorOut", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.dbconn
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_uid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ClockTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ClockTime", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClockTime", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_INorOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_INorOut", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "INorOut", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpTimeClockAdapter
        '
        Me.EmpTimeClockAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpTimeClockAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpTimeClockAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpTimeClockAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmpTimeClock", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("uid", "uid"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("ClockTime", "ClockTime"), New System.Data.Common.DataColumnMapping("INorOut", "INorOut")})})
        Me.EmpTimeClockAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.InsertCommand = Me.OleDbCommand2
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Phone", "Phone"), New System.Data.Common.DataColumnMapping("Cell", "Cell"), New System.Data.Common.DataColumnMapping("Lic_Num", "Lic_Num"), New System.Data.Common.DataColumnMapping("StartDate", "StartDate"), New System.Data.Common.DataColumnMapping("Type", "Type"), New System.Data.Common.DataColumnMapping("Enddate", "Enddate"), New System.Data.Common.DataColumnMapping("Addr_1", "Addr_1"), New System.Data.Common.DataColumnMapping("date_hired", "date_hired"), New System.Data.Common.DataColumnMapping("text", "text"), New System.Data.Common.DataColumnMapping("Tip", "Tip"), New System.Data.Common.DataColumnMapping("Hrly_Wage", "Hrly_Wage")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.dbconn
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Phone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Phone", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cell", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cell", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cell", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cell", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Lic_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lic_Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Lic_Num", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lic_Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_StartDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_StartDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Enddate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Enddate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Enddate", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Enddate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Addr_1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Addr_1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Addr_1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Addr_1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_date_hired", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "date_hired", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_date_hired", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "date_hired", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Tip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tip", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Tip", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tip", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Hrly_Wage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Hrly_Wage", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Hrly_Wage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Hrly_Wage", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.dbconn
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Phone", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Cell", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cell", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Lic_Num", System.Data.OleDb.OleDbType.VarWChar, 0, "Lic_Num"), New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.[Date], 0, "StartDate"), New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"), New System.Data.OleDb.OleDbParameter("Enddate", System.Data.OleDb.OleDbType.VarWChar, 0, "Enddate"), New System.Data.OleDb.OleDbParameter("Addr_1", System.Data.OleDb.OleDbType.VarWChar, 0, "Addr_1"), New System.Data.OleDb.OleDbParameter("date_hired", System.Data.OleDb.OleDbType.[Boolean], 0, "date_hired"), New System.Data.OleDb.OleDbParameter("text", System.Data.OleDb.OleDbType.LongVarWChar, 0, "text"), New System.Data.OleDb.OleDbParameter("Tip", System.Data.OleDb.OleDbType.[Boolean], 0, "Tip"), New System.Data.OleDb.OleDbParameter("Hrly_Wage", System.Data.OleDb.OleDbType.[Integer], 0, "Hrly_Wage")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.dbconn
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.dbconn
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Phone", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Cell", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cell", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Lic_Num", System.Data.OleDb.OleDbType.VarWChar, 0, "Lic_Num"), New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.[Date], 0, "StartDate"), New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"), New System.Data.OleDb.OleDbParameter("Enddate", System.Data.OleDb.OleDbType.VarWChar, 0, "Enddate"), New System.Data.OleDb.OleDbParameter("Addr_1", System.Data.OleDb.OleDbType.VarWChar, 0, "Addr_1"), New System.Data.OleDb.OleDbParameter("date_hired", System.Data.OleDb.OleDbType.[Boolean], 0, "date_hired"), New System.Data.OleDb.OleDbParameter("text", System.Data.OleDb.OleDbType.LongVarWChar, 0, "text"), New System.Data.OleDb.OleDbParameter("Tip", System.Data.OleDb.OleDbType.[Boolean], 0, "Tip"), New System.Data.OleDb.OleDbParameter("Hrly_Wage", System.Data.OleDb.OleDbType.[Integer], 0, "Hrly_Wage"), New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Phone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Phone", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cell", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cell", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cell", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "Cell", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Lic_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lic_Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Lic_Num", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lic_Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_StartDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_StartDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Enddate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Enddate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Enddate", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Enddate", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Addr_1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Addr_1", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Addr_1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Addr_1", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_date_hired", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "date_hired", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_date_hired", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "date_hired", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Tip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tip", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Tip", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tip", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Hrly_Wage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Hrly_Wage", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Hrly_Wage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Hrly_Wage", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmployeeComboBox
        '
        Me.EmployeeComboBox.DataSource = Me.EmployeeBindingSource
        Me.EmployeeComboBox.DisplayMember = "Name"
        Me.EmployeeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeeComboBox.FormattingEnabled = True
        Me.EmployeeComboBox.Location = New System.Drawing.Point(84, 69)
        Me.EmployeeComboBox.Name = "EmployeeComboBox"
        Me.EmployeeComboBox.Size = New System.Drawing.Size(259, 21)
        Me.EmployeeComboBox.TabIndex = 2
        Me.EmployeeComboBox.ValueMember = "Emp_ID"
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'EmpTimeClockDataGridView
        '
        Me.EmpTimeClockDataGridView.AllowUserToAddRows = False
        Me.EmpTimeClockDataGridView.AutoGenerateColumns = False
        Me.EmpTimeClockDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EmpTimeClockDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.UidColumn, Me.OUTuid, Me.InTime, Me.OutTime, Me.DataGridViewTextBoxColumn8, Me.TotalTimeDisplay})
        Me.EmpTimeClockDataGridView.DataSource = Me.EmpTimeClockBindingSource
        Me.EmpTimeClockDataGridView.Location = New System.Drawing.Point(7, 118)
        Me.EmpTimeClockDataGridView.Name = "EmpTimeClockDataGridView"
        Me.EmpTimeClockDataGridView.ReadOnly = True
        Me.EmpTimeClockDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.EmpTimeClockDataGridView.Size = New System.Drawing.Size(470, 220)
        Me.EmpTimeClockDataGridView.TabIndex = 2
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ClockTime"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'UidColumn
        '
        Me.UidColumn.DataPropertyName = "uid"
        Me.UidColumn.HeaderText = "uid"
        Me.UidColumn.Name = "uid"
        Me.UidColumn.ReadOnly = True
        Me.UidColumn.Visible = False
        '
        'OUTuid
        '
        Me.OUTuid.DataPropertyName = "OUTuid"
        Me.OUTuid.HeaderText = "OUTuid"
        Me.OUTuid.Name = "OUTuid"
        Me.OUTuid.ReadOnly = True
        Me.OUTuid.Visible = False
        '
        'InTime
        '
        Me.InTime.DataPropertyName = "InTime"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "t"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.InTime.DefaultCellStyle = DataGridViewCellStyle2
        Me.InTime.HeaderText = "In"
        Me.InTime.Name = "InTime"
        Me.InTime.ReadOnly = True
        '
        'OutTime
        '
        Me.OutTime.DataPropertyName = "OutTime"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "t"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.OutTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.OutTime.HeaderText = "Out"
        Me.OutTime.Name = "OutTime"
        Me.OutTime.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TotalTime"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total Time"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'TotalTimeDisplay
        '
        Me.TotalTimeDisplay.DataPropertyName = "TotalTimeDisplay"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalTimeDisplay.DefaultCellStyle = DataGridViewCellStyle4
        Me.TotalTimeDisplay.HeaderText = "Total Time"
        Me.TotalTimeDisplay.Name = "TotalTimeDisplay"
        Me.TotalTimeDisplay.ReadOnly = True
        '
        'EmpTimeClockBindingSource
        '
        Me.EmpTimeClockBindingSource.DataMember = "EmpTimeClock"
        Me.EmpTimeClockBindingSource.DataSource = Me.SolvaRex
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(88, 344)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Manual Entry"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'InTimeDateTimePicker
        '
        Me.InTimeDateTimePicker.CustomFormat = "h:mm tt"
        Me.InTimeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EmpTimeClockBindingSource, "InTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Date.Today))
        Me.InTimeDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.InTimeDateTimePicker.Location = New System.Drawing.Point(50, 77)
        Me.InTimeDateTimePicker.Name = "InTimeDateTimePicker"
        Me.InTimeDateTimePicker.ShowUpDown = True
        Me.InTimeDateTimePicker.Size = New System.Drawing.Size(132, 26)
        Me.InTimeDateTimePicker.TabIndex = 5
        '
        'OutTimeDateTimePicker
        '
        Me.OutTimeDateTimePicker.CustomFormat = "h:mm tt"
        Me.OutTimeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EmpTimeClockBindingSource, "OutTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Date.Today))
        Me.OutTimeDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.OutTimeDateTimePicker.Location = New System.Drawing.Point(50, 109)
        Me.OutTimeDateTimePicker.Name = "OutTimeDateTimePicker"
        Me.OutTimeDateTimePicker.ShowUpDown = True
        Me.OutTimeDateTimePicker.Size = New System.Drawing.Size(130, 26)
        Me.OutTimeDateTimePicker.TabIndex = 7
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(19, 22)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(209, 20)
        Me.StartDate.TabIndex = 8
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(256, 22)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(209, 20)
        Me.EndDate.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Start Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(253, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "End Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Employee"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalsReportToolStripMenuItem, Me.DetailsReportToolStripMenuItem, Me.AllEmployeeDetailsReportToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(500, 24)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TotalsReportToolStripMenuItem
        '
        Me.TotalsReportToolStripMenuItem.Name = "TotalsReportToolStripMenuItem"
        Me.TotalsReportToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.TotalsReportToolStripMenuItem.Text = "Totals Report"
        '
        'DetailsReportToolStripMenuItem
        '
        Me.DetailsReportToolStripMenuItem.Name = "DetailsReportToolStripMenuItem"
        Me.DetailsReportToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.DetailsReportToolStripMenuItem.Text = "Employee Report"
        '
        'AllEmployeeDetailsReportToolStripMenuItem
        '
        Me.AllEmployeeDetailsReportToolStripMenuItem.Name = "AllEmployeeDetailsReportToolStripMenuItem"
        Me.AllEmployeeDetailsReportToolStripMenuItem.Size = New System.Drawing.Size(164, 20)
        Me.AllEmployeeDetailsReportToolStripMenuItem.Text = "All Employee Detail Report"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(364, 67)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Refresh List"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ClockTimeDateTimePicker
        '
        Me.ClockTimeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.EmpTimeClockBindingSource, "ClockTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Date.Today))
        Me.ClockTimeDateTimePicker.Enabled = False
        Me.ClockTimeDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClockTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ClockTimeDateTimePicker.Location = New System.Drawing.Point(29, 35)
        Me.ClockTimeDateTimePicker.Name = "ClockTimeDateTimePicker"
        Me.ClockTimeDateTimePicker.Size = New System.Drawing.Size(151, 26)
        Me.ClockTimeDateTimePicker.TabIndex = 17
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(7, 344)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Add Time"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.EndDate)
        Me.Panel1.Controls.Add(Me.StartDate)
        Me.Panel1.Controls.Add(Me.EmpTimeClockDataGridView)
        Me.Panel1.Controls.Add(Me.EmployeeComboBox)
        Me.Panel1.Location = New System.Drawing.Point(5, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 421)
        Me.Panel1.TabIndex = 19
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(169, 344)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 20
        Me.Button4.Text = "Delete"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'EditPanel
        '
        Me.EditPanel.Controls.Add(Me.Button6)
        Me.EditPanel.Controls.Add(Me.Button5)
        Me.EditPanel.Controls.Add(Label6)
        Me.EditPanel.Controls.Add(Me.OutTimeDateTimePicker)
        Me.EditPanel.Controls.Add(Me.InTimeDateTimePicker)
        Me.EditPanel.Controls.Add(Me.ClockTimeDateTimePicker)
        Me.EditPanel.Controls.Add(Label4)
        Me.EditPanel.Controls.Add(Label5)
        Me.EditPanel.Location = New System.Drawing.Point(147, 173)
        Me.EditPanel.Name = "EditPanel"
        Me.EditPanel.Size = New System.Drawing.Size(212, 198)
        Me.EditPanel.TabIndex = 21
        Me.EditPanel.Visible = False
        '
        'Button6
        '
        Me.Button6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button6.Location = New System.Drawing.Point(115, 158)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 23)
        Me.Button6.TabIndex = 19
        Me.Button6.Text = "Cancel"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(31, 158)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 18
        Me.Button5.Text = "Accept"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TimeClockForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 453)
        Me.Controls.Add(Me.EditPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_Each_Employee_TimeClock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Each Employee TimeClock"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpTimeClockDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpTimeClockBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.EditPanel.ResumeLayout(False)
        Me.EditPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpTimeClockAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EmpTimeClockBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmpTimeClockDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents InTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents OutTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UidColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OUTuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalTimeDisplay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditPanel As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents AllEmployeeDetailsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
