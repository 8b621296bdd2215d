Namespace ClientManagement
Partial Class ClientForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Places a control on its parent with a name and caption (the layout of this screen, kept plain).</summary>
    Private Shared Function Place(Of T As Control)(ByVal c As T, ByVal parent As Control, ByVal name As String, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As T
        c.Name = name
        If text IsNot Nothing Then c.Text = text
        c.SetBounds(x, y, w, h)
        parent.Controls.Add(c)
        Return c
    End Function

    ''' <summary>An adapter command on the program's database with positional parameters "column:type" (type VarWChar when left out).</summary>
    Private Function NewCommand(ByVal sql As String, ByVal ParamArray cols() As String) As System.Data.OleDb.OleDbCommand
        Dim cmd As New System.Data.OleDb.OleDbCommand(sql, OleDbConnection1)
        For Each c As String In cols
            Dim parts() As String = c.Split(":"c)
            cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter(parts(0), CType([Enum].Parse(GetType(System.Data.OleDb.OleDbType), If(parts.Length > 1, parts(1), "VarWChar")), System.Data.OleDb.OleDbType), 0, parts(0)))
        Next
        Return cmd
    End Function

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.mCerts = New Global.SolvaRex.SolvaRexDataSet()
        Me.parentDS = New Global.SolvaRex.SolvaRexDataSet()
        Me.ReferredDS = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection(My.Settings.uniquegiftConnectionString)
        Me.BindingParent = New System.Windows.Forms.BindingSource(Me._components) With {.DataSource = Me.mCerts, .DataMember = "Client"}
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me._components) With {.DataSource = Me.mCerts, .DataMember = "Employee"}
        Me.TxnBindingSource = New System.Windows.Forms.BindingSource(Me._components) With {.DataSource = Me.mCerts, .DataMember = "Transactions"}
        Me.ClientPixBindingSource = New System.Windows.Forms.BindingSource(Me._components) With {.DataSource = Me.mCerts, .DataMember = "ClientPix"}
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me._components) With {.DataSource = Me.parentDS, .DataMember = "Client"}
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me._components) With {.DataSource = Me.ReferredDS, .DataMember = "Client"}
        Me.CarrierBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog() With {.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"}
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.NextApptReport = New C1.C1Report.C1Report()
        Me.NextApptReportold = New C1.C1Report.C1Report()
        Me.NewApptReportoldPos58 = New C1.C1Report.C1Report()
        Me.NextApptReportPOS58 = New C1.C1Report.C1Report()
        Me.NewApptReportoldPos582 = New C1.C1Report.C1Report()
        Me.NextApptReportPOS582 = New C1.C1Report.C1Report()

        ' Adapters: the client list (saved by this screen) and the lists it reads.
        Me.OleDbSelectCommand1 = NewCommand("SELECT * FROM Client")
        Dim clientCols() As String = {"Fname", "Lname", "Address", "City", "State", "Zip", "Area1", "Phone1", "Area2", "Phone2", "Area3", "Phone3", "Email", "Notes", "Comments", "SpecialRemarks", "Firstin:Date", "Lastin:Date", "BirthDate:Date", "Emp_ID:Integer", "EmpName", "Client_Type:Integer", "Loyalty", "PointBalance:Double", "ParentID:Integer", "Refer_ID", "UseSMS:Boolean", "Fname", "Lname"}
        Me.OleDbInsertCommand1 = NewCommand("INSERT INTO Client (Fname, Lname, Address, City, State, Zip, Area1, Phone1, Area2, Phone2, Area3, Phone3, Email, Notes, Comments, SpecialRemarks, Firstin, Lastin, BirthDate, Emp_ID, EmpName, Client_Type, Loyalty, PointBalance, ParentID, Refer_ID, UseSMS, FullName) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, Trim(? & ' ' & ?))", clientCols)
        Me.OleDbUpdateCommand1 = NewCommand("UPDATE Client SET Fname = ?, Lname = ?, Address = ?, City = ?, State = ?, Zip = ?, Area1 = ?, Phone1 = ?, Area2 = ?, Phone2 = ?, Area3 = ?, Phone3 = ?, Email = ?, Notes = ?, Comments = ?, SpecialRemarks = ?, Firstin = ?, Lastin = ?, BirthDate = ?, Emp_ID = ?, EmpName = ?, Client_Type = ?, Loyalty = ?, PointBalance = ?, ParentID = ?, Refer_ID = ?, UseSMS = ?, FullName = Trim(? & ' ' & ?) WHERE Client_ID = ?", clientCols.Concat({"Client_ID:Integer"}).ToArray())
        Me.OleDbUpdateCommand1.Parameters(Me.OleDbUpdateCommand1.Parameters.Count - 1).SourceVersion = DataRowVersion.Original
        Me.OleDbDeleteCommand1 = NewCommand("DELETE FROM Client WHERE Client_ID = ?", "Client_ID:Integer")
        Me.OleDbDeleteCommand1.Parameters(0).SourceVersion = DataRowVersion.Original
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbSelectCommand1, .InsertCommand = Me.OleDbInsertCommand1, .UpdateCommand = Me.OleDbUpdateCommand1, .DeleteCommand = Me.OleDbDeleteCommand1}
        Me.ClientAdapter.TableMappings.Add("Table", "Client")
        Me.OleDbSelectCommand2 = NewCommand("SELECT * FROM Employee")
        Me.EmployeeAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbSelectCommand2}
        Me.EmployeeAdapter.TableMappings.Add("Table", "Employee")
        Me.OleDbCommand3 = NewCommand("SELECT * FROM Txn")
        Me.OleDbInsertCommand = NewCommand("INSERT INTO Txn (Client_ID) VALUES (?)", "Client_ID:Integer")
        Me.OleDbUpdateCommand = NewCommand("UPDATE Txn SET Client_ID = ? WHERE TxnID = ?", "Client_ID:Integer", "TxnID:Integer")
        Me.OleDbDeleteCommand = NewCommand("DELETE FROM Txn WHERE TxnID = ?", "TxnID:Integer")
        Me.TxnAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbCommand3, .InsertCommand = Me.OleDbInsertCommand, .UpdateCommand = Me.OleDbUpdateCommand, .DeleteCommand = Me.OleDbDeleteCommand}
        Me.TxnAdapter.TableMappings.Add("Table", "Transactions")
        Me.OleDbCommand1 = NewCommand("SELECT * FROM ClientPix")
        Me.OleDbCommand2 = NewCommand("INSERT INTO ClientPix (Client_ID) VALUES (?)", "Client_ID:Integer")
        Me.OleDbCommand4 = NewCommand("UPDATE ClientPix SET Client_ID = ? WHERE Client_ID = ?", "Client_ID:Integer", "Client_ID:Integer")
        Me.OleDbCommand5 = NewCommand("DELETE FROM ClientPix WHERE Client_ID = ?", "Client_ID:Integer")
        Me.pixAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbCommand1, .InsertCommand = Me.OleDbCommand2, .UpdateCommand = Me.OleDbCommand4, .DeleteCommand = Me.OleDbCommand5}
        Me.pixAdapter.TableMappings.Add("Table", "ClientPix")
        Me.OleDbCommand8 = NewCommand("SELECT * FROM TxnLine")
        Me.TxnLineAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbCommand8}
        Me.TxnLineAdapter.TableMappings.Add("Table", "TxnLine")
        Me.OleDbCommand6 = NewCommand("SELECT * FROM Appt")
        Me.OleDbCommand7 = NewCommand("INSERT INTO Appt (Client_ID) VALUES (?)", "Client_ID:Integer")
        Me.OleDbCommand9 = NewCommand("UPDATE Appt SET Client_ID = ? WHERE uid = ?", "Client_ID:Integer", "uid:Integer")
        Me.OleDbCommand10 = NewCommand("DELETE FROM Appt WHERE uid = ?", "uid:Integer")
        Me.ApptAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbCommand6, .InsertCommand = Me.OleDbCommand7, .UpdateCommand = Me.OleDbCommand9, .DeleteCommand = Me.OleDbCommand10}
        Me.ApptAdapter.TableMappings.Add("Table", "Appt")
        Me.OleDbSelectCommand3 = NewCommand("SELECT Client_ID, Loyalty, PointBalance FROM Client")
        Me.OleDbInsertCommand2 = NewCommand("INSERT INTO Client (Loyalty, PointBalance) VALUES (?, ?)", "Loyalty", "PointBalance:Double")
        Me.OleDbUpdateCommand2 = NewCommand("UPDATE Client SET Loyalty = ?, PointBalance = ? WHERE Client_ID = ?", "Loyalty", "PointBalance:Double", "Client_ID:Integer")
        Me.OleDbDeleteCommand2 = NewCommand("DELETE FROM Client WHERE Client_ID = ?", "Client_ID:Integer")
        Me.LoyaltyAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbSelectCommand3, .InsertCommand = Me.OleDbInsertCommand2, .UpdateCommand = Me.OleDbUpdateCommand2, .DeleteCommand = Me.OleDbDeleteCommand2}
        Me.LoyaltyAdapter.TableMappings.Add("Table", "Client")
        Me.OleDbCommand11 = NewCommand("SELECT * FROM Client")
        Me.OleDbCommand12 = NewCommand("INSERT INTO Client (ParentID) VALUES (?)", "ParentID:Integer")
        Me.OleDbCommand13 = NewCommand("UPDATE Client SET ParentID = ? WHERE Client_ID = ?", "ParentID:Integer", "Client_ID:Integer")
        Me.OleDbCommand14 = NewCommand("DELETE FROM Client WHERE Client_ID = ?", "Client_ID:Integer")
        Me.ParentAdapter = New System.Data.OleDb.OleDbDataAdapter() With {.SelectCommand = Me.OleDbCommand11, .InsertCommand = Me.OleDbCommand12, .UpdateCommand = Me.OleDbCommand13, .DeleteCommand = Me.OleDbCommand14}
        Me.ParentAdapter.TableMappings.Add("Table", "Client")

        Me.SuspendLayout()
        ' Navigator over the client list.
        Me.BindingNavigatorMoveFirstItem = New ToolStripButton("|<") With {.Name = "BindingNavigatorMoveFirstItem"}
        Me.BindingNavigatorMovePreviousItem = New ToolStripButton("<") With {.Name = "BindingNavigatorMovePreviousItem"}
        Me.BindingNavigatorSeparator = New ToolStripSeparator() With {.Name = "BindingNavigatorSeparator"}
        Me.BindingNavigatorPositionItem = New ToolStripTextBox() With {.Name = "BindingNavigatorPositionItem", .Width = 50}
        Me.BindingNavigatorCountItem = New ToolStripLabel("of {0}") With {.Name = "BindingNavigatorCountItem"}
        Me.BindingNavigatorSeparator1 = New ToolStripSeparator() With {.Name = "BindingNavigatorSeparator1"}
        Me.BindingNavigatorMoveNextItem = New ToolStripButton(">") With {.Name = "BindingNavigatorMoveNextItem"}
        Me.BindingNavigatorMoveLastItem = New ToolStripButton(">|") With {.Name = "BindingNavigatorMoveLastItem"}
        Me.BindingNavigatorSeparator2 = New ToolStripSeparator() With {.Name = "BindingNavigatorSeparator2"}
        Me.BindingNavigatorAddNewItem = New ToolStripButton("Add") With {.Name = "BindingNavigatorAddNewItem"}
        Me.DeleteButton = New ToolStripButton("Delete") With {.Name = "DeleteButton"}
        Me.toolStripSeparator1 = New ToolStripSeparator() With {.Name = "toolStripSeparator1"}
        Me.ToolStripButton1 = New ToolStripButton("Add Record") With {.Name = "ToolStripButton1"}
        Me.PrintHistorybtn = New ToolStripButton("Print History") With {.Name = "PrintHistorybtn"}
        Me.BindingNavigator1 = New BindingNavigator(Me._components) With {.Name = "BindingNavigator1", .Dock = DockStyle.Top}
        Me.BindingNavigator1.Items.AddRange(New ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.DeleteButton, Me.toolStripSeparator1, Me.ToolStripButton1, Me.PrintHistorybtn})
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        ' The new row becomes the current one (Mono's BindingSource.AddNew over a DataView leaves the position where it was).
        AddHandler Me.BindingNavigatorAddNewItem.Click, Sub() Me.BindingParent.MoveLast()
        Me.BindingNavigator1.BindingSource = Me.BindingParent

        Me.TabControl1 = New TabControl() With {.Name = "TabControl1", .Dock = DockStyle.Fill}
        Me.TabPage1 = New TabPage("Clients") With {.Name = "TabPage1"}
        Me.TabPage2 = New TabPage("Details") With {.Name = "TabPage2"}
        Me.TabPage3 = New TabPage("Pictures") With {.Name = "TabPage3"}
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3})

        ' Tab 1: the client list.
        Me.PhonePanel = New Panel() With {.Name = "PhonePanel", .Dock = DockStyle.Top, .Height = 32}
        Me.TabPage1.Controls.Add(Me.PhonePanel)
        Me.btnSearch = Place(New Button(), Me.PhonePanel, "btnSearch", "Search", 4, 4, 90, 24)
        Me.cbShowPhone = Place(New CheckBox(), Me.PhonePanel, "cbShowPhone", "Show Phones", 104, 6, 110, 20)
        Me.cboPhone = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}, Me.PhonePanel, "cboPhone", Nothing, 220, 4, 120, 21)
        Me.cboPhone.Items.AddRange(New Object() {"Phone 1", "Phone 2", "Phone 3"})
        Me.Client_ID = New DataGridViewTextBoxColumn() With {.Name = "APPOINTMENT_CODE", .DataPropertyName = "Client_ID", .HeaderText = "Client #"}
        Me.NameDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "FullName", .DataPropertyName = "FullName", .HeaderText = "Name", .Width = 180}
        Me.FnameDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "First_Name", .DataPropertyName = "Fname", .HeaderText = "First Name"}
        Me.LnameDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Last_Name", .DataPropertyName = "Lname", .HeaderText = "Last Name"}
        Me.EmpName = New DataGridViewTextBoxColumn() With {.Name = "EmpName", .DataPropertyName = "EmpName", .HeaderText = "Stylist"}
        Me.LastinDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Last_Appointment", .DataPropertyName = "Lastin", .HeaderText = "Last In"}
        Me.Area1DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Phone1", .DataPropertyName = "Area1", .HeaderText = "Area", .Width = 50}
        Me.Phone1DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "NewPhone", .DataPropertyName = "Phone1", .HeaderText = "Phone 1"}
        Me.Area2DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "WorkPhone", .DataPropertyName = "Area2", .HeaderText = "Area", .Width = 50}
        Me.Phone2DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "HomePhone", .DataPropertyName = "Phone2", .HeaderText = "Phone 2"}
        Me.Area3DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Phone3", .DataPropertyName = "Area3", .HeaderText = "Area", .Width = 50}
        Me.Phone3DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Phone2", .DataPropertyName = "Phone3", .HeaderText = "Phone 3"}
        Me.Loyalty = New DataGridViewTextBoxColumn() With {.Name = "Barcode", .DataPropertyName = "Loyalty", .HeaderText = "Loyalty"}
        Me.PointBalance = New DataGridViewTextBoxColumn() With {.Name = "PointBalance", .DataPropertyName = "PointBalance", .HeaderText = "Points"}
        Me.Email = New DataGridViewTextBoxColumn() With {.Name = "Email", .DataPropertyName = "Email", .HeaderText = "Email"}
        Me.AddressDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Address", .DataPropertyName = "Address", .HeaderText = "Address"}
        Me.CityDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "City", .DataPropertyName = "City", .HeaderText = "City"}
        Me.StateDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "State", .DataPropertyName = "State", .HeaderText = "State"}
        Me.ZipDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "Zip", .DataPropertyName = "Zip", .HeaderText = "Zip"}
        Me.FirstinDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "CheckedIN", .DataPropertyName = "Firstin", .HeaderText = "First In"}
        Me.DOBDataGridViewTextBoxColumn = New DataGridViewTextBoxColumn() With {.Name = "BirthDate", .DataPropertyName = "BirthDate", .HeaderText = "Birthday"}
        Me.DataGridView1 = New DataGridView() With {.Name = "DataGridView1", .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.DataGridView1.Columns.AddRange(New DataGridViewColumn() {Me.Client_ID, Me.NameDataGridViewTextBoxColumn, Me.FnameDataGridViewTextBoxColumn, Me.LnameDataGridViewTextBoxColumn, Me.EmpName, Me.LastinDataGridViewTextBoxColumn, Me.Area1DataGridViewTextBoxColumn, Me.Phone1DataGridViewTextBoxColumn, Me.Loyalty, Me.PointBalance, Me.Email, Me.AddressDataGridViewTextBoxColumn, Me.CityDataGridViewTextBoxColumn, Me.StateDataGridViewTextBoxColumn, Me.Area3DataGridViewTextBoxColumn, Me.Phone3DataGridViewTextBoxColumn, Me.Area2DataGridViewTextBoxColumn, Me.Phone2DataGridViewTextBoxColumn, Me.ZipDataGridViewTextBoxColumn, Me.FirstinDataGridViewTextBoxColumn, Me.DOBDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BindingParent
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.DataGridView1.BringToFront()

        ' Tab 2: the client's details (edited in EditPanel), actions and history.
        Me.tb_none = Place(New TextBox(), Me.TabPage2, "tb_none", Nothing, -20, -20, 10, 20)
        Me.EditPanel = Place(New Panel() With {.Enabled = False}, Me.TabPage2, "EditPanel", Nothing, 4, 4, 600, 330)
        Me.Label22 = Place(New Label(), Me.EditPanel, "Label22", "Client #", 4, 4, 80, 18)
        Me.Client_IDTextBox = Place(New TextBox() With {.ReadOnly = True}, Me.EditPanel, "Client_IDTextBox", Nothing, 88, 2, 70, 20)
        Me.FullNameLabel1 = Place(New Label(), Me.EditPanel, "FullNameLabel1", Nothing, 170, 4, 220, 18)
        Me.Label1 = Place(New Label(), Me.EditPanel, "Label1", "First Name", 4, 28, 80, 18)
        Me.tbFname = Place(New TextBox(), Me.EditPanel, "tbFname", Nothing, 88, 26, 140, 20)
        Me.Label2 = Place(New Label(), Me.EditPanel, "Label2", "Last Name", 236, 28, 70, 18)
        Me.tblname = Place(New TextBox(), Me.EditPanel, "tblname", Nothing, 310, 26, 140, 20)
        Me.Label3 = Place(New Label(), Me.EditPanel, "Label3", "Address", 4, 52, 80, 18)
        Me.tbaddress = Place(New TextBox(), Me.EditPanel, "tbaddress", Nothing, 88, 50, 362, 20)
        Me.Label4 = Place(New Label(), Me.EditPanel, "Label4", "City", 4, 76, 80, 18)
        Me.tbcity = Place(New TextBox(), Me.EditPanel, "tbcity", Nothing, 88, 74, 140, 20)
        Me.Label5 = Place(New Label(), Me.EditPanel, "Label5", "State", 236, 76, 40, 18)
        Me.tbstate = Place(New TextBox(), Me.EditPanel, "tbstate", Nothing, 280, 74, 40, 20)
        Me.Label6 = Place(New Label(), Me.EditPanel, "Label6", "Zip", 326, 76, 30, 18)
        Me.ZipBox = Place(New TextBox(), Me.EditPanel, "ZipBox", Nothing, 360, 74, 90, 20)
        Me.Label7 = Place(New Label(), Me.EditPanel, "Label7", "Phone 1", 4, 100, 80, 18)
        Me.tbarea1 = Place(New TextBox(), Me.EditPanel, "tbarea1", Nothing, 88, 98, 40, 20)
        Me.Label8 = Place(New Label(), Me.EditPanel, "Label8", "-", 130, 100, 10, 18)
        Me.tbphone1 = Place(New TextBox(), Me.EditPanel, "tbphone1", Nothing, 142, 98, 86, 20)
        Me.Label10 = Place(New Label(), Me.EditPanel, "Label10", "Phone 2", 236, 100, 70, 18)
        Me.tbarea2 = Place(New TextBox(), Me.EditPanel, "tbarea2", Nothing, 310, 98, 40, 20)
        Me.Label9 = Place(New Label(), Me.EditPanel, "Label9", "-", 352, 100, 10, 18)
        Me.tbphone2 = Place(New TextBox(), Me.EditPanel, "tbphone2", Nothing, 364, 98, 86, 20)
        Me.Label12 = Place(New Label(), Me.EditPanel, "Label12", "Phone 3", 4, 124, 80, 18)
        Me.tbarea3 = Place(New TextBox(), Me.EditPanel, "tbarea3", Nothing, 88, 122, 40, 20)
        Me.Label11 = Place(New Label(), Me.EditPanel, "Label11", "-", 130, 124, 10, 18)
        Me.tbphone3 = Place(New TextBox(), Me.EditPanel, "tbphone3", Nothing, 142, 122, 86, 20)
        Me.UseSMSCheckBox = Place(New CheckBox(), Me.EditPanel, "UseSMSCheckBox", "Text Messages", 236, 122, 120, 20)
        Me.Label20 = Place(New Label(), Me.EditPanel, "Label20", "Email", 4, 148, 80, 18)
        Me.tbEmail = Place(New TextBox(), Me.EditPanel, "tbEmail", Nothing, 88, 146, 362, 20)
        Me.Label13 = Place(New Label(), Me.EditPanel, "Label13", "First In", 4, 172, 80, 18)
        Me.dpFirstin = Place(New DateTimePicker() With {.Format = DateTimePickerFormat.Short}, Me.EditPanel, "dpFirstin", Nothing, 88, 170, 110, 20)
        Me.Label14 = Place(New Label(), Me.EditPanel, "Label14", "Last In", 236, 172, 70, 18)
        Me.dpLastin = Place(New DateTimePicker() With {.Format = DateTimePickerFormat.Short}, Me.EditPanel, "dpLastin", Nothing, 310, 170, 110, 20)
        Me.Label15 = Place(New Label(), Me.EditPanel, "Label15", "Birthday", 4, 196, 80, 18)
        Me.bMonth = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}, Me.EditPanel, "bMonth", Nothing, 88, 194, 70, 21)
        Me.bMonth.Items.AddRange(New Object() {"", "Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"})
        Me.BDay = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}, Me.EditPanel, "BDay", Nothing, 162, 194, 50, 21)
        Me.BDay.Items.Add("")
        For d As Integer = 1 To 31 : Me.BDay.Items.Add(CStr(d)) : Next
        Me.Label16 = Place(New Label(), Me.EditPanel, "Label16", "Client Type", 236, 196, 70, 18)
        Me.ClientTypeComboBox = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Description", .ValueMember = "RecId"}, Me.EditPanel, "ClientTypeComboBox", Nothing, 310, 194, 140, 21)
        Me.ClientTypeComboBox.DataSource = Me.mCerts.ClientType
        Me.Label17 = Place(New Label(), Me.EditPanel, "Label17", "Stylist", 4, 220, 80, 18)
        Me.ComboBox1 = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Name", .ValueMember = "Emp_ID"}, Me.EditPanel, "ComboBox1", Nothing, 88, 218, 140, 21)
        Me.ComboBox1.DataSource = Me.EmployeeBindingSource
        Me.EmpNameTextBox = Place(New TextBox() With {.ReadOnly = True, .Visible = False}, Me.EditPanel, "EmpNameTextBox", Nothing, 88, 218, 140, 20)
        Me.Label31 = Place(New Label(), Me.EditPanel, "Label31", "Family", 236, 220, 70, 18)
        Me.cboParent = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "FullName", .ValueMember = "Client_ID"}, Me.EditPanel, "cboParent", Nothing, 310, 218, 140, 21)
        Me.cboParent.DataSource = Me.BindingSource1
        Me.RefLabel = Place(New Label(), Me.EditPanel, "RefLabel", "Referred By", 4, 244, 80, 18)
        Me.cboReferral = Place(New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "FullName", .ValueMember = "Client_ID"}, Me.EditPanel, "cboReferral", Nothing, 88, 242, 140, 21)
        Me.cboReferral.DataSource = Me.BindingSource2
        Me.Label18 = Place(New Label(), Me.EditPanel, "Label18", "Loyalty", 236, 244, 70, 18)
        Me.LoyaltyTextBox = Place(New TextBox(), Me.EditPanel, "LoyaltyTextBox", Nothing, 310, 242, 80, 20)
        Me.Label19 = Place(New Label(), Me.EditPanel, "Label19", "Points", 4, 268, 80, 18)
        Me.PointBalanceTextBox = Place(New TextBox() With {.ReadOnly = True}, Me.EditPanel, "PointBalanceTextBox", Nothing, 88, 266, 70, 20)
        Me.Button7 = Place(New Button(), Me.EditPanel, "Button7", "Adjust", 162, 265, 66, 22)
        Me.CheckBox1 = Place(New CheckBox(), Me.EditPanel, "CheckBox1", "Active", 236, 266, 80, 20)
        Me.Client_IDTextBox1 = Place(New TextBox() With {.Visible = False}, Me.EditPanel, "Client_IDTextBox1", Nothing, 400, 266, 40, 20)

        Me.Edit_Button = Place(New Button(), Me.TabPage2, "Edit_Button", "Details", 610, 4, 90, 26)
        Me.btnOK = Place(New Button(), Me.TabPage2, "btnOK", "Save", 610, 34, 90, 26)
        Me.btnCancel = Place(New Button(), Me.TabPage2, "btnCancel", "Save && Close", 610, 64, 90, 26)
        Me.Panel1 = Place(New Panel(), Me.TabPage2, "Panel1", Nothing, 706, 4, 180, 330)
        Me.Button2 = Place(New Button(), Me.Panel1, "Button2", "New Sale", 0, 0, 176, 26)
        Me.Button6 = Place(New Button(), Me.Panel1, "Button6", "Tickets", 0, 30, 176, 26)
        Me.btnAppointment = Place(New Button(), Me.Panel1, "btnAppointment", "Appointments", 0, 60, 176, 26)
        Me.Button1 = Place(New Button(), Me.Panel1, "Button1", "Email / Text", 0, 90, 176, 26)
        Me.btnOpenDrawer = Place(New Button(), Me.Panel1, "btnOpenDrawer", "Next Appointment Slip", 0, 120, 176, 26)
        Me.btnTravelTicket = Place(New Button(), Me.Panel1, "btnTravelTicket", "Travel Ticket", 0, 150, 176, 26)
        Me.Button3 = Place(New Button(), Me.Panel1, "Button3", "Client Types", 0, 180, 176, 26)
        Me.Button9 = Place(New Button(), Me.Panel1, "Button9", "Merge Clients", 0, 210, 176, 26)
        Me.Label30 = Place(New Label(), Me.Panel1, "Label30", "Visits", 0, 244, 60, 18)
        Me.tbVisits = Place(New TextBox() With {.ReadOnly = True}, Me.Panel1, "tbVisits", Nothing, 64, 242, 110, 20)
        Me.Label32 = Place(New Label(), Me.Panel1, "Label32", "Purchases", 0, 268, 60, 18)
        Me.tbPurchases = Place(New TextBox() With {.ReadOnly = True}, Me.Panel1, "tbPurchases", Nothing, 64, 266, 110, 20)
        Me.Label29 = Place(New Label(), Me.Panel1, "Label29", "Serv / Retail", 0, 292, 60, 18)
        Me.tsPurchases = Place(New TextBox() With {.ReadOnly = True}, Me.Panel1, "tsPurchases", Nothing, 64, 290, 54, 20)
        Me.trPurchases = Place(New TextBox() With {.ReadOnly = True}, Me.Panel1, "trPurchases", Nothing, 120, 290, 54, 20)

        Me.TabControl2 = Place(New TabControl() With {.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}, Me.TabPage2, "TabControl2", Nothing, 4, 338, 880, 230)
        Me.TabPage4 = New TabPage("History") With {.Name = "TabPage4"}
        Me.TabPage5 = New TabPage("Notes") With {.Name = "TabPage5"}
        Me.TabPage6 = New TabPage("Hidden Notes") With {.Name = "TabPage6"}
        Me.TabControl2.TabPages.AddRange(New TabPage() {Me.TabPage4, Me.TabPage5, Me.TabPage6})
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn() With {.Name = "TxnDate", .DataPropertyName = "TxnDate", .HeaderText = "Date"}
        Me.TxnID = New DataGridViewTextBoxColumn() With {.Name = "Reference", .DataPropertyName = "TxnID", .HeaderText = "Ticket"}
        Me.Department = New DataGridViewTextBoxColumn() With {.Name = "Department", .DataPropertyName = "Department", .HeaderText = "Department"}
        Me.EmpCode = New DataGridViewTextBoxColumn() With {.Name = "EmpCode", .DataPropertyName = "EmpCode", .HeaderText = "Employee"}
        Me.PaymentType = New DataGridViewTextBoxColumn() With {.Name = "PaymentType", .DataPropertyName = "PaymentType", .HeaderText = "Paid By"}
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn() With {.Name = "AmountTendered", .DataPropertyName = "AmountTendered", .HeaderText = "Amount"}
        Me.Points = New DataGridViewTextBoxColumn() With {.Name = "Points", .DataPropertyName = "Points", .HeaderText = "Points"}
        Me.PointsUsed = New DataGridViewTextBoxColumn() With {.Name = "PointsUsed", .DataPropertyName = "PointsUsed", .HeaderText = "Points Used"}
        Me.ServiceHistoryDataGridView = Place(New DataGridView() With {.AutoGenerateColumns = False, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}, Me.TabPage4, "ServiceHistoryDataGridView", Nothing, 0, 0, 740, 200)
        Me.ServiceHistoryDataGridView.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.TxnID, Me.Department, Me.EmpCode, Me.PaymentType, Me.DataGridViewTextBoxColumn5, Me.Points, Me.PointsUsed})
        Me.ServiceHistoryDataGridView.DataSource = Me.TxnBindingSource
        Me.btnZoom = Place(New Button(), Me.TabPage4, "btnZoom", "History", 746, 4, 120, 26)
        Me.btnViewTxnDetail = Place(New Button(), Me.TabPage4, "btnViewTxnDetail", "Open Ticket", 746, 34, 120, 26)
        Me.BtnHN = Place(New Button(), Me.TabPage4, "BtnHN", "Refresh", 746, 64, 120, 26)
        Me.Label21 = Place(New Label(), Me.TabPage5, "Label21", "Comments", 4, 4, 100, 18)
        Me.tbNotes = Place(New TextBox() With {.Multiline = True}, Me.TabPage5, "tbNotes", Nothing, 4, 24, 400, 150)
        Me.ZoomNotes = Place(New Button(), Me.TabPage5, "ZoomNotes", "...", 408, 24, 30, 24)
        Me.PopUpMessageTextBox = Place(New TextBox() With {.Multiline = True}, Me.TabPage5, "PopUpMessageTextBox", Nothing, 450, 24, 380, 150)
        Me.ZoomPopUp = Place(New Button(), Me.TabPage5, "ZoomPopUp", "...", 834, 24, 30, 24)
        Me.Label23 = Place(New Label(), Me.TabPage6, "Label23", "Hidden Notes", 4, 4, 100, 18)
        Me.HiddenNotes = Place(New TextBox() With {.Multiline = True}, Me.TabPage6, "HiddenNotes", Nothing, 4, 24, 400, 150)
        Me.Button8 = Place(New Button(), Me.TabPage6, "Button8", "...", 408, 24, 30, 24)

        ' Tab 3: before and after pictures.
        Me.BeforePixPictureBox = Place(New PictureBox() With {.SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}, Me.TabPage3, "BeforePixPictureBox", Nothing, 4, 4, 400, 400)
        Me.AfterPixPictureBox = Place(New PictureBox() With {.SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}, Me.TabPage3, "AfterPixPictureBox", Nothing, 412, 4, 400, 400)
        Me.btnBeforePix = Place(New Button(), Me.TabPage3, "btnBeforePix", "Load Before", 4, 410, 120, 26)
        Me.Button4 = Place(New Button(), Me.TabPage3, "Button4", "Clear Before", 128, 410, 120, 26)
        Me.btnAfterPix = Place(New Button(), Me.TabPage3, "btnAfterPix", "Load After", 412, 410, 120, 26)
        Me.Button5 = Place(New Button(), Me.TabPage3, "Button5", "Clear After", 536, 410, 120, 26)

        ' The detail boxes follow the current client.
        For Each b As String() In New String()() {New String() {"tbFname", "Fname"}, New String() {"tblname", "Lname"}, New String() {"tbaddress", "Address"}, New String() {"tbcity", "City"}, New String() {"tbstate", "State"}, New String() {"ZipBox", "Zip"}, New String() {"tbarea1", "Area1"}, New String() {"tbphone1", "Phone1"}, New String() {"tbarea2", "Area2"}, New String() {"tbphone2", "Phone2"}, New String() {"tbarea3", "Area3"}, New String() {"tbphone3", "Phone3"}, New String() {"tbEmail", "Email"}, New String() {"tbNotes", "Notes"}, New String() {"PopUpMessageTextBox", "Comments"}, New String() {"HiddenNotes", "SpecialRemarks"}, New String() {"Client_IDTextBox", "Client_ID"}, New String() {"Client_IDTextBox1", "Client_ID"}, New String() {"FullNameLabel1", "FullName"}, New String() {"LoyaltyTextBox", "Loyalty"}, New String() {"PointBalanceTextBox", "PointBalance"}, New String() {"EmpNameTextBox", "EmpName"}}
            Me.TabPage2.Controls.Find(b(0), True)(0).DataBindings.Add("Text", Me.BindingParent, b(1), True)
        Next
        Me.dpFirstin.DataBindings.Add("Value", Me.BindingParent, "Firstin", True)
        Me.dpLastin.DataBindings.Add("Value", Me.BindingParent, "Lastin", True)
        Me.UseSMSCheckBox.DataBindings.Add("Checked", Me.BindingParent, "UseSMS", True)
        Me.ClientTypeComboBox.DataBindings.Add("SelectedValue", Me.BindingParent, "Client_Type", True)
        Me.ComboBox1.DataBindings.Add("SelectedValue", Me.BindingParent, "Emp_ID", True)
        Me.cboParent.DataBindings.Add("SelectedValue", Me.BindingParent, "ParentID", True)
        Me.cboReferral.DataBindings.Add("SelectedValue", Me.BindingParent, "Refer_ID", True)

        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.KeyPreview = True
        Me.Name = "Client"
        Me.Text = "Clients"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents tbFname As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tblname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbcity As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbstate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ZipBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbarea1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbphone1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbphone2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbarea2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbphone3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbarea3 As System.Windows.Forms.TextBox
    Friend WithEvents dpFirstin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpLastin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents mCerts As SolvaRex.SolvaRexDataSet
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingParent As System.Windows.Forms.BindingSource
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbNotes As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
End Namespace
