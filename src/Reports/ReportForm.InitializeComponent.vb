' Builds the report form's option panels, OleDb adapters sharing one connection and named reports,
' then wires Load and FormClosed handlers.
Namespace Reports
Partial Class ReportForm

    ''' <summary>
    ''' The constructor runs InitializeComponent, so every control, adapter and report exists before
    ''' Load fires.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.SortButton1 = New System.Windows.Forms.RadioButton()
        Me.SortButton2 = New System.Windows.Forms.RadioButton()
        Me.SortGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SortButton0 = New System.Windows.Forms.RadioButton()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.CustPanel = New System.Windows.Forms.Panel()
        Me.combolabel = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PanelClient = New System.Windows.Forms.Panel()
        Me.rbBirthDate = New System.Windows.Forms.RadioButton()
        Me.rbLastIn = New System.Windows.Forms.RadioButton()
        Me.rbFirstIn = New System.Windows.Forms.RadioButton()
        Me.rbAllClients = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.QuickOrderBox = New System.Windows.Forms.GroupBox()
        Me.rbQVal = New System.Windows.Forms.RadioButton()
        Me.rbQMin = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GiftCardBox = New System.Windows.Forms.GroupBox()
        Me.rbCurrentCards = New System.Windows.Forms.RadioButton()
        Me.rbAllCards = New System.Windows.Forms.RadioButton()
        Me.rbCurrentBalCards = New System.Windows.Forms.RadioButton()
        Me.rbExpiredCards = New System.Windows.Forms.RadioButton()
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.rbSince = New System.Windows.Forms.RadioButton()
        Me.POGroup = New System.Windows.Forms.GroupBox()
        Me.cbShowPrice = New System.Windows.Forms.CheckBox()
        Me.BackBarGroupBox = New System.Windows.Forms.GroupBox()
        Me.backbarRBSummary = New System.Windows.Forms.RadioButton()
        Me.backbarRBDetail = New System.Windows.Forms.RadioButton()
        Me.rbopt2 = New System.Windows.Forms.RadioButton()
        Me.rbopt1 = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ChecklistPanel = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ClrChkBtn = New System.Windows.Forms.Button()
        Me.CheckedServiceListBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ControlData = New fa.ControlDataModel()
        Me.rbSerSort2 = New System.Windows.Forms.RadioButton()
        Me.rbSerSort1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbgrpbyNone = New System.Windows.Forms.RadioButton()
        Me.rbgrpbyService = New System.Windows.Forms.RadioButton()
        Me.rbgrpbyemp = New System.Windows.Forms.RadioButton()
        Me.Checked = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ServiceNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ClientTypeBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ClientTypePanel = New System.Windows.Forms.Panel()
        Me.ClientTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbTop7 = New System.Windows.Forms.CheckBox()
        Me.Top7Panel = New System.Windows.Forms.Panel()
        Me.cbVendor = New System.Windows.Forms.CheckBox()
        Me.cbqtygt0 = New System.Windows.Forms.CheckBox()
        Me.cbEmpfromSales = New System.Windows.Forms.CheckBox()
        Me.SortButton5 = New System.Windows.Forms.RadioButton()
        Me.SortButton4 = New System.Windows.Forms.RadioButton()
        Me.SortButton3 = New System.Windows.Forms.RadioButton()
        Me.visitstartdate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.visitenddate = New System.Windows.Forms.DateTimePicker()
        Me.VisitPanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbSummaryOnly = New System.Windows.Forms.CheckBox()
        Me.StandingPanel = New System.Windows.Forms.Panel()
        Me.tbStanding = New System.Windows.Forms.TextBox()
        Me.cbStanding = New System.Windows.Forms.CheckBox()
        Me.cbHistory = New System.Windows.Forms.CheckBox()
        Me.cbfuture = New System.Windows.Forms.CheckBox()
        Me.cbNotesonly = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.SolvaRex2 = New Global.SolvaRex.SolvaRexDataSet()
        Me.ControlData = New fa.ControlDataModel()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        Me.GiftCertsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Certificate", Me.OleDbConnection1)
        Me.GiftCertsAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.GiftCertsAdapter.TableMappings.Add("Table", "CertQuery")
        Me.retailAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Item", Me.OleDbConnection1)
        Me.retailAdapter.SelectCommand = Me.OleDbCommand1
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.retailAdapter.DeleteCommand = Me.OleDbDeleteCommand
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.retailAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.retailAdapter.UpdateCommand = Me.OleDbUpdateCommand
        Me.retailAdapter.TableMappings.Add("Table", "Retail")
        Me.ServiceAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Service", Me.OleDbConnection1)
        Me.ServiceAdapter.SelectCommand = Me.OleDbCommand2
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        Me.ServiceAdapter.InsertCommand = Me.OleDbCommand3
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.ServiceAdapter.UpdateCommand = Me.OleDbCommand4
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.ServiceAdapter.DeleteCommand = Me.OleDbCommand5
        Me.ServiceAdapter.TableMappings.Add("Table", "Service")
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Client", Me.OleDbConnection1)
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand6
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.ClientAdapter.InsertCommand = Me.OleDbCommand8
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        Me.ClientAdapter.UpdateCommand = Me.OleDbCommand9
        Me.ClientAdapter.TableMappings.Add("Table", "Client")
        Me.InvSoldAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand("SELECT * FROM TxnLine", Me.OleDbConnection1)
        Me.InvSoldAdapter.SelectCommand = Me.OleDbCommand12
        Me.InvSoldAdapter.TableMappings.Add("Table", "TxnLine")
        Me.EmpSalesAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand("SELECT * FROM TxnLine", Me.OleDbConnection1)
        Me.EmpSalesAdapter.SelectCommand = Me.OleDbCommand10
        Me.EmpSalesAdapter.TableMappings.Add("Table", "TxnLine")
        Me.ClientHistoryAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Client", Me.OleDbConnection1)
        Me.ClientHistoryAdapter.SelectCommand = Me.OleDbCommand14
        Me.ClientHistoryAdapter.TableMappings.Add("Table", "Client")
        Me.SalesAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Txn", Me.OleDbConnection1)
        Me.SalesAdapter.SelectCommand = Me.OleDbCommand11
        Me.SalesAdapter.TableMappings.Add("Table", "Txn")
        Me.SalesDetailAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand("SELECT * FROM TxnLine", Me.OleDbConnection1)
        Me.SalesDetailAdapter.SelectCommand = Me.OleDbCommand13
        Me.SalesDetailAdapter.TableMappings.Add("Table", "TxnLine")
        Me.AppointmentAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand15 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Appointment", Me.OleDbConnection1)
        Me.AppointmentAdapter.SelectCommand = Me.OleDbCommand15
        Me.AppointmentAdapter.TableMappings.Add("Table", "ApptEmail")
        Me.ClientNamedapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand16 = New System.Data.OleDb.OleDbCommand("SELECT Client_ID, Fname, Lname, Fname & ' ' & Lname AS FullName FROM Client ORDER BY Lname, Fname", Me.OleDbConnection1)
        Me.ClientNamedapter.SelectCommand = Me.OleDbCommand16
        Me.OleDbCommand17 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand17.Connection = Me.OleDbConnection1
        Me.ClientNamedapter.InsertCommand = Me.OleDbCommand17
        Me.OleDbCommand18 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand18.Connection = Me.OleDbConnection1
        Me.ClientNamedapter.UpdateCommand = Me.OleDbCommand18
        Me.OleDbCommand19 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand19.Connection = Me.OleDbConnection1
        Me.ClientNamedapter.DeleteCommand = Me.OleDbCommand19
        Me.ClientNamedapter.TableMappings.Add("Table", "Client")
        Me.EmpCommisionAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand20 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Employee", Me.OleDbConnection1)
        Me.EmpCommisionAdapter.SelectCommand = Me.OleDbCommand20
        Me.EmpCommisionAdapter.TableMappings.Add("Table", "EmpCommision")
        Me.EmpNameAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Employee ORDER BY Name", Me.OleDbConnection1)
        Me.EmpNameAdapter.SelectCommand = Me.OleDbCommand21
        Me.OleDbCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand22.Connection = Me.OleDbConnection1
        Me.EmpNameAdapter.InsertCommand = Me.OleDbCommand22
        Me.OleDbCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand23.Connection = Me.OleDbConnection1
        Me.EmpNameAdapter.UpdateCommand = Me.OleDbCommand23
        Me.OleDbCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand24.Connection = Me.OleDbConnection1
        Me.EmpNameAdapter.DeleteCommand = Me.OleDbCommand24
        Me.EmpNameAdapter.TableMappings.Add("Table", "Employee")
        Me.ExpensesAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand25 = New System.Data.OleDb.OleDbCommand("SELECT Client_ID, ItemType, SUM(Amount) AS Expense FROM TxnLine GROUP BY Client_ID, ItemType", Me.OleDbConnection1)
        Me.ExpensesAdapter.SelectCommand = Me.OleDbCommand25
        Me.ExpensesAdapter.TableMappings.Add("Table", "Expenses")
        Me.VisitsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand("SELECT Client_ID, COUNT(*) AS Visits FROM Txn GROUP BY Client_ID", Me.OleDbConnection1)
        Me.VisitsAdapter.SelectCommand = Me.OleDbCommand7
        Me.VisitsAdapter.TableMappings.Add("Table", "Visits")
        Me.VendorMfgAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand28 = New System.Data.OleDb.OleDbCommand("SELECT DISTINCT MFG FROM Item ORDER BY MFG", Me.OleDbConnection1)
        Me.VendorMfgAdapter.SelectCommand = Me.OleDbCommand28
        Me.VendorMfgAdapter.TableMappings.Add("Table", "Retail")
        Me.EmpSchedAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand26 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Appointment", Me.OleDbConnection1)
        Me.EmpSchedAdapter.SelectCommand = Me.OleDbCommand26
        Me.EmpSchedAdapter.TableMappings.Add("Table", "EmployeeAppointment")
        Me.TxnAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand30 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Txn", Me.OleDbConnection1)
        Me.TxnAdapter.SelectCommand = Me.OleDbCommand30
        Me.TxnAdapter.TableMappings.Add("Table", "Txn")
        Me.EmpCommPointsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand27 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Txn", Me.OleDbConnection1)
        Me.EmpCommPointsAdapter.SelectCommand = Me.OleDbCommand27
        Me.EmpCommPointsAdapter.TableMappings.Add("Table", "CommisionPoints")
        Me.CashDrawerAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand("SELECT * FROM CashDrawer", Me.OleDbConnection1)
        Me.CashDrawerAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.CashDrawerAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.CashDrawerAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.CashDrawerAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        Me.CashDrawerAdapter.TableMappings.Add("Table", "CashDrawerMgt")
        Me.EmpTipsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand29 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Txn", Me.OleDbConnection1)
        Me.EmpTipsAdapter.SelectCommand = Me.OleDbCommand29
        Me.EmpTipsAdapter.TableMappings.Add("Table", "Tips")
        Me.CashDrawerAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand("SELECT * FROM CashDrawer", Me.OleDbConnection1)
        Me.CashDrawerAdapter2.SelectCommand = Me.OleDbSelectCommand3
        Me.CashDrawerAdapter2.TableMappings.Add("Table", "CashDrawer")
        Me.giftcardpurchaseadapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand31 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Certificate", Me.OleDbConnection1)
        Me.giftcardpurchaseadapter.SelectCommand = Me.OleDbCommand31
        Me.giftcardpurchaseadapter.TableMappings.Add("Table", "CertQuery")
        Me.TransactionsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Transactions", Me.OleDbConnection1)
        Me.TransactionsAdapter.SelectCommand = Me.OleDbSelectCommand4
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.TransactionsAdapter.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.TransactionsAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.TransactionsAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.TransactionsAdapter.TableMappings.Add("Table", "Transactions")
        Me.EmpSalestipsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Txn", Me.OleDbConnection1)
        Me.EmpSalestipsAdapter.SelectCommand = Me.OleDbSelectCommand5
        Me.EmpSalestipsAdapter.TableMappings.Add("Table", "Tips")
        Me.GiftCertsRedeemedAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand32 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Certificate", Me.OleDbConnection1)
        Me.GiftCertsRedeemedAdapter.SelectCommand = Me.OleDbCommand32
        Me.GiftCertsRedeemedAdapter.TableMappings.Add("Table", "GiftCardUsage")
        Me.GiftCertRedeemedDetailAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand33 = New System.Data.OleDb.OleDbCommand("SELECT * FROM Transactions", Me.OleDbConnection1)
        Me.GiftCertRedeemedDetailAdapter.SelectCommand = Me.OleDbCommand33
        Me.GiftCertRedeemedDetailAdapter.TableMappings.Add("Table", "GiftCardUsageDetail")
        Me.DeltxnAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand34 = New System.Data.OleDb.OleDbCommand("SELECT * FROM DelTxn", Me.OleDbConnection1)
        Me.DeltxnAdapter.SelectCommand = Me.OleDbCommand34
        Me.DeltxnAdapter.TableMappings.Add("Table", "DelTxn")
        Me.DailyTotalsItemAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand("SELECT * FROM TxnLine", Me.OleDbConnection1)
        Me.DailyTotalsItemAdapter.SelectCommand = Me.OleDbSelectCommand6
        Me.DailyTotalsItemAdapter.TableMappings.Add("Table", "TxnLine")
        Me.CancelTxnDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand("SELECT * FROM CancelLog", Me.OleDbConnection1)
        Me.CancelTxnDataAdapter.SelectCommand = Me.OleDbSelectCommand7
        Me.CancelTxnDataAdapter.TableMappings.Add("Table", "CancelLog")
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand("SELECT * FROM BackBarTxnLine", Me.OleDbConnection1)
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand8
        Me.OleDbDataAdapter1.TableMappings.Add("Table", "BackBarTxnLine")
        Me.BackBarDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand("SELECT * FROM BackBarTxnLine", Me.OleDbConnection1)
        Me.BackBarDataAdapter.SelectCommand = Me.OleDbSelectCommand9
        Me.BackBarDataAdapter.TableMappings.Add("Table", "BackBarTxnLine")
        Me.CashAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand = New System.Data.OleDb.OleDbCommand("SELECT * FROM CashDrawer", Me.OleDbConnection1)
        Me.CashAdapter.SelectCommand = Me.OleDbSelectCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.CashAdapter.DeleteCommand = Me.OleDbDeleteCommand3
        Me.CashAdapter.TableMappings.Add("Table", "CashDrawer")
        Me.CertQueryReport = New C1.C1Report.C1Report()
        Me.CertQueryReport.ReportName = "CertQueryReport"
        Me.RetailReport = New C1.C1Report.C1Report()
        Me.RetailReport.ReportName = "RetailReport"
        Me.ServiceReport = New C1.C1Report.C1Report()
        Me.ServiceReport.ReportName = "ServiceReport"
        Me.InvSoldReport = New C1.C1Report.C1Report()
        Me.InvSoldReport.ReportName = "InvSoldReport"
        Me.EmpSalesReport = New C1.C1Report.C1Report()
        Me.EmpSalesReport.ReportName = "EmpSalesReport"
        Me.ClientHistory = New C1.C1Report.C1Report()
        Me.ClientHistory.ReportName = "ClientHistory"
        Me.ClientReport = New C1.C1Report.C1Report()
        Me.ClientReport.ReportName = "ClientReport"
        Me.ClientLab = New C1.C1Report.C1Report()
        Me.ClientLab.ReportName = "ClientLab"
        Me.DailySalesReport = New C1.C1Report.C1Report()
        Me.DailySalesReport.ReportName = "DailySalesReport"
        Me.ApptReport = New C1.C1Report.C1Report()
        Me.ApptReport.ReportName = "ApptReport"
        Me.ApptNameReport = New C1.C1Report.C1Report()
        Me.ApptNameReport.ReportName = "ApptNameReport"
        Me.ApptEmpReport = New C1.C1Report.C1Report()
        Me.ApptEmpReport.ReportName = "ApptEmpReport"
        Me.EmpCommisionReport = New C1.C1Report.C1Report()
        Me.EmpCommisionReport.ReportName = "EmpCommisionReport"
        Me.ApptCallListReport = New C1.C1Report.C1Report()
        Me.ApptCallListReport.ReportName = "ApptCallListReport"
        Me.InventoryOrderReport = New C1.C1Report.C1Report()
        Me.InventoryOrderReport.ReportName = "InventoryOrderReport"
        Me.ApptSched = New C1.C1Report.C1Report()
        Me.ApptSched.ReportName = "ApptSched"
        Me.EmpSalesReport2 = New C1.C1Report.C1Report()
        Me.EmpSalesReport2.ReportName = "EmpSalesReport2"
        Me.EmployeeTipsReport = New C1.C1Report.C1Report()
        Me.EmployeeTipsReport.ReportName = "EmployeeTipsReport"
        Me.DailyCashMgtReport = New C1.C1Report.C1Report()
        Me.DailyCashMgtReport.ReportName = "DailyCashMgtReport"
        Me.GiftCardPurchase = New C1.C1Report.C1Report()
        Me.GiftCardPurchase.ReportName = "GiftCardPurchase"
        Me.GiftCardHistory = New C1.C1Report.C1Report()
        Me.GiftCardHistory.ReportName = "GiftCardHistory"
        Me.GiftCardUsage = New C1.C1Report.C1Report()
        Me.GiftCardUsage.ReportName = "GiftCardUsage"
        Me.LoyaltyPointsUsage = New C1.C1Report.C1Report()
        Me.LoyaltyPointsUsage.ReportName = "LoyaltyPointsUsage"
        Me.delappt = New C1.C1Report.C1Report()
        Me.delappt.ReportName = "delappt"
        Me.delApptNameReport = New C1.C1Report.C1Report()
        Me.delApptNameReport.ReportName = "delApptNameReport"
        Me.DeletedApptEmpReport = New C1.C1Report.C1Report()
        Me.DeletedApptEmpReport.ReportName = "DeletedApptEmpReport"
        Me.DeletedSalesReport = New C1.C1Report.C1Report()
        Me.DeletedSalesReport.ReportName = "DeletedSalesReport"
        Me.SpecificClientAppt = New C1.C1Report.C1Report()
        Me.SpecificClientAppt.ReportName = "SpecificClientAppt"
        Me.ClientQuickListReport = New C1.C1Report.C1Report()
        Me.ClientQuickListReport.ReportName = "ClientQuickListReport"
        Me.DailyTotalsReport = New C1.C1Report.C1Report()
        Me.DailyTotalsReport.ReportName = "DailyTotalsReport"
        Me.FacilityReport = New C1.C1Report.C1Report()
        Me.FacilityReport.ReportName = "FacilityReport"
        Me.StandApptReport = New C1.C1Report.C1Report()
        Me.StandApptReport.ReportName = "StandApptReport"
        Me.POReport = New C1.C1Report.C1Report()
        Me.POReport.ReportName = "POReport"
        Me.ClientReferral = New C1.C1Report.C1Report()
        Me.ClientReferral.ReportName = "ClientReferral"
        Me.EmpClientReferral = New C1.C1Report.C1Report()
        Me.EmpClientReferral.ReportName = "EmpClientReferral"
        Me.ClientEmailReport = New C1.C1Report.C1Report()
        Me.ClientEmailReport.ReportName = "ClientEmailReport"
        Me.ClientEmail2 = New C1.C1Report.C1Report()
        Me.ClientEmail2.ReportName = "ClientEmail2"
        Me.BackBarReport = New C1.C1Report.C1Report()
        Me.BackBarReport.ReportName = "BackBarReport"
        Me.CanceledTxnReport = New C1.C1Report.C1Report()
        Me.CanceledTxnReport.ReportName = "CanceledTxnReport"
        Me.BackBarSummaryReport = New C1.C1Report.C1Report()
        Me.BackBarSummaryReport.ReportName = "BackBarSummaryReport"
        Me.PrePayListing = New C1.C1Report.C1Report()
        Me.PrePayListing.ReportName = "PrePayListing"
        Me.PrePayAcctReport = New C1.C1Report.C1Report()
        Me.PrePayAcctReport.ReportName = "PrePayAcctReport"
        Me.PrePayActivityReport = New C1.C1Report.C1Report()
        Me.PrePayActivityReport.ReportName = "PrePayActivityReport"
        Me.SalesSummaryReport = New C1.C1Report.C1Report()
        Me.SalesSummaryReport.ReportName = "SalesSummaryReport"
        Me.ClientEmail3 = New C1.C1Report.C1Report()
        Me.ClientEmail3.ReportName = "ClientEmail3"
        Me.DelGiftRepo = New C1.C1Report.C1Report()
        Me.DelGiftRepo.ReportName = "DelGiftRepo"
        Me.CashDrawerRepo = New C1.C1Report.C1Report()
        Me.CashDrawerRepo.ReportName = "CashDrawerRepo"
        Me.BoothRentalReport = New C1.C1Report.C1Report()
        Me.BoothRentalReport.ReportName = "BoothRentalReport"
        Me.BonusPointsReport = New C1.C1Report.C1Report()
        Me.BonusPointsReport.ReportName = "BonusPointsReport"
        Me.ClientServedRepo = New C1.C1Report.C1Report()
        Me.ClientServedRepo.ReportName = "ClientServedRepo"
        Me.InvSoldTaxReport = New C1.C1Report.C1Report()
        Me.InvSoldTaxReport.ReportName = "InvSoldTaxReport"
        Me.VendorReport = New C1.C1Report.C1Report()
        Me.VendorReport.ReportName = "VendorReport"
        Me.makeappt = New C1.C1Report.C1Report()
        Me.makeappt.ReportName = "makeappt"
        Me.makeappt2 = New C1.C1Report.C1Report()
        Me.makeappt2.ReportName = "makeappt2"
        Me.Makeappt3 = New C1.C1Report.C1Report()
        Me.Makeappt3.ReportName = "Makeappt3"
        Me.SalesSummaryReport2 = New C1.C1Report.C1Report()
        Me.SalesSummaryReport2.ReportName = "SalesSummaryReport2"
        Me.SalesSummaryReport3 = New C1.C1Report.C1Report()
        Me.SalesSummaryReport3.ReportName = "SalesSummaryReport3"
        Me.RetailVendorReport = New C1.C1Report.C1Report()
        Me.RetailVendorReport.ReportName = "RetailVendorReport"
        Me.ServiceRpt2 = New C1.C1Report.C1Report()
        Me.ServiceRpt2.ReportName = "ServiceRpt2"
        Me.MultiDailyCashReport = New C1.C1Report.C1Report()
        Me.MultiDailyCashReport.ReportName = "MultiDailyCashReport"
        Me.ClientHistoryLastIn = New C1.C1Report.C1Report()
        Me.ClientHistoryLastIn.ReportName = "ClientHistoryLastIn"
        Me.EmployeeStanding = New C1.C1Report.C1Report()
        Me.EmployeeStanding.ReportName = "EmployeeStanding"
        Me.EmpCommisionReport2 = New C1.C1Report.C1Report()
        Me.EmpCommisionReport2.ReportName = "EmpCommisionReport2"
        Me.RetailBestMover = New C1.C1Report.C1Report()
        Me.RetailBestMover.ReportName = "RetailBestMover"
        Me.ApptForExport = New C1.C1Report.C1Report()
        Me.ApptForExport.ReportName = "ApptForExport"
        Me.EmpSchedule = New C1.C1Report.C1Report()
        Me.EmpSchedule.ReportName = "EmpSchedule"
        Me.SuspendLayout()
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.SetBounds(3, 520, 60, 25)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.SetBounds(70, 3, 185, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.SetBounds(3, 5, 65, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.SetBounds(3, 28, 65, 18)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.SetBounds(70, 26, 185, 20)
        Me.SortButton1.Name = "SortButton1"
        Me.SortButton1.Text = "SortButton1"
        Me.SortButton1.SetBounds(6, 52, 120, 20)
        Me.SortButton2.Name = "SortButton2"
        Me.SortButton2.Text = "SortButton2"
        Me.SortButton2.SetBounds(6, 72, 120, 20)
        Me.SortGroupBox.Name = "SortGroupBox"
        Me.SortGroupBox.Text = "SortGroupBox"
        Me.SortGroupBox.SetBounds(3, 215, 260, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.SetBounds(6, 15, 240, 16)
        Me.SortButton0.Name = "SortButton0"
        Me.SortButton0.Text = "SortButton0"
        Me.SortButton0.SetBounds(6, 32, 120, 20)
        Me.DatePanel.Name = "DatePanel"
        Me.DatePanel.SetBounds(3, 3, 260, 50)
        Me.CustPanel.Name = "CustPanel"
        Me.CustPanel.SetBounds(3, 160, 260, 50)
        Me.CustPanel.Visible = False
        Me.combolabel.Name = "combolabel"
        Me.combolabel.Text = "combolabel"
        Me.combolabel.SetBounds(3, 3, 250, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.SetBounds(3, 23, 250, 21)
        Me.PanelClient.Name = "PanelClient"
        Me.PanelClient.SetBounds(3, 55, 260, 116)
        Me.PanelClient.Visible = False
        Me.rbBirthDate.Name = "rbBirthDate"
        Me.rbBirthDate.Text = "rbBirthDate"
        Me.rbBirthDate.SetBounds(6, 3, 240, 20)
        Me.rbLastIn.Name = "rbLastIn"
        Me.rbLastIn.Text = "rbLastIn"
        Me.rbLastIn.SetBounds(6, 25, 240, 20)
        Me.rbFirstIn.Name = "rbFirstIn"
        Me.rbFirstIn.Text = "rbFirstIn"
        Me.rbFirstIn.SetBounds(6, 47, 240, 20)
        Me.rbAllClients.Name = "rbAllClients"
        Me.rbAllClients.Text = "rbAllClients"
        Me.rbAllClients.SetBounds(6, 69, 240, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Dock = DockStyle.Left : Me.Panel2.Width = 270
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button2.SetBounds(68, 520, 60, 25)
        Me.QuickOrderBox.Name = "QuickOrderBox"
        Me.QuickOrderBox.Text = "QuickOrderBox"
        Me.QuickOrderBox.SetBounds(3, 55, 260, 63)
        Me.QuickOrderBox.Visible = False
        Me.rbQVal.Name = "rbQVal"
        Me.rbQVal.Text = "rbQVal"
        Me.rbQVal.SetBounds(6, 16, 240, 20)
        Me.rbQMin.Name = "rbQMin"
        Me.rbQMin.Text = "rbQMin"
        Me.rbQMin.SetBounds(6, 38, 240, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Button3.SetBounds(133, 520, 60, 25)
        Me.GiftCardBox.Name = "GiftCardBox"
        Me.GiftCardBox.Text = "GiftCardBox"
        Me.GiftCardBox.SetBounds(3, 55, 260, 107)
        Me.GiftCardBox.Visible = False
        Me.rbCurrentCards.Name = "rbCurrentCards"
        Me.rbCurrentCards.Text = "rbCurrentCards"
        Me.rbCurrentCards.SetBounds(6, 16, 240, 20)
        Me.rbAllCards.Name = "rbAllCards"
        Me.rbAllCards.Text = "rbAllCards"
        Me.rbAllCards.SetBounds(6, 38, 240, 20)
        Me.rbCurrentBalCards.Name = "rbCurrentBalCards"
        Me.rbCurrentBalCards.Text = "rbCurrentBalCards"
        Me.rbCurrentBalCards.SetBounds(6, 60, 240, 20)
        Me.rbExpiredCards.Name = "rbExpiredCards"
        Me.rbExpiredCards.Text = "rbExpiredCards"
        Me.rbExpiredCards.SetBounds(6, 82, 240, 20)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.Dock = DockStyle.Fill
        Me.rbSince.Name = "rbSince"
        Me.rbSince.Text = "rbSince"
        Me.rbSince.SetBounds(6, 91, 240, 20)
        Me.POGroup.Name = "POGroup"
        Me.POGroup.Text = "POGroup"
        Me.POGroup.SetBounds(3, 55, 260, 85)
        Me.POGroup.Visible = False
        Me.cbShowPrice.Name = "cbShowPrice"
        Me.cbShowPrice.Text = "cbShowPrice"
        Me.cbShowPrice.SetBounds(6, 16, 240, 20)
        Me.BackBarGroupBox.Name = "BackBarGroupBox"
        Me.BackBarGroupBox.Text = "BackBarGroupBox"
        Me.BackBarGroupBox.SetBounds(3, 55, 260, 63)
        Me.BackBarGroupBox.Visible = False
        Me.backbarRBSummary.Name = "backbarRBSummary"
        Me.backbarRBSummary.Text = "backbarRBSummary"
        Me.backbarRBSummary.SetBounds(6, 16, 240, 20)
        Me.backbarRBDetail.Name = "backbarRBDetail"
        Me.backbarRBDetail.Text = "backbarRBDetail"
        Me.backbarRBDetail.SetBounds(6, 38, 240, 20)
        Me.rbopt2.Name = "rbopt2"
        Me.rbopt2.Text = "rbopt2"
        Me.rbopt2.SetBounds(6, 38, 240, 20)
        Me.rbopt2.Visible = False
        Me.rbopt1.Name = "rbopt1"
        Me.rbopt1.Text = "rbopt1"
        Me.rbopt1.SetBounds(6, 60, 240, 20)
        Me.rbopt1.Visible = False
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.Button4.SetBounds(198, 520, 60, 25)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.SetBounds(3, 23, 250, 21)
        Me.ChecklistPanel.Name = "ChecklistPanel"
        Me.ChecklistPanel.SetBounds(3, 55, 260, 203)
        Me.ChecklistPanel.Visible = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SetBounds(3, 3, 250, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.SetBounds(6, 156, 240, 20)
        Me.ClrChkBtn.Name = "ClrChkBtn"
        Me.ClrChkBtn.Text = "ClrChkBtn"
        Me.ClrChkBtn.SetBounds(6, 178, 240, 20)
        Me.rbSerSort2.Name = "rbSerSort2"
        Me.rbSerSort2.Text = "rbSerSort2"
        Me.rbSerSort2.SetBounds(6, 16, 240, 20)
        Me.rbSerSort1.Name = "rbSerSort1"
        Me.rbSerSort1.Text = "rbSerSort1"
        Me.rbSerSort1.SetBounds(6, 38, 240, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.SetBounds(3, 55, 260, 85)
        Me.GroupBox1.Visible = False
        Me.rbgrpbyNone.Name = "rbgrpbyNone"
        Me.rbgrpbyNone.Text = "rbgrpbyNone"
        Me.rbgrpbyNone.SetBounds(6, 16, 240, 20)
        Me.rbgrpbyService.Name = "rbgrpbyService"
        Me.rbgrpbyService.Text = "rbgrpbyService"
        Me.rbgrpbyService.SetBounds(6, 38, 240, 20)
        Me.rbgrpbyemp.Name = "rbgrpbyemp"
        Me.rbgrpbyemp.Text = "rbgrpbyemp"
        Me.rbgrpbyemp.SetBounds(6, 60, 240, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "GroupBox2"
        Me.GroupBox2.SetBounds(3, 55, 260, 63)
        Me.GroupBox2.Visible = False
        Me.ClientTypePanel.Name = "ClientTypePanel"
        Me.ClientTypePanel.SetBounds(3, 55, 260, 50)
        Me.ClientTypePanel.Visible = False
        Me.ClientTypeComboBox.Name = "ClientTypeComboBox"
        Me.ClientTypeComboBox.SetBounds(6, 3, 240, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.SetBounds(6, 25, 240, 20)
        Me.cbTop7.Name = "cbTop7"
        Me.cbTop7.Text = "cbTop7"
        Me.cbTop7.SetBounds(6, 3, 240, 20)
        Me.Top7Panel.Name = "Top7Panel"
        Me.Top7Panel.SetBounds(3, 55, 260, 94)
        Me.Top7Panel.Visible = False
        Me.cbVendor.Name = "cbVendor"
        Me.cbVendor.Text = "cbVendor"
        Me.cbVendor.SetBounds(6, 420, 250, 20)
        Me.cbVendor.Visible = False
        Me.cbqtygt0.Name = "cbqtygt0"
        Me.cbqtygt0.Text = "cbqtygt0"
        Me.cbqtygt0.SetBounds(6, 442, 250, 20)
        Me.cbqtygt0.Visible = False
        Me.cbEmpfromSales.Name = "cbEmpfromSales"
        Me.cbEmpfromSales.Text = "cbEmpfromSales"
        Me.cbEmpfromSales.SetBounds(6, 464, 250, 20)
        Me.cbEmpfromSales.Visible = False
        Me.SortButton5.Name = "SortButton5"
        Me.SortButton5.Text = "SortButton5"
        Me.SortButton5.SetBounds(130, 72, 120, 20)
        Me.SortButton5.Visible = False
        Me.SortButton4.Name = "SortButton4"
        Me.SortButton4.Text = "SortButton4"
        Me.SortButton4.SetBounds(130, 52, 120, 20)
        Me.SortButton4.Visible = False
        Me.SortButton3.Name = "SortButton3"
        Me.SortButton3.Text = "SortButton3"
        Me.SortButton3.SetBounds(130, 32, 120, 20)
        Me.SortButton3.Visible = False
        Me.visitstartdate.Name = "visitstartdate"
        Me.visitstartdate.SetBounds(6, 3, 240, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.SetBounds(6, 25, 240, 20)
        Me.visitenddate.Name = "visitenddate"
        Me.visitenddate.SetBounds(6, 47, 240, 20)
        Me.VisitPanel.Name = "VisitPanel"
        Me.VisitPanel.SetBounds(3, 55, 260, 94)
        Me.VisitPanel.Visible = False
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.SetBounds(6, 69, 240, 20)
        Me.cbSummaryOnly.Name = "cbSummaryOnly"
        Me.cbSummaryOnly.Text = "cbSummaryOnly"
        Me.cbSummaryOnly.SetBounds(6, 486, 250, 20)
        Me.cbSummaryOnly.Visible = False
        Me.StandingPanel.Name = "StandingPanel"
        Me.StandingPanel.SetBounds(3, 55, 260, 50)
        Me.StandingPanel.Visible = False
        Me.tbStanding.Name = "tbStanding"
        Me.tbStanding.SetBounds(6, 3, 240, 20)
        Me.cbStanding.Name = "cbStanding"
        Me.cbStanding.Text = "cbStanding"
        Me.cbStanding.SetBounds(6, 25, 240, 20)
        Me.cbHistory.Name = "cbHistory"
        Me.cbHistory.Text = "cbHistory"
        Me.cbHistory.SetBounds(6, 25, 240, 20)
        Me.cbHistory.Visible = False
        Me.cbfuture.Name = "cbfuture"
        Me.cbfuture.Text = "cbfuture"
        Me.cbfuture.SetBounds(6, 47, 240, 20)
        Me.cbfuture.Visible = False
        Me.cbNotesonly.Name = "cbNotesonly"
        Me.cbNotesonly.Text = "cbNotesonly"
        Me.cbNotesonly.SetBounds(6, 69, 240, 20)
        Me.cbNotesonly.Visible = False
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.SetBounds(6, 508, 250, 20)
        Me.Label7.Visible = False
        Me.rbAllClients.Checked = True
        Me.rbAllCards.Checked = True
        Me.rbQMin.Checked = True
        Me.backbarRBDetail.Checked = True
        Me.rbgrpbyNone.Checked = True
        Me.rbSerSort1.Checked = True
        Me.cbfuture.Checked = True
        Me.cbHistory.Checked = True
        Me.StartDate.Format = DateTimePickerFormat.Long
        Me.EndDate.Format = DateTimePickerFormat.Long
        Me.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ClientTypeComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ClientTypeBindingSource.DataSource = Me.SolvaRex2.ClientType
        Me.ClientTypeComboBox.DataSource = Me.ClientTypeBindingSource
        Me.ClientTypeComboBox.DisplayMember = "Type_Name"
        Me.ClientTypeComboBox.ValueMember = "Type_ID"
        Me.CheckedServiceListBindingSource.DataSource = Me.ControlData
        Me.CheckedServiceListBindingSource.DataMember = "CheckedServiceList"
        Me.Checked.DataPropertyName = "Checked"
        Me.Checked.Name = "Checked"
        Me.ServiceNumberDataGridViewTextBoxColumn.DataPropertyName = "ServiceNumber"
        Me.ServiceNumberDataGridViewTextBoxColumn.Name = "ServiceNumberDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Checked, Me.ServiceNumberDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.CheckedServiceListBindingSource
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.SortGroupBox, Me.DatePanel, Me.CustPanel, Me.PanelClient, Me.Button2, Me.QuickOrderBox, Me.Button3, Me.GiftCardBox, Me.POGroup, Me.BackBarGroupBox, Me.Button4, Me.ChecklistPanel, Me.GroupBox1, Me.GroupBox2, Me.ClientTypePanel, Me.Top7Panel, Me.cbVendor, Me.cbqtygt0, Me.cbEmpfromSales, Me.VisitPanel, Me.cbSummaryOnly, Me.StandingPanel, Me.Label7})
        Me.DatePanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.StartDate, Me.Label2, Me.Label3, Me.EndDate})
        Me.CustPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.combolabel, Me.ComboBox1, Me.ComboBox2})
        Me.SortGroupBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.SortButton1, Me.SortButton2, Me.Label4, Me.SortButton0, Me.SortButton5, Me.SortButton4, Me.SortButton3})
        Me.PanelClient.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbBirthDate, Me.rbLastIn, Me.rbFirstIn, Me.rbAllClients, Me.rbSince})
        Me.QuickOrderBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbQVal, Me.rbQMin})
        Me.GiftCardBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbCurrentCards, Me.rbAllCards, Me.rbCurrentBalCards, Me.rbExpiredCards})
        Me.POGroup.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbShowPrice, Me.rbopt2, Me.rbopt1})
        Me.BackBarGroupBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.backbarRBSummary, Me.backbarRBDetail})
        Me.ChecklistPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGridView1, Me.Label1, Me.ClrChkBtn})
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbSerSort2, Me.rbSerSort1})
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbgrpbyNone, Me.rbgrpbyService, Me.rbgrpbyemp})
        Me.ClientTypePanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.ClientTypeComboBox, Me.Label5})
        Me.Top7Panel.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbTop7, Me.cbHistory, Me.cbfuture, Me.cbNotesonly})
        Me.VisitPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.visitstartdate, Me.Label6, Me.visitenddate, Me.Label8})
        Me.StandingPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.tbStanding, Me.cbStanding})
        Me.Controls.Add(Me.C1PrintPreview1)
        Me.Controls.Add(Me.Panel2)
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "ReportForm"
        Me.Text = "ReportForm"
        Me.ResumeLayout(False)
        AddHandler Me.Load, AddressOf Me.LayoutDatePanel
        AddHandler Me.FormClosed, AddressOf Me.HandleFormClosed
    End Sub

End Class
End Namespace
