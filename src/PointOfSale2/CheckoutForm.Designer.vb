Imports System.IO.Ports
Imports SolvaRex
Imports ClientManagement
Imports TicketManagement

Namespace PointOfSale2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf LoadTransaction
        AddHandler FormClosing, AddressOf HandleFormClosing
        AddHandler KeyPress, AddressOf HandleEnterAsTab
        AddHandler Shown, AddressOf FocusPosTab
        AddHandler TxnLineDataGridView.EditingControlShowing, AddressOf OnTxnLineEditingControlShowing
        AddHandler TxnLineDataGridView.CellEndEdit, AddressOf OnCellEditFormatted
        For Each t In New TextBox() {CashTextBox, CheckTextBox, CCTextBox, GiftTextBox, CouponTextBox}
            AddHandler t.KeyPress, AddressOf OnFormKeyPress
        Next
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.SolvaRex = New SolvaRex.SolvaRexDataSet()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.EmployeeComboBox = New System.Windows.Forms.ComboBox()
        Me.ItemsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.ItemAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.ItemAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.TxnBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TxnIDTextBox = New System.Windows.Forms.TextBox()
        Me.Client_IDTextBox = New System.Windows.Forms.TextBox()
        Me.TxnDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.DepartmentTextBox = New System.Windows.Forms.TextBox()
        Me.AmountTextBox = New System.Windows.Forms.TextBox()
        Me.PointsTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxnLineBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.TxnLineDataGridView = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.TaxBox = New System.Windows.Forms.TextBox()
        Me.tbSubTotal = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.txnlineAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.LastinDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.PointBalanceTextBox = New System.Windows.Forms.TextBox()
        Me.Client_IDTextBox1 = New System.Windows.Forms.TextBox()
        Me.FnameTextBox = New System.Windows.Forms.TextBox()
        Me.LnameTextBox = New System.Windows.Forms.TextBox()
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand15 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand16 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand17 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.lvisit = New System.Windows.Forms.TextBox()
        Me.PaymentTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.CertIDTextBox = New System.Windows.Forms.TextBox()
        Me.Client_IDTextBox2 = New System.Windows.Forms.TextBox()
        Me.TxnDateDateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.AmountTextBox1 = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CertTranDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand19 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.loyaltyPanel = New System.Windows.Forms.Panel()
        Me.tbTendered = New System.Windows.Forms.TextBox()
        Me.tbChange = New System.Windows.Forms.TextBox()
        Me.PanelTendered = New System.Windows.Forms.Panel()
        Me.tbServiceDiscount = New System.Windows.Forms.TextBox()
        Me.tbRetailDiscount = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GiftButton = New System.Windows.Forms.Button()
        Me.PointBalanceTextBox1 = New System.Windows.Forms.TextBox()
        Me.txncount = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand25 = New System.Data.OleDb.OleDbCommand()
        Me.BtnReprint = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.Paymentpanel = New System.Windows.Forms.Panel()
        Me.CouponTextBox = New System.Windows.Forms.TextBox()
        Me.GiftTextBox = New System.Windows.Forms.TextBox()
        Me.CCTextBox = New System.Windows.Forms.TextBox()
        Me.CheckTextBox = New System.Windows.Forms.TextBox()
        Me.CashTextBox = New System.Windows.Forms.TextBox()
        Me.TotalPanel = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.emplabel1 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me._components)
        Me.PtsTextBox = New System.Windows.Forms.TextBox()
        Me.btSelAllServ = New System.Windows.Forms.Button()
        Me.btSelAllRet = New System.Windows.Forms.Button()
        Me.btDeselAllRet = New System.Windows.Forms.Button()
        Me.btDeSelAllServ = New System.Windows.Forms.Button()
        Me.DiscountPanel = New System.Windows.Forms.Panel()
        Me.btnTips = New System.Windows.Forms.Button()
        Me.FullNameComboBox = New System.Windows.Forms.ComboBox()
        Me.PosTab = New PointOfSale3.SalesScreen()
        Me.ClientSearchButton = New System.Windows.Forms.Button()
        Me.BackBarTxnLineBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.BBarAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.PrePaidsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand26 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand27 = New System.Data.OleDb.OleDbCommand()
        Me.TxnLineIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpCodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemTypeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNumberDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RateDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountRateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSoldDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAmountDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalTaxDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageCostDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnDateDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxableDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ApplyDiscountDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TranIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CertIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.PrePaySalesDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.AdPix = New System.Windows.Forms.PictureBox()
        Me.btnNewClient = New System.Windows.Forms.Button()
        Me.learnmorepix = New System.Windows.Forms.PictureBox()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex1 = New SolvaRex.SolvaRexDataSet()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnScanLoyalty = New System.Windows.Forms.Button()
        Me.mgiftlabel = New System.Windows.Forms.Label()
        Me.GiftCardReceipt58 = New C1.C1Report.C1Report()
        Me.btnEditHistory = New System.Windows.Forms.Button()
        Me.GiftCardReceipt582 = New C1.C1Report.C1Report()
        Me.tbRetailDiscountCash = New System.Windows.Forms.TextBox()
        Me.tbServiceDiscountCash = New System.Windows.Forms.TextBox()
        Me.EditButton = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ClientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnLineIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpCodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSoldDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalTaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AverageCostDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApplyDiscount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataView1 = New System.Data.DataView()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.TicketNumberTextBox = New System.Windows.Forms.TextBox()
        Me.TicketNumberPanel = New System.Windows.Forms.Panel()
        Me.AppliedToTipTextBox = New System.Windows.Forms.TextBox()
        Me.AuthCodeTextBox = New System.Windows.Forms.TextBox()
        Me.ReceiptReport = New C1.C1Report.C1Report()
        Me.pos58receipt = New C1.C1Report.C1Report()
        Me.POS582Receipt = New C1.C1Report.C1Report()
        Me.GiftCardReceipt = New C1.C1Report.C1Report()
        Me.SuspendLayout()
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.ItemsBindingSource.DataSource = Me.SolvaRex
        Me.ItemsBindingSource.DataMember = "Service"
        Me.TxnBindingSource.DataSource = Me.SolvaRex
        Me.TxnBindingSource.DataMember = "Txn"
        Me.TxnLineBindingSource.DataSource = Me.SolvaRex
        Me.TxnLineBindingSource.DataMember = "TxnLine"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        Me.ClientBindingSource.DataMember = "Client"
        Me.TransactionsBindingSource.DataSource = Me.SolvaRex
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.BackBarTxnLineBindingSource.DataSource = Me.SolvaRex
        Me.BackBarTxnLineBindingSource.DataMember = "BackBarTxnLine"
        Me.BindingSource1.DataSource = Me.SolvaRex1
        Me.BindingSource1.DataMember = "Client"
        Me.DataView1.Table = Me.SolvaRex1.Client
        Me.OleDbCommand7.CommandText = "SELECT * FROM Service ORDER BY Description"
        Me.OleDbCommand7.Connection = Me.dbconn
        Me.ItemAdapter.SelectCommand = Me.OleDbCommand7
        Me.ItemAdapter.TableMappings.Add("Table", "Service")
        Me.OleDbCommand11.CommandText = "SELECT * FROM Retail ORDER BY Description"
        Me.OleDbCommand11.Connection = Me.dbconn
        Me.ItemAdapter1.SelectCommand = Me.OleDbCommand11
        Me.ItemAdapter1.TableMappings.Add("Table", "Retail")
        Me.OleDbCommand1.CommandText = "SELECT Emp_ID, Name, EmpCode FROM Employee ORDER BY Name"
        Me.OleDbCommand1.Connection = Me.dbconn
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand1
        Me.EmpAdapter.TableMappings.Add("Table", "Employee")
        SetTableCommands(Me.EmpAdapter, Me.SolvaRex.Employee.Columns, "Employee", "Emp_ID", Me.OleDbCommand2, Me.OleDbCommand3, Me.OleDbCommand4)
        Me.OleDbCommand8.CommandText = "SELECT * FROM Txn WHERE TxnID = 0"
        Me.OleDbCommand8.Connection = Me.dbconn
        Me.TxnAdapter.SelectCommand = Me.OleDbCommand8
        Me.TxnAdapter.TableMappings.Add("Table", "Txn")
        SetTableCommands(Me.TxnAdapter, Me.SolvaRex.Txn.Columns, "Txn", "TxnID", Me.OleDbCommand6, Me.OleDbCommand9, Me.OleDbCommand5)
        Me.OleDbCommand13.CommandText = "SELECT * FROM TxnLine WHERE TxnID = 0"
        Me.OleDbCommand13.Connection = Me.dbconn
        Me.txnlineAdapter.SelectCommand = Me.OleDbCommand13
        Me.txnlineAdapter.TableMappings.Add("Table", "TxnLine")
        SetTableCommands(Me.txnlineAdapter, Me.SolvaRex.TxnLine.Columns, "TxnLine", "TxnLineID", Me.OleDbCommand12, Me.OleDbCommand14, Me.OleDbCommand10)
        Me.OleDbCommand15.CommandText = "SELECT * FROM Client WHERE Client_ID = 0"
        Me.OleDbCommand15.Connection = Me.dbconn
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand15
        Me.ClientAdapter.TableMappings.Add("Table", "Client")
        SetTableCommands(Me.ClientAdapter, Me.SolvaRex.Client.Columns, "Client", "Client_ID", Me.OleDbCommand16, Me.OleDbCommand17, Me.OleDbCommand18)
        Me.OleDbCommand21.CommandText = "SELECT * FROM CertTran WHERE CertTranID = 0"
        Me.OleDbCommand21.Connection = Me.dbconn
        Me.CertTranDataAdapter.SelectCommand = Me.OleDbCommand21
        Me.CertTranDataAdapter.TableMappings.Add("Table", "Transactions")
        SetTableCommands(Me.CertTranDataAdapter, Me.SolvaRex.Transactions.Columns, "CertTran", "CertTranID", Me.OleDbCommand20, Me.OleDbCommand22, Me.OleDbCommand19)
        Me.OleDbCommand25.CommandText = "SELECT COUNT(*) AS TxnCount FROM Txn"
        Me.OleDbCommand25.Connection = Me.dbconn
        Me.txncount.SelectCommand = Me.OleDbCommand25
        Me.txncount.TableMappings.Add("Table", "Txn")
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM BackBarTxnLine WHERE TxnID = 0"
        Me.OleDbSelectCommand1.Connection = Me.dbconn
        Me.BBarAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.BBarAdapter.TableMappings.Add("Table", "BackBarTxnLine")
        SetTableCommands(Me.BBarAdapter, Me.SolvaRex.BackBarTxnLine.Columns, "BackBarTxnLine", "TxnLineID", Me.OleDbInsertCommand1, Me.OleDbUpdateCommand1, Me.OleDbDeleteCommand1)
        Me.OleDbCommand23.CommandText = "SELECT * FROM PrePaySales WHERE TxnID = 0"
        Me.OleDbCommand23.Connection = Me.dbconn
        Me.PrePaidsAdapter.SelectCommand = Me.OleDbCommand23
        Me.PrePaidsAdapter.TableMappings.Add("Table", "PrePaySales")
        SetTableCommands(Me.PrePaidsAdapter, Me.SolvaRex.PrePaySales.Columns, "PrePaySales", "PrePaySales_ID", Me.OleDbCommand24, Me.OleDbCommand26, Me.OleDbCommand27)
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM PrePaySales WHERE TxnID = 0"
        Me.OleDbSelectCommand2.Connection = Me.dbconn
        Me.PrePaySalesDataAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.PrePaySalesDataAdapter.TableMappings.Add("Table", "PrePaySales")
        SetTableCommands(Me.PrePaySalesDataAdapter, Me.SolvaRex.PrePaySales.Columns, "PrePaySales", "PrePaySales_ID", Me.OleDbInsertCommand2, Me.OleDbUpdateCommand2, Me.OleDbDeleteCommand2)
        Me.OleDbDeleteCommand.Connection = Me.dbconn : Me.OleDbInsertCommand.Connection = Me.dbconn : Me.OleDbUpdateCommand.Connection = Me.dbconn
        Me.EmployeeComboBox.Name = "EmployeeComboBox"
        Me.EmployeeComboBox.SetBounds(800, 10, 105, 25)
        Me.TxnIDTextBox.Name = "TxnIDTextBox"
        Me.TxnIDTextBox.SetBounds(5, 5, 90, 22)
        Me.TxnIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "TxnID", True))
        Me.Client_IDTextBox.Name = "Client_IDTextBox"
        Me.Client_IDTextBox.SetBounds(100, 5, 90, 22)
        Me.Client_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Client_ID", True))
        Me.TxnDateDateTimePicker.Name = "TxnDateDateTimePicker"
        Me.TxnDateDateTimePicker.SetBounds(910, 10, 105, 25)
        Me.DepartmentTextBox.Name = "DepartmentTextBox"
        Me.DepartmentTextBox.SetBounds(5, 32, 90, 22)
        Me.DepartmentTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Department", True))
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.SetBounds(5, 5, 90, 22)
        Me.AmountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Amount", True))
        Me.PointsTextBox.Name = "PointsTextBox"
        Me.PointsTextBox.SetBounds(5, 5, 90, 22)
        Me.PointsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Points", True))
        Me.Panel1.Name = "Panel1"
        Me.Panel1.SetBounds(410, 300, 195, 115)
        Me.TxnLineDataGridView.Name = "TxnLineDataGridView"
        Me.TxnLineDataGridView.SetBounds(10, 69, 780, 225)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.SetBounds(800, 70, 105, 25)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Text = "btnsave"
        Me.btnsave.SetBounds(910, 70, 105, 25)
        Me.TaxBox.Name = "TaxBox"
        Me.TaxBox.SetBounds(100, 5, 90, 22)
        Me.tbSubTotal.Name = "tbSubTotal"
        Me.tbSubTotal.SetBounds(5, 32, 90, 22)
        Me.LastinDateTimePicker.Name = "LastinDateTimePicker"
        Me.LastinDateTimePicker.SetBounds(100, 32, 90, 22)
        Me.PointBalanceTextBox.Name = "PointBalanceTextBox"
        Me.PointBalanceTextBox.SetBounds(5, 59, 90, 22)
        Me.PointBalanceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "PointBalance", True))
        Me.Client_IDTextBox1.Name = "Client_IDTextBox1"
        Me.Client_IDTextBox1.SetBounds(100, 59, 90, 22)
        Me.Client_IDTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Client_ID", True))
        Me.FnameTextBox.Name = "FnameTextBox"
        Me.FnameTextBox.SetBounds(5, 86, 90, 22)
        Me.FnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Fname", True))
        Me.LnameTextBox.Name = "LnameTextBox"
        Me.LnameTextBox.SetBounds(100, 86, 90, 22)
        Me.LnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Lname", True))
        Me.lvisit.Name = "lvisit"
        Me.lvisit.SetBounds(5, 113, 90, 22)
        Me.PaymentTypeComboBox.Name = "PaymentTypeComboBox"
        Me.PaymentTypeComboBox.SetBounds(5, 5, 90, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.SetBounds(410, 420, 195, 115)
        Me.CertIDTextBox.Name = "CertIDTextBox"
        Me.CertIDTextBox.SetBounds(5, 5, 90, 22)
        Me.CertIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TransactionsBindingSource, "CertID", True))
        Me.Client_IDTextBox2.Name = "Client_IDTextBox2"
        Me.Client_IDTextBox2.SetBounds(100, 5, 90, 22)
        Me.Client_IDTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TransactionsBindingSource, "Client_ID", True))
        Me.TxnDateDateTimePicker1.Name = "TxnDateDateTimePicker1"
        Me.TxnDateDateTimePicker1.SetBounds(5, 32, 90, 22)
        Me.AmountTextBox1.Name = "AmountTextBox1"
        Me.AmountTextBox1.SetBounds(100, 32, 90, 22)
        Me.AmountTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TransactionsBindingSource, "Amount", True))
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.SetBounds(5, 59, 90, 22)
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TransactionsBindingSource, "Description", True))
        Me.Panel3.Name = "Panel3"
        Me.Panel3.SetBounds(610, 420, 195, 115)
        Me.loyaltyPanel.Name = "loyaltyPanel"
        Me.loyaltyPanel.SetBounds(10, 540, 195, 115)
        Me.tbTendered.Name = "tbTendered"
        Me.tbTendered.SetBounds(5, 5, 90, 22)
        Me.tbTendered.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "AmountTendered", True))
        Me.tbChange.Name = "tbChange"
        Me.tbChange.SetBounds(100, 5, 90, 22)
        Me.tbChange.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Change", True))
        Me.PanelTendered.Name = "PanelTendered"
        Me.PanelTendered.SetBounds(210, 540, 195, 115)
        Me.tbServiceDiscount.Name = "tbServiceDiscount"
        Me.tbServiceDiscount.SetBounds(5, 5, 90, 22)
        Me.tbRetailDiscount.Name = "tbRetailDiscount"
        Me.tbRetailDiscount.SetBounds(100, 5, 90, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button2.SetBounds(5, 32, 90, 22)
        Me.GiftButton.Name = "GiftButton"
        Me.GiftButton.Text = "GiftButton"
        Me.GiftButton.SetBounds(800, 160, 105, 25)
        Me.PointBalanceTextBox1.Name = "PointBalanceTextBox1"
        Me.PointBalanceTextBox1.SetBounds(100, 5, 90, 22)
        Me.PointBalanceTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "PointBalance", True))
        Me.BtnReprint.Name = "BtnReprint"
        Me.BtnReprint.Text = "BtnReprint"
        Me.BtnReprint.SetBounds(910, 160, 105, 25)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.Button4.SetBounds(800, 190, 105, 25)
        Me.Paymentpanel.Name = "Paymentpanel"
        Me.Paymentpanel.SetBounds(210, 660, 195, 115)
        Me.CouponTextBox.Name = "CouponTextBox"
        Me.CouponTextBox.SetBounds(100, 5, 90, 22)
        Me.CouponTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Coupon", True))
        Me.GiftTextBox.Name = "GiftTextBox"
        Me.GiftTextBox.SetBounds(5, 32, 90, 22)
        Me.GiftTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Gift", True))
        Me.CCTextBox.Name = "CCTextBox"
        Me.CCTextBox.SetBounds(100, 32, 90, 22)
        Me.CCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "CC", True))
        Me.CheckTextBox.Name = "CheckTextBox"
        Me.CheckTextBox.SetBounds(5, 59, 90, 22)
        Me.CheckTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Check", True))
        Me.CashTextBox.Name = "CashTextBox"
        Me.CashTextBox.SetBounds(100, 59, 90, 22)
        Me.CashTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Cash", True))
        Me.TotalPanel.Name = "TotalPanel"
        Me.TotalPanel.SetBounds(410, 660, 195, 115)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.SetBounds(910, 220, 105, 25)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "Button6"
        Me.Button6.SetBounds(800, 250, 105, 25)
        Me.emplabel1.Name = "emplabel1"
        Me.emplabel1.Text = "emplabel1"
        Me.emplabel1.SetBounds(910, 250, 105, 25)
        Me.PtsTextBox.Name = "PtsTextBox"
        Me.PtsTextBox.SetBounds(5, 32, 90, 22)
        Me.PtsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "PointsUsed", True))
        Me.btSelAllServ.Name = "btSelAllServ"
        Me.btSelAllServ.Text = "btSelAllServ"
        Me.btSelAllServ.SetBounds(100, 32, 90, 22)
        Me.btSelAllRet.Name = "btSelAllRet"
        Me.btSelAllRet.Text = "btSelAllRet"
        Me.btSelAllRet.SetBounds(5, 59, 90, 22)
        Me.btDeselAllRet.Name = "btDeselAllRet"
        Me.btDeselAllRet.Text = "btDeselAllRet"
        Me.btDeselAllRet.SetBounds(100, 59, 90, 22)
        Me.btDeSelAllServ.Name = "btDeSelAllServ"
        Me.btDeSelAllServ.Text = "btDeSelAllServ"
        Me.btDeSelAllServ.SetBounds(5, 86, 90, 22)
        Me.DiscountPanel.Name = "DiscountPanel"
        Me.DiscountPanel.SetBounds(410, 780, 195, 115)
        Me.btnTips.Name = "btnTips"
        Me.btnTips.Text = "btnTips"
        Me.btnTips.SetBounds(910, 280, 105, 25)
        Me.FullNameComboBox.Name = "FullNameComboBox"
        Me.FullNameComboBox.SetBounds(5, 5, 90, 22)
        Me.ClientSearchButton.Name = "ClientSearchButton"
        Me.ClientSearchButton.Text = "ClientSearchButton"
        Me.ClientSearchButton.SetBounds(100, 5, 90, 22)
        Me.AdPix.Name = "AdPix"
        Me.AdPix.SetBounds(800, 310, 105, 25)
        Me.btnNewClient.Name = "btnNewClient"
        Me.btnNewClient.Text = "btnNewClient"
        Me.btnNewClient.SetBounds(5, 32, 90, 22)
        Me.learnmorepix.Name = "learnmorepix"
        Me.learnmorepix.SetBounds(910, 310, 105, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.SetBounds(100, 32, 90, 22)
        Me.BtnScanLoyalty.Name = "BtnScanLoyalty"
        Me.BtnScanLoyalty.Text = "BtnScanLoyalty"
        Me.BtnScanLoyalty.SetBounds(5, 59, 90, 22)
        Me.mgiftlabel.Name = "mgiftlabel"
        Me.mgiftlabel.Text = "mgiftlabel"
        Me.mgiftlabel.SetBounds(100, 32, 90, 22)
        Me.btnEditHistory.Name = "btnEditHistory"
        Me.btnEditHistory.Text = "btnEditHistory"
        Me.btnEditHistory.SetBounds(100, 59, 90, 22)
        Me.tbRetailDiscountCash.Name = "tbRetailDiscountCash"
        Me.tbRetailDiscountCash.Text = "0"
        Me.tbRetailDiscountCash.SetBounds(100, 86, 90, 22)
        Me.tbServiceDiscountCash.Name = "tbServiceDiscountCash"
        Me.tbServiceDiscountCash.Text = "0"
        Me.tbServiceDiscountCash.SetBounds(5, 113, 90, 22)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Text = "lblBalance"
        Me.lblBalance.SetBounds(5, 59, 90, 22)
        Me.TicketNumberTextBox.Name = "TicketNumberTextBox"
        Me.TicketNumberTextBox.SetBounds(5, 5, 90, 22)
        Me.TicketNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "TicketNumber", True))
        Me.TicketNumberPanel.Name = "TicketNumberPanel"
        Me.TicketNumberPanel.SetBounds(410, 900, 195, 115)
        Me.AppliedToTipTextBox.Name = "AppliedToTipTextBox"
        Me.AppliedToTipTextBox.SetBounds(5, 86, 90, 22)
        Me.AppliedToTipTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "AppliedToTip", True))
        Me.AuthCodeTextBox.Name = "AuthCodeTextBox"
        Me.AuthCodeTextBox.SetBounds(100, 86, 90, 22)
        Me.AuthCodeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "AuthCode", True))
        Me.PosTab.Name = "PosTab"
        Me.PosTab.SetBounds(10, 0, 780, 65)
        Me.Panel2.Controls.Add(Me.TxnIDTextBox)
        Me.Panel2.Controls.Add(Me.Client_IDTextBox)
        Me.Panel2.Controls.Add(Me.DepartmentTextBox)
        Me.TotalPanel.Controls.Add(Me.AmountTextBox)
        Me.loyaltyPanel.Controls.Add(Me.PointsTextBox)
        Me.TotalPanel.Controls.Add(Me.TaxBox)
        Me.TotalPanel.Controls.Add(Me.tbSubTotal)
        Me.Panel2.Controls.Add(Me.LastinDateTimePicker)
        Me.Panel2.Controls.Add(Me.PointBalanceTextBox)
        Me.Panel2.Controls.Add(Me.Client_IDTextBox1)
        Me.Panel2.Controls.Add(Me.FnameTextBox)
        Me.Panel2.Controls.Add(Me.LnameTextBox)
        Me.Panel2.Controls.Add(Me.lvisit)
        Me.Paymentpanel.Controls.Add(Me.PaymentTypeComboBox)
        Me.Panel3.Controls.Add(Me.CertIDTextBox)
        Me.Panel3.Controls.Add(Me.Client_IDTextBox2)
        Me.Panel3.Controls.Add(Me.TxnDateDateTimePicker1)
        Me.Panel3.Controls.Add(Me.AmountTextBox1)
        Me.Panel3.Controls.Add(Me.DescriptionTextBox)
        Me.PanelTendered.Controls.Add(Me.tbTendered)
        Me.PanelTendered.Controls.Add(Me.tbChange)
        Me.DiscountPanel.Controls.Add(Me.tbServiceDiscount)
        Me.DiscountPanel.Controls.Add(Me.tbRetailDiscount)
        Me.DiscountPanel.Controls.Add(Me.Button2)
        Me.loyaltyPanel.Controls.Add(Me.PointBalanceTextBox1)
        Me.Paymentpanel.Controls.Add(Me.CouponTextBox)
        Me.Paymentpanel.Controls.Add(Me.GiftTextBox)
        Me.Paymentpanel.Controls.Add(Me.CCTextBox)
        Me.Paymentpanel.Controls.Add(Me.CheckTextBox)
        Me.Paymentpanel.Controls.Add(Me.CashTextBox)
        Me.loyaltyPanel.Controls.Add(Me.PtsTextBox)
        Me.DiscountPanel.Controls.Add(Me.btSelAllServ)
        Me.DiscountPanel.Controls.Add(Me.btSelAllRet)
        Me.DiscountPanel.Controls.Add(Me.btDeselAllRet)
        Me.DiscountPanel.Controls.Add(Me.btDeSelAllServ)
        Me.Panel1.Controls.Add(Me.FullNameComboBox)
        Me.Panel1.Controls.Add(Me.ClientSearchButton)
        Me.Panel1.Controls.Add(Me.btnNewClient)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.BtnScanLoyalty)
        Me.loyaltyPanel.Controls.Add(Me.mgiftlabel)
        Me.Panel1.Controls.Add(Me.btnEditHistory)
        Me.DiscountPanel.Controls.Add(Me.tbRetailDiscountCash)
        Me.DiscountPanel.Controls.Add(Me.tbServiceDiscountCash)
        Me.loyaltyPanel.Controls.Add(Me.lblBalance)
        Me.TicketNumberPanel.Controls.Add(Me.TicketNumberTextBox)
        Me.Paymentpanel.Controls.Add(Me.AppliedToTipTextBox)
        Me.Paymentpanel.Controls.Add(Me.AuthCodeTextBox)
        Me.Controls.Add(Me.EmployeeComboBox)
        Me.Controls.Add(Me.TxnDateDateTimePicker)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TxnLineDataGridView)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.loyaltyPanel)
        Me.Controls.Add(Me.PanelTendered)
        Me.Controls.Add(Me.GiftButton)
        Me.Controls.Add(Me.BtnReprint)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Paymentpanel)
        Me.Controls.Add(Me.TotalPanel)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.emplabel1)
        Me.Controls.Add(Me.DiscountPanel)
        Me.Controls.Add(Me.btnTips)
        Me.Controls.Add(Me.AdPix)
        Me.Controls.Add(Me.learnmorepix)
        Me.Controls.Add(Me.TicketNumberPanel)
        Me.Controls.Add(Me.PosTab)
        Me.TxnDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TxnBindingSource, "TxnDate", True))
        Me.LastinDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ClientBindingSource, "Lastin", True))
        Me.TxnDateDateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.TransactionsBindingSource, "TxnDate", True))
        Me.Panel2.Visible = False
        Me.Panel3.Visible = False
        Me.btnTips.Visible = False : Me.BtnReprint.Visible = False : Me.btnEditHistory.Visible = False
        Me.FullNameComboBox.Visible = False : Me.ClientSearchButton.Visible = False : Me.btnNewClient.Visible = False
        Me.AdPix.Visible = False : Me.learnmorepix.Visible = False : Me.PanelTendered.Visible = False
        Me.EmployeeComboBox.DataSource = Me.EmployeeBindingSource
        Me.EmployeeComboBox.DisplayMember = "Name"
        Me.EmployeeComboBox.ValueMember = "Emp_ID"
        Me.EmployeeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListBox2.DataSource = Me.EmployeeBindingSource
        Me.ListBox2.DisplayMember = "Name"
        Me.ListBox2.ValueMember = "Emp_ID"
        Me.FullNameComboBox.DataSource = Me.BindingSource1
        Me.FullNameComboBox.DisplayMember = "FullName"
        Me.FullNameComboBox.ValueMember = "Client_ID"
        Me.PaymentTypeComboBox.Items.AddRange(New Object() {"", "Cash", "Check", "Credit Card", "Gift Certificate", "Coupon"})
        Me.EditButton.Name = "EditButton"
        Me.EditButton.HeaderText = "EditButton"
        Me.EditButton.Text = "X"
        Me.EditButton.UseColumnTextForButtonValue = True
        Me.ClientName.Name = "ClientName"
        Me.ClientName.HeaderText = "ClientName"
        Me.ClientName.DataPropertyName = "ClientName"
        Me.EmpName.Name = "EmpName"
        Me.EmpName.HeaderText = "EmpName"
        Me.EmpName.DataPropertyName = "EmpName"
        Me.Item.Name = "Item"
        Me.Item.HeaderText = "Item"
        Me.Item.DataPropertyName = "Item"
        Me.ItemType.Name = "ItemType"
        Me.ItemType.HeaderText = "ItemType"
        Me.ItemType.DataPropertyName = "ItemType"
        Me.Description.Name = "Description"
        Me.Description.HeaderText = "Description"
        Me.Description.DataPropertyName = "Description"
        Me.Qty.Name = "Qty"
        Me.Qty.HeaderText = "Qty"
        Me.Qty.DataPropertyName = "Qty"
        Me.Rate.Name = "Rate"
        Me.Rate.HeaderText = "Rate"
        Me.Rate.DataPropertyName = "Rate"
        Me.DiscountRate.Name = "DiscountRate"
        Me.DiscountRate.HeaderText = "DiscountRate"
        Me.DiscountRate.DataPropertyName = "DiscountRate"
        Me.Amount.Name = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.Amount.DataPropertyName = "Amount"
        Me.Tax.Name = "Tax"
        Me.Tax.HeaderText = "Tax"
        Me.Tax.DataPropertyName = "Tax"
        Me.ApplyDiscount.Name = "ApplyDiscount"
        Me.ApplyDiscount.HeaderText = "ApplyDiscount"
        Me.ApplyDiscount.DataPropertyName = "ApplyDiscount"
        Me.ItemType.Visible = False
        Me.ClientName.ReadOnly = True : Me.EmpName.ReadOnly = True : Me.Item.ReadOnly = True : Me.Description.ReadOnly = True : Me.Tax.ReadOnly = True
        Me.TxnLineDataGridView.AutoGenerateColumns = False
        Me.TxnLineDataGridView.AllowUserToAddRows = False
        Me.TxnLineDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EditButton, Me.ClientName, Me.EmpName, Me.Item, Me.ItemType, Me.Description, Me.Qty, Me.Rate, Me.DiscountRate, Me.Amount, Me.Tax, Me.ApplyDiscount})
        Me.TxnLineDataGridView.DataSource = Me.TxnLineBindingSource
        Me.ClientSize = New System.Drawing.Size(1020, 660)
        Me.KeyPreview = True
        Me.Name = "CheckoutForm"
        Me.Text = "Sale"
        Me.ResumeLayout(False)
    End Sub

    ' Insert, update and delete commands over the typed table's columns that the database table has, with ?
    ' parameters. The tender forms use it too: their designer adapters name fewer columns than the sale writes.
    Friend Sub SetTableCommands(a As System.Data.OleDb.OleDbDataAdapter, cols As DataColumnCollection, table As String, key As String, ins As System.Data.OleDb.OleDbCommand, upd As System.Data.OleDb.OleDbCommand, del As System.Data.OleDb.OleDbCommand)
        Dim names As New List(Of String)
        Dim stored As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Try
            Using cn As New System.Data.OleDb.OleDbConnection(Me.dbconn.ConnectionString)
                cn.Open()
                Using r As IDataReader = New System.Data.OleDb.OleDbCommand("SELECT * FROM [" & table & "] WHERE 1 = 0", cn).ExecuteReader()
                    For i As Integer = 0 To r.FieldCount - 1
                        stored.Add(r.GetName(i))
                    Next
                End Using
            End Using
        Catch ex As Exception
        End Try
        For Each dc As DataColumn In cols
            If dc.ColumnName <> key AndAlso dc.Expression.Length = 0 AndAlso (stored.Count = 0 OrElse stored.Contains(dc.ColumnName)) Then names.Add(dc.ColumnName)
        Next
        ins.CommandText = "INSERT INTO [" & table & "] ([" & String.Join("], [", names) & "]) VALUES (" & String.Join(", ", names.Select(Function(x) "?")) & ")"
        upd.CommandText = "UPDATE [" & table & "] SET [" & String.Join("] = ?, [", names) & "] = ? WHERE [" & key & "] = ?"
        del.CommandText = "DELETE FROM [" & table & "] WHERE [" & key & "] = ?"
        ins.Parameters.Clear() : upd.Parameters.Clear() : del.Parameters.Clear()
        For Each n In names
            ins.Parameters.Add(New System.Data.OleDb.OleDbParameter(n, System.Data.OleDb.OleDbType.VarWChar, 0, n))
            upd.Parameters.Add(New System.Data.OleDb.OleDbParameter(n, System.Data.OleDb.OleDbType.VarWChar, 0, n))
        Next
        For Each c In New System.Data.OleDb.OleDbCommand() {upd, del}
            Dim p As New System.Data.OleDb.OleDbParameter("Original_" & key, System.Data.OleDb.OleDbType.VarWChar, 0, key)
            p.SourceVersion = DataRowVersion.Original
            c.Parameters.Add(p)
        Next
        For Each c In New System.Data.OleDb.OleDbCommand() {ins, upd, del}
            c.Connection = Me.dbconn
        Next
        a.InsertCommand = ins : a.UpdateCommand = upd : a.DeleteCommand = del
    End Sub

    Friend WithEvents SolvaRex As SolvaRexDataSet
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents ItemAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ItemAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TxnBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TxnIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Client_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxnDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DepartmentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PointsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxnLineBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TxnLineDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents TaxBox As System.Windows.Forms.TextBox
    Friend WithEvents tbSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txnlineAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LastinDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents PointBalanceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Client_IDTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lvisit As System.Windows.Forms.TextBox
    Friend WithEvents PaymentTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CertIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Client_IDTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TxnDateDateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents AmountTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CertTranDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents loyaltyPanel As System.Windows.Forms.Panel
    Friend WithEvents tbTendered As System.Windows.Forms.TextBox
    Friend WithEvents tbChange As System.Windows.Forms.TextBox
    Friend WithEvents PanelTendered As System.Windows.Forms.Panel
    Friend WithEvents tbServiceDiscount As System.Windows.Forms.TextBox
    Friend WithEvents tbRetailDiscount As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GiftButton As System.Windows.Forms.Button
    Friend WithEvents PointBalanceTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txncount As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BtnReprint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents Paymentpanel As System.Windows.Forms.Panel
    Friend WithEvents CouponTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GiftTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CashTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalPanel As System.Windows.Forms.Panel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents emplabel1 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents PtsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btSelAllServ As System.Windows.Forms.Button
    Friend WithEvents btSelAllRet As System.Windows.Forms.Button
    Friend WithEvents btDeselAllRet As System.Windows.Forms.Button
    Friend WithEvents btDeSelAllServ As System.Windows.Forms.Button
    Friend WithEvents DiscountPanel As System.Windows.Forms.Panel
    Friend WithEvents btnTips As System.Windows.Forms.Button
    Friend WithEvents FullNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PosTab As PointOfSale3.SalesScreen
    Friend WithEvents ClientSearchButton As System.Windows.Forms.Button
    Friend WithEvents BackBarTxnLineBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BBarAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents PrePaidsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TxnLineIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpCodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemTypeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemNumberDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RateDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountRateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalSoldDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmountDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalTaxDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AverageCostDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnDateDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxableDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ApplyDiscountDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TranIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CertIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PrePaySalesDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents AdPix As System.Windows.Forms.PictureBox
    Friend WithEvents btnNewClient As System.Windows.Forms.Button
    Friend WithEvents learnmorepix As System.Windows.Forms.PictureBox
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SolvaRex1 As SolvaRexDataSet
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnScanLoyalty As System.Windows.Forms.Button
    Friend WithEvents mgiftlabel As System.Windows.Forms.Label
    Friend WithEvents GiftCardReceipt58 As C1.C1Report.C1Report
    Friend WithEvents btnEditHistory As System.Windows.Forms.Button
    Friend WithEvents GiftCardReceipt582 As C1.C1Report.C1Report
    Friend WithEvents tbRetailDiscountCash As System.Windows.Forms.TextBox
    Friend WithEvents tbServiceDiscountCash As System.Windows.Forms.TextBox
    Friend WithEvents EditButton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ClientName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnLineIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalSoldDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalAmountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalTaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AverageCostDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClientIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxnDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApplyDiscount As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents TicketNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TicketNumberPanel As System.Windows.Forms.Panel
    Friend WithEvents AppliedToTipTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AuthCodeTextBox As System.Windows.Forms.TextBox

    Private _pendingCount As Integer
    Public ClientId As Integer
    Public ClientSearchEnabled As Boolean
    Public LastInsertedId As Integer
    Public IsPointsMode As Boolean
    Private HasMemberDiscount As Boolean
    Private CanUsePoints As Boolean
    Public LoyaltyApplied As Boolean
    Public EmployeeId As Integer
    Public ServiceId As Integer
    Public LineItems As SolvaRexDataSet.ApptRow()
    Public ClientRefresher As ClientForm
    Private ReceiptLineHeight As Integer
    Private _pendingCertId As Integer
    Public Shadows ParentForm As TicketListForm
    Public SkipReprintPrompt As Boolean
    Public HasLoadedSale As Boolean
    Public CurrentClient As SolvaRexDataSet
    Private _closeRequested As Boolean
    Private HoldId As Integer
    Private _isLoadedFromParent As Boolean
    Public _isDiscountApplied As Boolean
    Private LastAmount As Decimal
    Private _activeTextBox As System.Windows.Forms.TextBox
    Private _isProcessing As Boolean
    Private _isBusy As Boolean
    Private _isRefreshing As Boolean
    Private _isValidated As Boolean
    Private _isCancelled As Boolean
    Private _lastReceiptCode As String
    Private _isEditMode As Boolean
    Private _isNewSale As Boolean
    Private _isOnline As Boolean
    Private SkipLoyaltyPrompt As Boolean

End Class
End Namespace
