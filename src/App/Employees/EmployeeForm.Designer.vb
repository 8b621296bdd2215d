Namespace App.Employees
Partial Class EmployeeForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EmpCodeLabel As System.Windows.Forms.Label
        Dim StartLabel As System.Windows.Forms.Label
        Dim HomePhoneLabel As System.Windows.Forms.Label
        Dim CellPhoneLabel As System.Windows.Forms.Label
        Dim AllowSchLabel As System.Windows.Forms.Label
        Dim NotesLabel As System.Windows.Forms.Label
        Dim PriceLevelLabel As System.Windows.Forms.Label
        Dim BoothRentalLabel As System.Windows.Forms.Label
        Dim MiscDeductLabel As System.Windows.Forms.Label
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.EmpIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HomePhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.MiscDeductTextBox = New System.Windows.Forms.TextBox()
        Me.BoothRenter = New System.Windows.Forms.CheckBox()
        Me.SendSchCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BoothRentalTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RtlCommPct5TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommPct4TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommPct3TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommPct2TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommPct1TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommScale5TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommScale4TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommScale3TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommScale2TextBox = New System.Windows.Forms.TextBox()
        Me.RtlCommScale1TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommPct5TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommPct4TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommPct3TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommPct2TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommPct1TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommScale5TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommScale4TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommScale3TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommScale2TextBox = New System.Windows.Forms.TextBox()
        Me.SrvCommScale1TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbRetCommStep = New System.Windows.Forms.RadioButton()
        Me.rbRetCommSlide = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.rbSrvCommStep = New System.Windows.Forms.RadioButton()
        Me.rbSrvCommSlide = New System.Windows.Forms.RadioButton()
        Me.PricingLevelComboBox = New System.Windows.Forms.ComboBox()
        Me.InactiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Emp_IDTextBox = New System.Windows.Forms.TextBox()
        Me.btnSchedule = New System.Windows.Forms.Button()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.AllowApptCheckBox = New System.Windows.Forms.CheckBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.CellPhoneTextBox = New System.Windows.Forms.TextBox()
        Me.HomePhoneTextBox = New System.Windows.Forms.TextBox()
        Me.StartDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.EmpCodeTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        EmpCodeLabel = New System.Windows.Forms.Label()
        StartLabel = New System.Windows.Forms.Label()
        HomePhoneLabel = New System.Windows.Forms.Label()
        CellPhoneLabel = New System.Windows.Forms.Label()
        AllowSchLabel = New System.Windows.Forms.Label()
        NotesLabel = New System.Windows.Forms.Label()
        PriceLevelLabel = New System.Windows.Forms.Label()
        BoothRentalLabel = New System.Windows.Forms.Label()
        MiscDeductLabel = New System.Windows.Forms.Label()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'EmpCodeLabel
        '
        EmpCodeLabel.AutoSize = True
        EmpCodeLabel.Location = New System.Drawing.Point(58, 34)
        EmpCodeLabel.Name = "EmpCodeLabel"
        EmpCodeLabel.Size = New System.Drawing.Size(59, 13)
        EmpCodeLabel.TabIndex = 40
        EmpCodeLabel.Text = "Emp Code:"
        '
        'StartLabel
        '
        StartLabel.AutoSize = True
        StartLabel.Location = New System.Drawing.Point(59, 154)
        StartLabel.Name = "StartLabel"
        StartLabel.Size = New System.Drawing.Size(58, 13)
        StartLabel.TabIndex = 41
        StartLabel.Text = "Start Date:"
        '
        'HomePhoneLabel
        '
        HomePhoneLabel.AutoSize = True
        HomePhoneLabel.Location = New System.Drawing.Point(45, 78)
        HomePhoneLabel.Name = "HomePhoneLabel"
        HomePhoneLabel.Size = New System.Drawing.Size(72, 13)
        HomePhoneLabel.TabIndex = 42
        HomePhoneLabel.Text = "Home Phone:"
        '
        'CellPhoneLabel
        '
        CellPhoneLabel.AutoSize = True
        CellPhoneLabel.Location = New System.Drawing.Point(283, 81)
        CellPhoneLabel.Name = "CellPhoneLabel"
        CellPhoneLabel.Size = New System.Drawing.Size(61, 13)
        CellPhoneLabel.TabIndex = 43
        CellPhoneLabel.Text = "Cell Phone:"
        '
        'AllowSchLabel
        '
        AllowSchLabel.AutoSize = True
        AllowSchLabel.Location = New System.Drawing.Point(466, 62)
        AllowSchLabel.Name = "AllowSchLabel"
        AllowSchLabel.Size = New System.Drawing.Size(97, 13)
        AllowSchLabel.TabIndex = 45
        AllowSchLabel.Text = "Allow Scheduling:"
        '
        'NotesLabel
        '
        NotesLabel.AutoSize = True
        NotesLabel.Location = New System.Drawing.Point(35, 205)
        NotesLabel.Name = "NotesLabel"
        NotesLabel.Size = New System.Drawing.Size(81, 13)
        NotesLabel.TabIndex = 46
        NotesLabel.Text = "Notes:"
        '
        'PriceLevelLabel
        '
        PriceLevelLabel.AutoSize = True
        PriceLevelLabel.Location = New System.Drawing.Point(36, 110)
        PriceLevelLabel.Name = "PriceLevelLabel"
        PriceLevelLabel.Size = New System.Drawing.Size(71, 13)
        PriceLevelLabel.TabIndex = 51
        PriceLevelLabel.Text = "Pricing Level:"
        '
        'BoothRentalLabel
        '
        BoothRentalLabel.AutoSize = True
        BoothRentalLabel.Location = New System.Drawing.Point(445, 153)
        BoothRentalLabel.Name = "BoothRentalLabel"
        BoothRentalLabel.Size = New System.Drawing.Size(28, 13)
        BoothRentalLabel.TabIndex = 53
        BoothRentalLabel.Text = "Rent:"
        '
        'MiscDeductLabel
        '
        MiscDeductLabel.AutoSize = True
        MiscDeductLabel.Location = New System.Drawing.Point(447, 179)
        MiscDeductLabel.Name = "MiscDeductLabel"
        MiscDeductLabel.Size = New System.Drawing.Size(70, 13)
        MiscDeductLabel.TabIndex = 57
        MiscDeductLabel.Text = "Misc. Deduct:"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("EmpNumber", System.Data.OleDb.OleDbType.[Double], 0, "EmpNumber"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.[Double], 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("EmpCode", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpCode"),
            New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.[Date], 0, "StartDate"),
            New System.Data.OleDb.OleDbParameter("HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, "HomePhone"),
            New System.Data.OleDb.OleDbParameter("CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "CellPhone"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("AllowSch", System.Data.OleDb.OleDbType.[Boolean], 0, "AllowSch"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("PricingLevel", System.Data.OleDb.OleDbType.[Integer], 0, "PricingLevel"),
            New System.Data.OleDb.OleDbParameter("Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, "Inactive"),
            New System.Data.OleDb.OleDbParameter("srvCommType", System.Data.OleDb.OleDbType.[Integer], 0, "srvCommType"),
            New System.Data.OleDb.OleDbParameter("retCommType", System.Data.OleDb.OleDbType.[Integer], 0, "retCommType"),
            New System.Data.OleDb.OleDbParameter("srvCommScale1", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale1"),
            New System.Data.OleDb.OleDbParameter("srvCommPct1", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct1"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale1", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale1"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct1", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct1"),
            New System.Data.OleDb.OleDbParameter("srvCommScale2", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale2"),
            New System.Data.OleDb.OleDbParameter("srvCommPct2", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct2"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale2", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale2"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct2", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct2"),
            New System.Data.OleDb.OleDbParameter("srvCommScale3", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale3"),
            New System.Data.OleDb.OleDbParameter("srvCommPct3", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct3"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale3", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale3"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct3", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct3"),
            New System.Data.OleDb.OleDbParameter("srvCommScale4", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale4"),
            New System.Data.OleDb.OleDbParameter("srvCommPct4", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct4"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale4", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale4"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct4", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct4"),
            New System.Data.OleDb.OleDbParameter("srvCommScale5", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale5"),
            New System.Data.OleDb.OleDbParameter("srvCommPct5", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct5"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale5", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale5"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct5", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct5"),
            New System.Data.OleDb.OleDbParameter("ApptColor", System.Data.OleDb.OleDbType.[Integer], 0, "ApptColor"),
            New System.Data.OleDb.OleDbParameter("BoothRental", System.Data.OleDb.OleDbType.[Double], 0, "BoothRental"),
            New System.Data.OleDb.OleDbParameter("sendSch", System.Data.OleDb.OleDbType.[Boolean], 0, "sendSch"),
            New System.Data.OleDb.OleDbParameter("SchEmail", System.Data.OleDb.OleDbType.VarWChar, 0, "SchEmail"),
            New System.Data.OleDb.OleDbParameter("BoothRenter", System.Data.OleDb.OleDbType.[Boolean], 0, "BoothRenter"),
            New System.Data.OleDb.OleDbParameter("MiscDeduct", System.Data.OleDb.OleDbType.Currency, 0, "MiscDeduct")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("EmpNumber", System.Data.OleDb.OleDbType.[Double], 0, "EmpNumber"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.[Double], 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("EmpCode", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpCode"),
            New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.[Date], 0, "StartDate"),
            New System.Data.OleDb.OleDbParameter("HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, "HomePhone"),
            New System.Data.OleDb.OleDbParameter("CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "CellPhone"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("AllowSch", System.Data.OleDb.OleDbType.[Boolean], 0, "AllowSch"),
            New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Notes"),
            New System.Data.OleDb.OleDbParameter("PricingLevel", System.Data.OleDb.OleDbType.[Integer], 0, "PricingLevel"),
            New System.Data.OleDb.OleDbParameter("Inactive", System.Data.OleDb.OleDbType.[Boolean], 0, "Inactive"),
            New System.Data.OleDb.OleDbParameter("srvCommType", System.Data.OleDb.OleDbType.[Integer], 0, "srvCommType"),
            New System.Data.OleDb.OleDbParameter("retCommType", System.Data.OleDb.OleDbType.[Integer], 0, "retCommType"),
            New System.Data.OleDb.OleDbParameter("srvCommScale1", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale1"),
            New System.Data.OleDb.OleDbParameter("srvCommPct1", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct1"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale1", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale1"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct1", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct1"),
            New System.Data.OleDb.OleDbParameter("srvCommScale2", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale2"),
            New System.Data.OleDb.OleDbParameter("srvCommPct2", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct2"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale2", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale2"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct2", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct2"),
            New System.Data.OleDb.OleDbParameter("srvCommScale3", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale3"),
            New System.Data.OleDb.OleDbParameter("srvCommPct3", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct3"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale3", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale3"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct3", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct3"),
            New System.Data.OleDb.OleDbParameter("srvCommScale4", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale4"),
            New System.Data.OleDb.OleDbParameter("srvCommPct4", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct4"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale4", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale4"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct4", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct4"),
            New System.Data.OleDb.OleDbParameter("srvCommScale5", System.Data.OleDb.OleDbType.[Double], 0, "srvCommScale5"),
            New System.Data.OleDb.OleDbParameter("srvCommPct5", System.Data.OleDb.OleDbType.[Double], 0, "srvCommPct5"),
            New System.Data.OleDb.OleDbParameter("rtlCommScale5", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommScale5"),
            New System.Data.OleDb.OleDbParameter("rtlCommPct5", System.Data.OleDb.OleDbType.[Double], 0, "rtlCommPct5"),
            New System.Data.OleDb.OleDbParameter("ApptColor", System.Data.OleDb.OleDbType.[Integer], 0, "ApptColor"),
            New System.Data.OleDb.OleDbParameter("BoothRental", System.Data.OleDb.OleDbType.[Double], 0, "BoothRental"),
            New System.Data.OleDb.OleDbParameter("sendSch", System.Data.OleDb.OleDbType.[Boolean], 0, "sendSch"),
            New System.Data.OleDb.OleDbParameter("SchEmail", System.Data.OleDb.OleDbType.VarWChar, 0, "SchEmail"),
            New System.Data.OleDb.OleDbParameter("BoothRenter", System.Data.OleDb.OleDbType.[Boolean], 0, "BoothRenter"),
            New System.Data.OleDb.OleDbParameter("MiscDeduct", System.Data.OleDb.OleDbType.Currency, 0, "MiscDeduct"),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpNumber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpNumber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpNumber", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpNumber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpCode", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpCode", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpCode", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_start", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_start", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HomePhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CellPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_AllowSch", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AllowSch", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AllowSch", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllowSch", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PriceLevel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PricingLevel", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PriceLevel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PricingLevel", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_InactiveBit", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_InactiveBit", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_retCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "retCommType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_retCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "retCommType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ApptColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptColor", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptColor", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BoothRental", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoothRental", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothRental", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoothRental", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_sendSch", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sendSch", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_sendSch", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sendSch", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_SchEmail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SchEmail", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SchEmail", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SchEmail", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BoothRenter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoothRenter", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothRenter", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoothRenter", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_MiscDeduct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MiscDeduct", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MiscDeduct", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MiscDeduct", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpNumber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpNumber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpNumber", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpNumber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpCode", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpCode", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpCode", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_start", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_start", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HomePhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CellPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_AllowSch", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AllowSch", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AllowSch", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllowSch", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PriceLevel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PricingLevel", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PriceLevel", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PricingLevel", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_InactiveBit", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_InactiveBit", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Inactive", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_retCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "retCommType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_retCommType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "retCommType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct2", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct3", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct4", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommScale5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommScale5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommScale5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommScale5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_srvCommPct5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "srvCommPct5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_srvCommPct5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "srvCommPct5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommScale5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommScale5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommScale5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommScale5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_rtlCommPct5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "rtlCommPct5", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_rtlCommPct5", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rtlCommPct5", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ApptColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ApptColor", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ApptColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ApptColor", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BoothRental", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoothRental", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothRental", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoothRental", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_sendSch", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "sendSch", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_sendSch", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "sendSch", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_SchEmail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SchEmail", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SchEmail", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SchEmail", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BoothRenter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoothRenter", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothRenter", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoothRenter", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_MiscDeduct", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MiscDeduct", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MiscDeduct", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MiscDeduct", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"),
            New System.Data.Common.DataColumnMapping("Name", "Name"),
            New System.Data.Common.DataColumnMapping("EmpNumber", "EmpNumber"),
            New System.Data.Common.DataColumnMapping("EmpID", "EmpID"),
            New System.Data.Common.DataColumnMapping("EmpCode", "EmpCode"),
            New System.Data.Common.DataColumnMapping("StartDate", "StartDate"),
            New System.Data.Common.DataColumnMapping("HomePhone", "HomePhone"),
            New System.Data.Common.DataColumnMapping("CellPhone", "CellPhone"),
            New System.Data.Common.DataColumnMapping("Email", "Email"),
            New System.Data.Common.DataColumnMapping("AllowSch", "AllowSch"),
            New System.Data.Common.DataColumnMapping("Notes", "Notes"),
            New System.Data.Common.DataColumnMapping("PricingLevel", "PricingLevel"),
            New System.Data.Common.DataColumnMapping("Inactive", "Inactive"),
            New System.Data.Common.DataColumnMapping("srvCommType", "srvCommType"),
            New System.Data.Common.DataColumnMapping("retCommType", "retCommType"),
            New System.Data.Common.DataColumnMapping("srvCommScale1", "srvCommScale1"),
            New System.Data.Common.DataColumnMapping("srvCommPct1", "srvCommPct1"),
            New System.Data.Common.DataColumnMapping("rtlCommScale1", "rtlCommScale1"),
            New System.Data.Common.DataColumnMapping("rtlCommPct1", "rtlCommPct1"),
            New System.Data.Common.DataColumnMapping("srvCommScale2", "srvCommScale2"),
            New System.Data.Common.DataColumnMapping("srvCommPct2", "srvCommPct2"),
            New System.Data.Common.DataColumnMapping("rtlCommScale2", "rtlCommScale2"),
            New System.Data.Common.DataColumnMapping("rtlCommPct2", "rtlCommPct2"),
            New System.Data.Common.DataColumnMapping("srvCommScale3", "srvCommScale3"),
            New System.Data.Common.DataColumnMapping("srvCommPct3", "srvCommPct3"),
            New System.Data.Common.DataColumnMapping("rtlCommScale3", "rtlCommScale3"),
            New System.Data.Common.DataColumnMapping("rtlCommPct3", "rtlCommPct3"),
            New System.Data.Common.DataColumnMapping("srvCommScale4", "srvCommScale4"),
            New System.Data.Common.DataColumnMapping("srvCommPct4", "srvCommPct4"),
            New System.Data.Common.DataColumnMapping("rtlCommScale4", "rtlCommScale4"),
            New System.Data.Common.DataColumnMapping("rtlCommPct4", "rtlCommPct4"),
            New System.Data.Common.DataColumnMapping("srvCommScale5", "srvCommScale5"),
            New System.Data.Common.DataColumnMapping("srvCommPct5", "srvCommPct5"),
            New System.Data.Common.DataColumnMapping("rtlCommScale5", "rtlCommScale5"),
            New System.Data.Common.DataColumnMapping("rtlCommPct5", "rtlCommPct5"),
            New System.Data.Common.DataColumnMapping("ApptColor", "ApptColor"),
            New System.Data.Common.DataColumnMapping("BoothRental", "BoothRental"),
            New System.Data.Common.DataColumnMapping("sendSch", "sendSch"),
            New System.Data.Common.DataColumnMapping("SchEmail", "SchEmail"),
            New System.Data.Common.DataColumnMapping("BoothRenter", "BoothRenter"),
            New System.Data.Common.DataColumnMapping("MiscDeduct", "MiscDeduct")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BindingNavigator1.BindingSource = Me.BindingSource1
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton2, Me.ToolStripButton1, Me.BindingNavigatorAddNewItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 592)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(466, 25)
        Me.BindingNavigator1.TabIndex = 0
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorAddNewItem.ForeColor = System.Drawing.Color.Green
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(135, 22)
        Me.BindingNavigatorAddNewItem.Text = "&Add New Employee"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "Employee"
        Me.BindingSource1.DataSource = Me.SolvaRex1
        Me.BindingSource1.Filter = "Inactive = False"
        Me.BindingSource1.Sort = ""
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Green
        Me.ToolStripButton2.Image = Global.App.Resources.AppResources.Add16
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripButton2.Text = "&Add New Employee"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripButton1.Text = "Inactive Employee"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(563, 592)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 34
        Me.btnOK.Text = "&Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(644, 592)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 33
        Me.btnCancel.Text = "&Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 62)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(707, 516)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(699, 490)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Employee Verification"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmpIDDataGridViewTextBoxColumn, Me.EmpCode, Me.NameDataGridViewTextBoxColumn, Me.HomePhone, Me.CellPhone})
        Me.DataGridView1.DataSource = Me.BindingSource1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Size = New System.Drawing.Size(693, 484)
        Me.DataGridView1.TabIndex = 0
        '
        'EmpIDDataGridViewTextBoxColumn
        '
        Me.EmpIDDataGridViewTextBoxColumn.DataPropertyName = "Emp_ID"
        Me.EmpIDDataGridViewTextBoxColumn.HeaderText = "Emp_ID"
        Me.EmpIDDataGridViewTextBoxColumn.Name = "EmpIDDataGridViewTextBoxColumn"
        Me.EmpIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.EmpIDDataGridViewTextBoxColumn.Visible = False
        '
        'EmpCode
        '
        Me.EmpCode.DataPropertyName = "EmpCode"
        Me.EmpCode.HeaderText = "EmpCode"
        Me.EmpCode.Name = "EmpCode"
        Me.EmpCode.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        Me.NameDataGridViewTextBoxColumn.Width = 200
        '
        'HomePhone
        '
        Me.HomePhone.DataPropertyName = "HomePhone"
        Me.HomePhone.HeaderText = "Home Phone"
        Me.HomePhone.Name = "HomePhone"
        Me.HomePhone.ReadOnly = True
        Me.HomePhone.Width = 125
        '
        'CellPhone
        '
        Me.CellPhone.DataPropertyName = "CellPhone"
        Me.CellPhone.HeaderText = "Cell Phone"
        Me.CellPhone.Name = "CellPhone"
        Me.CellPhone.ReadOnly = True
        Me.CellPhone.Width = 125
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(MiscDeductLabel)
        Me.TabPage2.Controls.Add(Me.MiscDeductTextBox)
        Me.TabPage2.Controls.Add(Me.BoothRenter)
        Me.TabPage2.Controls.Add(Me.SendSchCheckBox)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(BoothRentalLabel)
        Me.TabPage2.Controls.Add(Me.BoothRentalTextBox)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(PriceLevelLabel)
        Me.TabPage2.Controls.Add(Me.PricingLevelComboBox)
        Me.TabPage2.Controls.Add(Me.InactiveCheckBox)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Emp_IDTextBox)
        Me.TabPage2.Controls.Add(Me.btnSchedule)
        Me.TabPage2.Controls.Add(NotesLabel)
        Me.TabPage2.Controls.Add(Me.NotesTextBox)
        Me.TabPage2.Controls.Add(AllowSchLabel)
        Me.TabPage2.Controls.Add(Me.AllowApptCheckBox)
        Me.TabPage2.Controls.Add(Me.EmailTextBox)
        Me.TabPage2.Controls.Add(CellPhoneLabel)
        Me.TabPage2.Controls.Add(Me.CellPhoneTextBox)
        Me.TabPage2.Controls.Add(HomePhoneLabel)
        Me.TabPage2.Controls.Add(Me.HomePhoneTextBox)
        Me.TabPage2.Controls.Add(StartLabel)
        Me.TabPage2.Controls.Add(Me.StartDateDateTimePicker)
        Me.TabPage2.Controls.Add(EmpCodeLabel)
        Me.TabPage2.Controls.Add(Me.EmpCodeTextBox)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(699, 490)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Identification"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'MiscDeductTextBox
        '
        Me.MiscDeductTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "MiscDeduct", True))
        Me.MiscDeductTextBox.Location = New System.Drawing.Point(523, 176)
        Me.MiscDeductTextBox.Name = "MiscDeductTextBox"
        Me.MiscDeductTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MiscDeductTextBox.TabIndex = 58
        Me.MiscDeductTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BoothRenter
        '
        Me.BoothRenter.AutoSize = True
        Me.BoothRenter.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingSource1, "BoothRenter", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.BoothRenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoothRenter.ForeColor = System.Drawing.Color.Red
        Me.BoothRenter.Location = New System.Drawing.Point(61, 8)
        Me.BoothRenter.Name = "BoothRenter"
        Me.BoothRenter.Size = New System.Drawing.Size(176, 17)
        Me.BoothRenter.TabIndex = 57
        Me.BoothRenter.Text = "Independent Contractor"
        Me.BoothRenter.UseVisualStyleBackColor = True
        Me.BoothRenter.Visible = False
        '
        'SendSchCheckBox
        '
        Me.SendSchCheckBox.AutoSize = True
        Me.SendSchCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingSource1, "sendSch", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.SendSchCheckBox.Location = New System.Drawing.Point(350, 129)
        Me.SendSchCheckBox.Name = "SendSchCheckBox"
        Me.SendSchCheckBox.Size = New System.Drawing.Size(99, 17)
        Me.SendSchCheckBox.TabIndex = 56
        Me.SendSchCheckBox.Text = "Send Schedule"
        Me.SendSchCheckBox.UseVisualStyleBackColor = True
        Me.SendSchCheckBox.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(309, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "Misc."
        '
        'BoothRentalTextBox
        '
        Me.BoothRentalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "BoothRental", True))
        Me.BoothRentalTextBox.Location = New System.Drawing.Point(523, 150)
        Me.BoothRentalTextBox.Name = "BoothRentalTextBox"
        Me.BoothRentalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.BoothRentalTextBox.TabIndex = 54
        Me.BoothRentalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.RtlCommPct5TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommPct4TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommPct3TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommPct2TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommPct1TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommScale5TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommScale4TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommScale3TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommScale2TextBox)
        Me.Panel1.Controls.Add(Me.RtlCommScale1TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommPct5TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommPct4TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommPct3TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommPct2TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommPct1TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommScale5TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommScale4TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommScale3TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommScale2TextBox)
        Me.Panel1.Controls.Add(Me.SrvCommScale1TextBox)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(28, 260)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(585, 242)
        Me.Panel1.TabIndex = 53
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(325, 216)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(325, 190)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 13)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "%"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(325, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(325, 138)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 13)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(325, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 212)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 186)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "%"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(209, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 24)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Sales Commission"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(490, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "At"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(351, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Percentages"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(174, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "At"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Merchandise %"
        '
        'RtlCommPct5TextBox
        '
        Me.RtlCommPct5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommPct5", True))
        Me.RtlCommPct5TextBox.Location = New System.Drawing.Point(452, 209)
        Me.RtlCommPct5TextBox.Name = "RtlCommPct5TextBox"
        Me.RtlCommPct5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommPct5TextBox.TabIndex = 26
        Me.RtlCommPct5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommPct4TextBox
        '
        Me.RtlCommPct4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommPct4", True))
        Me.RtlCommPct4TextBox.Location = New System.Drawing.Point(452, 183)
        Me.RtlCommPct4TextBox.Name = "RtlCommPct4TextBox"
        Me.RtlCommPct4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommPct4TextBox.TabIndex = 25
        Me.RtlCommPct4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommPct3TextBox
        '
        Me.RtlCommPct3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommPct3", True))
        Me.RtlCommPct3TextBox.Location = New System.Drawing.Point(452, 157)
        Me.RtlCommPct3TextBox.Name = "RtlCommPct3TextBox"
        Me.RtlCommPct3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommPct3TextBox.TabIndex = 24
        Me.RtlCommPct3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommPct2TextBox
        '
        Me.RtlCommPct2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommPct2", True))
        Me.RtlCommPct2TextBox.Location = New System.Drawing.Point(452, 131)
        Me.RtlCommPct2TextBox.Name = "RtlCommPct2TextBox"
        Me.RtlCommPct2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommPct2TextBox.TabIndex = 23
        Me.RtlCommPct2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommPct1TextBox
        '
        Me.RtlCommPct1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommPct1", True))
        Me.RtlCommPct1TextBox.Location = New System.Drawing.Point(452, 105)
        Me.RtlCommPct1TextBox.Name = "RtlCommPct1TextBox"
        Me.RtlCommPct1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommPct1TextBox.TabIndex = 22
        Me.RtlCommPct1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommScale5TextBox
        '
        Me.RtlCommScale5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommScale5", True))
        Me.RtlCommScale5TextBox.Location = New System.Drawing.Point(345, 209)
        Me.RtlCommScale5TextBox.Name = "RtlCommScale5TextBox"
        Me.RtlCommScale5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommScale5TextBox.TabIndex = 21
        Me.RtlCommScale5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommScale4TextBox
        '
        Me.RtlCommScale4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommScale4", True))
        Me.RtlCommScale4TextBox.Location = New System.Drawing.Point(345, 183)
        Me.RtlCommScale4TextBox.Name = "RtlCommScale4TextBox"
        Me.RtlCommScale4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommScale4TextBox.TabIndex = 19
        Me.RtlCommScale4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommScale3TextBox
        '
        Me.RtlCommScale3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommScale3", True))
        Me.RtlCommScale3TextBox.Location = New System.Drawing.Point(345, 157)
        Me.RtlCommScale3TextBox.Name = "RtlCommScale3TextBox"
        Me.RtlCommScale3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommScale3TextBox.TabIndex = 17
        Me.RtlCommScale3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommScale2TextBox
        '
        Me.RtlCommScale2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommScale2", True))
        Me.RtlCommScale2TextBox.Location = New System.Drawing.Point(344, 131)
        Me.RtlCommScale2TextBox.Name = "RtlCommScale2TextBox"
        Me.RtlCommScale2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommScale2TextBox.TabIndex = 15
        Me.RtlCommScale2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RtlCommScale1TextBox
        '
        Me.RtlCommScale1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "rtlCommScale1", True))
        Me.RtlCommScale1TextBox.Location = New System.Drawing.Point(345, 105)
        Me.RtlCommScale1TextBox.Name = "RtlCommScale1TextBox"
        Me.RtlCommScale1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RtlCommScale1TextBox.TabIndex = 14
        Me.RtlCommScale1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommPct5TextBox
        '
        Me.SrvCommPct5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommPct5", True))
        Me.SrvCommPct5TextBox.Location = New System.Drawing.Point(143, 209)
        Me.SrvCommPct5TextBox.Name = "SrvCommPct5TextBox"
        Me.SrvCommPct5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommPct5TextBox.TabIndex = 13
        Me.SrvCommPct5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommPct4TextBox
        '
        Me.SrvCommPct4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommPct4", True))
        Me.SrvCommPct4TextBox.Location = New System.Drawing.Point(143, 183)
        Me.SrvCommPct4TextBox.Name = "SrvCommPct4TextBox"
        Me.SrvCommPct4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommPct4TextBox.TabIndex = 12
        Me.SrvCommPct4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommPct3TextBox
        '
        Me.SrvCommPct3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommPct3", True))
        Me.SrvCommPct3TextBox.Location = New System.Drawing.Point(143, 157)
        Me.SrvCommPct3TextBox.Name = "SrvCommPct3TextBox"
        Me.SrvCommPct3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommPct3TextBox.TabIndex = 11
        Me.SrvCommPct3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommPct2TextBox
        '
        Me.SrvCommPct2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommPct2", True))
        Me.SrvCommPct2TextBox.Location = New System.Drawing.Point(143, 131)
        Me.SrvCommPct2TextBox.Name = "SrvCommPct2TextBox"
        Me.SrvCommPct2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommPct2TextBox.TabIndex = 10
        Me.SrvCommPct2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommPct1TextBox
        '
        Me.SrvCommPct1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommPct1", True))
        Me.SrvCommPct1TextBox.Location = New System.Drawing.Point(143, 105)
        Me.SrvCommPct1TextBox.Name = "SrvCommPct1TextBox"
        Me.SrvCommPct1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommPct1TextBox.TabIndex = 9
        Me.SrvCommPct1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommScale5TextBox
        '
        Me.SrvCommScale5TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommScale5", True))
        Me.SrvCommScale5TextBox.Location = New System.Drawing.Point(37, 209)
        Me.SrvCommScale5TextBox.Name = "SrvCommScale5TextBox"
        Me.SrvCommScale5TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommScale5TextBox.TabIndex = 8
        Me.SrvCommScale5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommScale4TextBox
        '
        Me.SrvCommScale4TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommScale4", True))
        Me.SrvCommScale4TextBox.Location = New System.Drawing.Point(37, 183)
        Me.SrvCommScale4TextBox.Name = "SrvCommScale4TextBox"
        Me.SrvCommScale4TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommScale4TextBox.TabIndex = 7
        Me.SrvCommScale4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommScale3TextBox
        '
        Me.SrvCommScale3TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommScale3", True))
        Me.SrvCommScale3TextBox.Location = New System.Drawing.Point(37, 157)
        Me.SrvCommScale3TextBox.Name = "SrvCommScale3TextBox"
        Me.SrvCommScale3TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommScale3TextBox.TabIndex = 6
        Me.SrvCommScale3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommScale2TextBox
        '
        Me.SrvCommScale2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommScale2", True))
        Me.SrvCommScale2TextBox.Location = New System.Drawing.Point(37, 131)
        Me.SrvCommScale2TextBox.Name = "SrvCommScale2TextBox"
        Me.SrvCommScale2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommScale2TextBox.TabIndex = 5
        Me.SrvCommScale2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SrvCommScale1TextBox
        '
        Me.SrvCommScale1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "srvCommScale1", True))
        Me.SrvCommScale1TextBox.Location = New System.Drawing.Point(37, 105)
        Me.SrvCommScale1TextBox.Name = "SrvCommScale1TextBox"
        Me.SrvCommScale1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.SrvCommScale1TextBox.TabIndex = 3
        Me.SrvCommScale1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbRetCommStep)
        Me.GroupBox2.Controls.Add(Me.rbRetCommSlide)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(345, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(205, 46)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Retail Commission"
        '
        'rbRetCommStep
        '
        Me.rbRetCommStep.AutoSize = True
        Me.rbRetCommStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRetCommStep.Location = New System.Drawing.Point(107, 19)
        Me.rbRetCommStep.Name = "rbRetCommStep"
        Me.rbRetCommStep.Size = New System.Drawing.Size(77, 17)
        Me.rbRetCommStep.TabIndex = 1
        Me.rbRetCommStep.Text = "Step From"
        Me.rbRetCommStep.UseVisualStyleBackColor = True
        '
        'rbRetCommSlide
        '
        Me.rbRetCommSlide.AutoSize = True
        Me.rbRetCommSlide.Checked = True
        Me.rbRetCommSlide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRetCommSlide.Location = New System.Drawing.Point(6, 19)
        Me.rbRetCommSlide.Name = "rbRetCommSlide"
        Me.rbRetCommSlide.Size = New System.Drawing.Size(86, 17)
        Me.rbRetCommSlide.TabIndex = 0
        Me.rbRetCommSlide.TabStop = True
        Me.rbRetCommSlide.Text = "Slide Scale"
        Me.rbRetCommSlide.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.rbSrvCommStep)
        Me.GroupBox1.Controls.Add(Me.rbSrvCommSlide)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(31, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 65)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Service Commission"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 35)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(220, 30)
        Me.Button2.TabIndex = 43
        Me.Button2.Text = "Apply Service Commission"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'rbSrvCommStep
        '
        Me.rbSrvCommStep.AutoSize = True
        Me.rbSrvCommStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSrvCommStep.Location = New System.Drawing.Point(107, 19)
        Me.rbSrvCommStep.Name = "rbSrvCommStep"
        Me.rbSrvCommStep.Size = New System.Drawing.Size(77, 17)
        Me.rbSrvCommStep.TabIndex = 1
        Me.rbSrvCommStep.Text = "Step From"
        Me.rbSrvCommStep.UseVisualStyleBackColor = True
        '
        'rbSrvCommSlide
        '
        Me.rbSrvCommSlide.AutoSize = True
        Me.rbSrvCommSlide.Checked = True
        Me.rbSrvCommSlide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSrvCommSlide.Location = New System.Drawing.Point(6, 19)
        Me.rbSrvCommSlide.Name = "rbSrvCommSlide"
        Me.rbSrvCommSlide.Size = New System.Drawing.Size(86, 17)
        Me.rbSrvCommSlide.TabIndex = 0
        Me.rbSrvCommSlide.TabStop = True
        Me.rbSrvCommSlide.Text = "Slide Scale"
        Me.rbSrvCommSlide.UseVisualStyleBackColor = True
        '
        'PricingLevelComboBox
        '
        Me.PricingLevelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PricingLevelComboBox.FormattingEnabled = True
        Me.PricingLevelComboBox.Items.AddRange(New Object() {"1 Retail Price", "2 Wholesale Price", "3 Quarter", "4 Half", "5 Extra", "6 Double"})
        Me.PricingLevelComboBox.Location = New System.Drawing.Point(113, 107)
        Me.PricingLevelComboBox.Name = "PricingLevelComboBox"
        Me.PricingLevelComboBox.Size = New System.Drawing.Size(121, 21)
        Me.PricingLevelComboBox.TabIndex = 52
        '
        'InactiveCheckBox
        '
        Me.InactiveCheckBox.AutoSize = True
        Me.InactiveCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingSource1, "Inactive", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.InactiveCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InactiveCheckBox.ForeColor = System.Drawing.Color.Red
        Me.InactiveCheckBox.Location = New System.Drawing.Point(562, 10)
        Me.InactiveCheckBox.Name = "InactiveCheckBox"
        Me.InactiveCheckBox.Size = New System.Drawing.Size(72, 17)
        Me.InactiveCheckBox.TabIndex = 51
        Me.InactiveCheckBox.Text = "Inactive"
        Me.InactiveCheckBox.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(360, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Sched From"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(133, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Sched From"
        '
        'Emp_IDTextBox
        '
        Me.Emp_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Emp_ID", True))
        Me.Emp_IDTextBox.Location = New System.Drawing.Point(0, -21)
        Me.Emp_IDTextBox.Name = "Emp_IDTextBox"
        Me.Emp_IDTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Emp_IDTextBox.TabIndex = 48
        '
        'btnSchedule
        '
        Me.btnSchedule.Location = New System.Drawing.Point(516, 230)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Size = New System.Drawing.Size(96, 24)
        Me.btnSchedule.TabIndex = 47
        Me.btnSchedule.Text = "Schedule"
        Me.btnSchedule.UseVisualStyleBackColor = True
        '
        'NotesTextBox
        '
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(123, 205)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.Size = New System.Drawing.Size(387, 49)
        Me.NotesTextBox.TabIndex = 10
        '
        'AllowApptCheckBox
        '
        Me.AllowApptCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingSource1, "AllowSch", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.AllowApptCheckBox.Location = New System.Drawing.Point(567, 57)
        Me.AllowApptCheckBox.Name = "AllowApptCheckBox"
        Me.AllowApptCheckBox.Size = New System.Drawing.Size(35, 24)
        Me.AllowApptCheckBox.TabIndex = 3
        '
        'EmailTextBox
        '
        Me.EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Email", True))
        Me.EmailTextBox.Location = New System.Drawing.Point(350, 108)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(183, 20)
        Me.EmailTextBox.TabIndex = 9
        '
        'CellPhoneTextBox
        '
        Me.CellPhoneTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "CellPhone", True))
        Me.CellPhoneTextBox.Location = New System.Drawing.Point(350, 78)
        Me.CellPhoneTextBox.MaxLength = 12
        Me.CellPhoneTextBox.Name = "CellPhoneTextBox"
        Me.CellPhoneTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CellPhoneTextBox.TabIndex = 8
        '
        'HomePhoneTextBox
        '
        Me.HomePhoneTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "HomePhone", True))
        Me.HomePhoneTextBox.Location = New System.Drawing.Point(123, 75)
        Me.HomePhoneTextBox.MaxLength = 12
        Me.HomePhoneTextBox.Name = "HomePhoneTextBox"
        Me.HomePhoneTextBox.Size = New System.Drawing.Size(100, 20)
        Me.HomePhoneTextBox.TabIndex = 7
        '
        'StartDateDateTimePicker
        '
        Me.StartDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.BindingSource1, "StartDate", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Date.Today))
        Me.StartDateDateTimePicker.Location = New System.Drawing.Point(123, 150)
        Me.StartDateDateTimePicker.Name = "StartDateDateTimePicker"
        Me.StartDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.StartDateDateTimePicker.TabIndex = 6
        '
        'EmpCodeTextBox
        '
        Me.EmpCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "EmpCode", True))
        Me.EmpCodeTextBox.Location = New System.Drawing.Point(123, 31)
        Me.EmpCodeTextBox.MaxLength = 3
        Me.EmpCodeTextBox.Name = "EmpCodeTextBox"
        Me.EmpCodeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.EmpCodeTextBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(244, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Forwarding Code"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Yellow
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Name", True))
        Me.TextBox1.Location = New System.Drawing.Point(347, 34)
        Me.TextBox1.MaxLength = 49
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(178, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(165, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Owner, Manager or Supervisor -"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(523, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(189, 43)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Basic Information"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Location = New System.Drawing.Point(275, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(177, 71)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 48)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Automatically"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 26)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(118, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Alphabetically (ABCs)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 5)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Numerically (123s)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'EmployeeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(722, 616)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xfrmEmployees"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee"
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
