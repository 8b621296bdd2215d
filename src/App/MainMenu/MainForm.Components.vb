' Builds the main form's controls in code. Menu captions come from item names, launcher buttons
' sit in a four-column grid, and five OLE DB adapters share one connection.
Imports System.Data.OleDb
Namespace App.MainMenu
Partial Public Class MainForm

    ' Creates a menu item whose caption is its name without the ToolStripMenuItem suffix, split
    ' into words, unless a caption is given.
    Private Shared Function NewMenuItem(ByVal name As String, Optional ByVal caption As String = Nothing) As ToolStripMenuItem
        If caption Is Nothing Then
            ' For example, "EmployeeSalesTotalReportToolStripMenuItem1" becomes
            ' "EmployeeSalesTotalReport", then "Employee Sales Total Report".
            caption = System.Text.RegularExpressions.Regex.Replace(name.Replace("ToolStripMenuItem", "").Replace("MenuItem", "").TrimEnd("0"c, "1"c), "(?<=[a-z])(?=[A-Z])", " ")
        End If
        Return New ToolStripMenuItem(caption) With {.Name = name}
    End Function

    Private Shared Function NewButton(ByVal name As String, ByVal caption As String, ByVal index As Integer) As Button
        ' Index 5 lands in column 1, row 1, at (170, 80).
        Return New Button With {.Name = name, .Text = caption, .Size = New Size(150, 60), .Location = New Point(10 + (index Mod 4) * 160, 10 + (index \ 4) * 70), .TabIndex = index}
    End Function

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New MenuStrip With {.Name = "MenuStrip1"}
        FileToolStripMenuItem = NewMenuItem("FileToolStripMenuItem") : EditToolStripMenuItem = NewMenuItem("EditToolStripMenuItem", "Marketing")
        ReportsToolStripMenuItem = NewMenuItem("ReportsToolStripMenuItem") : GiftsToolStripMenuItem = NewMenuItem("GiftsToolStripMenuItem")
        FinancialsToolStripMenuItem = NewMenuItem("FinancialsToolStripMenuItem") : AdminToolStripMenuItem = NewMenuItem("AdminToolStripMenuItem")
        HelpToolStripMenuItem = NewMenuItem("HelpToolStripMenuItem")
        ' File
        ClientsToolStripMenuItem = NewMenuItem("ClientsToolStripMenuItem") : EmployeesToolStripMenuItem = NewMenuItem("EmployeesToolStripMenuItem")
        ServicesToolStripMenuItem = NewMenuItem("ServicesToolStripMenuItem") : RetailToolStripMenuItem = NewMenuItem("RetailToolStripMenuItem")
        ManageClientsToolStripMenuItem = NewMenuItem("ManageClientsToolStripMenuItem") : ExitToolStripMenuItem = NewMenuItem("ExitToolStripMenuItem")
        ' Marketing
        EmailPreferencesToolStripMenuItem = NewMenuItem("EmailPreferencesToolStripMenuItem") : SpecialEmailToolStripMenuItem1 = NewMenuItem("SpecialEmailToolStripMenuItem1")
        MessagingReportsToolStripMenuItem = NewMenuItem("MessagingReportsToolStripMenuItem")
        ' Reports
        ServiceReportToolStripMenuItem = NewMenuItem("ServiceReportToolStripMenuItem") : EmployeeSalesTotalReportToolStripMenuItem = NewMenuItem("EmployeeSalesTotalReportToolStripMenuItem", "Daily Sales Report")
        EmployeeSalesTotalReportToolStripMenuItem1 = NewMenuItem("EmployeeSalesTotalReportToolStripMenuItem1") : InventorySoldReportToolStripMenuItem = NewMenuItem("InventorySoldReportToolStripMenuItem")
        InventoryListingReportToolStripMenuItem = NewMenuItem("InventoryListingReportToolStripMenuItem") : InventorySalesReportToolStripMenuItem = NewMenuItem("InventorySalesReportToolStripMenuItem")
        InventorySalesTaxReportToolStripMenuItem = NewMenuItem("InventorySalesTaxReportToolStripMenuItem") : QuickOrderReportToolStripMenuItem = NewMenuItem("QuickOrderReportToolStripMenuItem")
        BestMovingReportToolStripMenuItem = NewMenuItem("BestMovingReportToolStripMenuItem") : VendorListingToolStripMenuItem = NewMenuItem("VendorListingToolStripMenuItem")
        ToolStripMenuItem6 = NewMenuItem("ToolStripMenuItem6", "Sales Summary Report") : ToolStripMenuItem9 = NewMenuItem("ToolStripMenuItem9", "Inventory Sold Tax Report")
        DeletedTransactionReportToolStripMenuItem1 = NewMenuItem("DeletedTransactionReportToolStripMenuItem1") : CanceledTxnReport = NewMenuItem("CanceledTxnReport")
        BackBarUsageReportToolStripMenuItem = NewMenuItem("BackBarUsageReportToolStripMenuItem")
        ToolStripMenuItem2 = NewMenuItem("ToolStripMenuItem2", "Daily Cash Report") : ToolStripMenuItem7 = NewMenuItem("ToolStripMenuItem7", "Cash Drawer Report")
        MultiDayEndofDayReportToolStripMenuItem = NewMenuItem("MultiDayEndofDayReportToolStripMenuItem", "Multi-Day End of Day Report") : DailyTotalsReportToolStripMenuItem = NewMenuItem("DailyTotalsReportToolStripMenuItem")
        CashRegisterStatusToolStripMenuItem = NewMenuItem("CashRegisterStatusToolStripMenuItem")
        EmployeeCommisionReportToolStripMenuItem = NewMenuItem("EmployeeCommisionReportToolStripMenuItem") : EmployeeCommisionAndDeductionsReportToolStripMenuItem = NewMenuItem("EmployeeCommisionAndDeductionsReportToolStripMenuItem")
        EmployeeStandingReportToolStripMenuItem = NewMenuItem("EmployeeStandingReportToolStripMenuItem") : ActiveEmployeeWorkScheduleToolStripMenuItem = NewMenuItem("ActiveEmployeeWorkScheduleToolStripMenuItem")
        BoothRentalReportToolStripMenuItem = NewMenuItem("BoothRentalReportToolStripMenuItem") : TimeClockReportsMenuItem = NewMenuItem("TimeClockReportsMenuItem")
        TotalsReportToolStripMenuItem = NewMenuItem("TotalsReportToolStripMenuItem") : TimeClockDetailsReportToolStripMenuItem = NewMenuItem("TimeClockDetailsReportToolStripMenuItem")
        EmployeeScheduledTimeOffReportToolStripMenuItem1 = NewMenuItem("EmployeeScheduledTimeOffReportToolStripMenuItem1")
        AppointmentListingToolStripMenuItem = NewMenuItem("AppointmentListingToolStripMenuItem") : EmployeeAppointmentScheduleToolStripMenuItem = NewMenuItem("EmployeeAppointmentScheduleToolStripMenuItem")
        DailyAppointmentListingToolStripMenuItem = NewMenuItem("DailyAppointmentListingToolStripMenuItem") : AppointmentPhoneListingReportToolStripMenuItem = NewMenuItem("AppointmentPhoneListingReportToolStripMenuItem")
        DailyAppointmentCallListingToolStripMenuItem = NewMenuItem("DailyAppointmentCallListingToolStripMenuItem") : StandingAppointmentReportToolStripMenuItem = NewMenuItem("StandingAppointmentReportToolStripMenuItem")
        DeletedAppointmentReportToolStripMenuItem1 = NewMenuItem("DeletedAppointmentReportToolStripMenuItem1") : SpecificClientAppointmentReportToolStripMenuItem = NewMenuItem("SpecificClientAppointmentReportToolStripMenuItem")
        DailyFacilityListingToolStripMenuItem = NewMenuItem("DailyFacilityListingToolStripMenuItem") : MakeAppointmentReportToolStripMenuItem = NewMenuItem("MakeAppointmentReportToolStripMenuItem")
        FacilityScheduleToolStripMenuItem = NewMenuItem("FacilityScheduleToolStripMenuItem") : StatsToolStripMenuItem = NewMenuItem("StatsToolStripMenuItem")
        ClientReportsToolStripMenuItem = NewMenuItem("ClientReportsToolStripMenuItem") : ClientHistoryToolStripMenuItem = NewMenuItem("ClientHistoryToolStripMenuItem")
        CliToolStripMenuItem = NewMenuItem("CliToolStripMenuItem", "Client History Report") : ClientHistoryLastVisitToolStripMenuItem = NewMenuItem("ClientHistoryLastVisitToolStripMenuItem")
        ClientReportToolStripMenuItem1 = NewMenuItem("ClientReportToolStripMenuItem1") : ClientLabelsToolStripMenuItem = NewMenuItem("ClientLabelsToolStripMenuItem")
        ClientQuickListReportToolStripMenuItem = NewMenuItem("ClientQuickListReportToolStripMenuItem") : ClientVisitationReportToolStripMenuItem = NewMenuItem("ClientVisitationReportToolStripMenuItem")
        ClientServedReportToolStripMenuItem = NewMenuItem("ClientServedReportToolStripMenuItem") : ClientEmailReportToolStripMenuItem = NewMenuItem("ClientEmailReportToolStripMenuItem")
        ClientListingServiceReportToolStripMenuItem = NewMenuItem("ClientListingServiceReportToolStripMenuItem") : RolodexListingReportToolStripMenuItem = NewMenuItem("RolodexListingReportToolStripMenuItem")
        ClientReferralReportsToolStripMenuItem = NewMenuItem("ClientReferralReportsToolStripMenuItem") : ClientReferralReportToolStripMenuItem = NewMenuItem("ClientReferralReportToolStripMenuItem")
        EmployeeClientReferralReportToolStripMenuItem = NewMenuItem("EmployeeClientReferralReportToolStripMenuItem") : AccountInvoicesToolStripMenuItem = NewMenuItem("AccountInvoicesToolStripMenuItem")
        GiftCardBalancesToolStripMenuItem1 = NewMenuItem("GiftCardBalancesToolStripMenuItem1") : GiftCardPurchasesToolStripMenuItem = NewMenuItem("GiftCardPurchasesToolStripMenuItem")
        GiftCardHistoryReportToolStripMenuItem = NewMenuItem("GiftCardHistoryReportToolStripMenuItem") : GiftCardUsageReportToolStripMenuItem = NewMenuItem("GiftCardUsageReportToolStripMenuItem")
        DeletedGiftCardReportToolStripMenuItem = NewMenuItem("DeletedGiftCardReportToolStripMenuItem") : LoyaltyPointsUsageReportToolStripMenuItem = NewMenuItem("LoyaltyPointsUsageReportToolStripMenuItem")
        BonusPointsLoyaltyReportToolStripMenuItem1 = NewMenuItem("BonusPointsLoyaltyReportToolStripMenuItem1") : PrePayReports = NewMenuItem("PrePayReports")
        PrePayAccountReportToolStripMenuItem = NewMenuItem("PrePayAccountReportToolStripMenuItem") : PrePayAccountListingToolStripMenuItem = NewMenuItem("PrePayAccountListingToolStripMenuItem")
        PrepaidActivityReportToolStripMenuItem = NewMenuItem("PrepaidActivityReportToolStripMenuItem")
        ' Gifts
        AddExistingGiftCardToolStripMenuItem = NewMenuItem("AddExistingGiftCardToolStripMenuItem") : LookUpGiftCardToolStripMenuItem = NewMenuItem("LookUpGiftCardToolStripMenuItem")
        GiftCardBalancesToolStripMenuItem = NewMenuItem("GiftCardBalancesToolStripMenuItem") : PrintGiftCardReceiptToolStripMenuItem = NewMenuItem("PrintGiftCardReceiptToolStripMenuItem")
        OrderPlasticGiftCardsToolStripMenuItem = NewMenuItem("OrderPlasticGiftCardsToolStripMenuItem") : AddExistingPreSaleToolStripMenuItem = NewMenuItem("AddExistingPreSaleToolStripMenuItem")
        LookUpPreSaleToolStripMenuItem = NewMenuItem("LookUpPreSaleToolStripMenuItem") : BillingPaymentToolStripMenuItem = NewMenuItem("BillingPaymentToolStripMenuItem")
        ' Financials
        BillPaymentCheckingToolStripMenuItem = NewMenuItem("BillPaymentCheckingToolStripMenuItem") : PayrollTaxesToolStripMenuItem = NewMenuItem("PayrollTaxesToolStripMenuItem")
        PaycheckPayrollToolStripMenuItem = NewMenuItem("PaycheckPayrollToolStripMenuItem") : UniqueAccountingPayrollToolStripMenuItem = NewMenuItem("UniqueAccountingPayrollToolStripMenuItem")
        StandAloneMerchantwareToolStripMenuItem = NewMenuItem("StandAloneMerchantwareToolStripMenuItem") : MerchantwareLinkToolStripMenuItem = NewMenuItem("MerchantwareLinkToolStripMenuItem")
        AltMerchantwareLinkToolStripMenuItem = NewMenuItem("AltMerchantwareLinkToolStripMenuItem") : MerchantWareVirtualTerminalToolStripMenuItem = NewMenuItem("MerchantWareVirtualTerminalToolStripMenuItem")
        NabVelocityLoginToolStripMenuItem = NewMenuItem("NabVelocityLoginToolStripMenuItem")
        ' Admin
        ManageCompanyInfoToolStripMenuItem = NewMenuItem("ManageCompanyInfoToolStripMenuItem") : SecurityLevelsToolStripMenuItem = NewMenuItem("SecurityLevelsToolStripMenuItem")
        PasswordsToolStripMenuItem = NewMenuItem("PasswordsToolStripMenuItem") : SetEmployeePassCodesToolStripMenuItem = NewMenuItem("SetEmployeePassCodesToolStripMenuItem")
        SystemMaintenanceToolStripMenuItem = NewMenuItem("SystemMaintenanceToolStripMenuItem") : PrinterPreferencesToolStripMenuItem = NewMenuItem("PrinterPreferencesToolStripMenuItem")
        BarcodeLabelsToolStripMenuItem = NewMenuItem("BarcodeLabelsToolStripMenuItem") : ChooseASkinToolStripMenuItem = NewMenuItem("ChooseASkinToolStripMenuItem", "Choose a Skin")
        ActivateSkinToolStripMenuItem = NewMenuItem("ActivateSkinToolStripMenuItem") : BackupRestoreToolStripMenuItem = NewMenuItem("BackupRestoreToolStripMenuItem", "Backup / Restore")
        BackupToolStripMenuItem = NewMenuItem("BackupToolStripMenuItem") : RestoreToolStripMenuItem = NewMenuItem("RestoreToolStripMenuItem")
        RebuildDataFileToolStripMenuItem1 = NewMenuItem("RebuildDataFileToolStripMenuItem1") : RepairDatabaseToolStripMenuItem = NewMenuItem("RepairDatabaseToolStripMenuItem")
        SetBackupDriveToolStripMenuItem = NewMenuItem("SetBackupDriveToolStripMenuItem") : ToolStripMenuItem10 = NewMenuItem("ToolStripMenuItem10", "Export")
        ExportEmployeesToolStripMenuItem = NewMenuItem("ExportEmployeesToolStripMenuItem") : ExportServicesToolStripMenuItem = NewMenuItem("ExportServicesToolStripMenuItem")
        ToolStripMenuItem8 = NewMenuItem("ToolStripMenuItem8", "Export Client List") : ExportClientCellPhonesToolStripMenuItem = NewMenuItem("ExportClientCellPhonesToolStripMenuItem")
        ExportClientEmailAndCellPhonesToolStripMenuItem = NewMenuItem("ExportClientEmailAndCellPhonesToolStripMenuItem") : EmailExportToUniqueToolStripMenuItem = NewMenuItem("EmailExportToUniqueToolStripMenuItem")
        SendAppointmentSetupInfoToolStripMenuItem = NewMenuItem("SendAppointmentSetupInfoToolStripMenuItem") : SetAllServicesToTaxableToolStripMenuItem = NewMenuItem("SetAllServicesToTaxableToolStripMenuItem")
        ToolStripMenuItem3 = NewMenuItem("ToolStripMenuItem3", "Back Bar Usage Entry") : ToolStripMenuItem4 = NewMenuItem("ToolStripMenuItem4", "Cash Drawer")
        PurgeClientsToolStripMenuItem = NewMenuItem("PurgeClientsToolStripMenuItem") : ImportTicketsToolStripMenuItem = NewMenuItem("ImportTicketsToolStripMenuItem")
        DeleteTicketsToolStripMenuItem = NewMenuItem("DeleteTicketsToolStripMenuItem")
        ' Help
        HelpToolStripMenuItem1 = NewMenuItem("HelpToolStripMenuItem1") : PrintUserManualToolStripMenuItem = NewMenuItem("PrintUserManualToolStripMenuItem")
        WordProcessingToolStripMenuItem1 = NewMenuItem("WordProcessingToolStripMenuItem1") : ToolStripMenuItem5 = NewMenuItem("ToolStripMenuItem5", "Online Help")
        VisitUsOnTheWebToolStripMenuItem = NewMenuItem("VisitUsOnTheWebToolStripMenuItem") : EmailTechSupportToolStripMenuItem = NewMenuItem("EmailTechSupportToolStripMenuItem")
        EmailRegistrationToolStripMenuItem = NewMenuItem("EmailRegistrationToolStripMenuItem") : ShowSToolStripMenuItem = NewMenuItem("ShowSToolStripMenuItem", "Show Request Code")
        EnterRegistrationNumberToolStripMenuItem = NewMenuItem("EnterRegistrationNumberToolStripMenuItem") : OrderToolStripMenuItem = NewMenuItem("OrderToolStripMenuItem")
        AboutToolStripMenuItem = NewMenuItem("AboutToolStripMenuItem")
        ToolStripMenuItem1 = New ToolStripSeparator : ToolStripSeparator1 = New ToolStripSeparator : ToolStripSeparator2 = New ToolStripSeparator
        ToolStripSeparator3 = New ToolStripSeparator : ToolStripSeparator4 = New ToolStripSeparator : ToolStripSeparator5 = New ToolStripSeparator
        ToolStripSeparator6 = New ToolStripSeparator : ToolStripSeparator7 = New ToolStripSeparator : ToolStripSeparator8 = New ToolStripSeparator
        ToolStripSeparator9 = New ToolStripSeparator

        MenuStrip1.Items.AddRange(New ToolStripItem() {FileToolStripMenuItem, EditToolStripMenuItem, ReportsToolStripMenuItem, GiftsToolStripMenuItem, FinancialsToolStripMenuItem, AdminToolStripMenuItem, HelpToolStripMenuItem})
        FileToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ClientsToolStripMenuItem, EmployeesToolStripMenuItem, ServicesToolStripMenuItem, RetailToolStripMenuItem, ManageClientsToolStripMenuItem, ToolStripSeparator1, ExitToolStripMenuItem})
        EditToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {EmailPreferencesToolStripMenuItem, SpecialEmailToolStripMenuItem1, MessagingReportsToolStripMenuItem})
        ReportsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ServiceReportToolStripMenuItem, EmployeeSalesTotalReportToolStripMenuItem, EmployeeSalesTotalReportToolStripMenuItem1, InventorySoldReportToolStripMenuItem,
            InventoryListingReportToolStripMenuItem, InventorySalesReportToolStripMenuItem, InventorySalesTaxReportToolStripMenuItem, QuickOrderReportToolStripMenuItem, BestMovingReportToolStripMenuItem, VendorListingToolStripMenuItem,
            ToolStripMenuItem6, ToolStripMenuItem9, DeletedTransactionReportToolStripMenuItem1, CanceledTxnReport, BackBarUsageReportToolStripMenuItem, ToolStripSeparator2,
            ToolStripMenuItem2, ToolStripMenuItem7, MultiDayEndofDayReportToolStripMenuItem, DailyTotalsReportToolStripMenuItem, CashRegisterStatusToolStripMenuItem, ToolStripSeparator3,
            EmployeeCommisionReportToolStripMenuItem, EmployeeCommisionAndDeductionsReportToolStripMenuItem, EmployeeStandingReportToolStripMenuItem, ActiveEmployeeWorkScheduleToolStripMenuItem,
            BoothRentalReportToolStripMenuItem, TimeClockReportsMenuItem, EmployeeScheduledTimeOffReportToolStripMenuItem1, ToolStripSeparator4,
            AppointmentListingToolStripMenuItem, EmployeeAppointmentScheduleToolStripMenuItem, DailyAppointmentListingToolStripMenuItem, AppointmentPhoneListingReportToolStripMenuItem,
            DailyAppointmentCallListingToolStripMenuItem, StandingAppointmentReportToolStripMenuItem, DeletedAppointmentReportToolStripMenuItem1, SpecificClientAppointmentReportToolStripMenuItem,
            DailyFacilityListingToolStripMenuItem, MakeAppointmentReportToolStripMenuItem, FacilityScheduleToolStripMenuItem, StatsToolStripMenuItem, ToolStripSeparator5,
            ClientReportsToolStripMenuItem, ClientReferralReportsToolStripMenuItem, RolodexListingReportToolStripMenuItem, AccountInvoicesToolStripMenuItem, ToolStripSeparator6,
            GiftCardBalancesToolStripMenuItem1, GiftCardPurchasesToolStripMenuItem, GiftCardHistoryReportToolStripMenuItem, GiftCardUsageReportToolStripMenuItem, DeletedGiftCardReportToolStripMenuItem,
            LoyaltyPointsUsageReportToolStripMenuItem, BonusPointsLoyaltyReportToolStripMenuItem1, PrePayReports})
        TimeClockReportsMenuItem.DropDownItems.AddRange(New ToolStripItem() {TotalsReportToolStripMenuItem, TimeClockDetailsReportToolStripMenuItem})
        ClientReportsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ClientHistoryToolStripMenuItem, CliToolStripMenuItem, ClientHistoryLastVisitToolStripMenuItem, ClientReportToolStripMenuItem1,
            ClientLabelsToolStripMenuItem, ClientQuickListReportToolStripMenuItem, ClientVisitationReportToolStripMenuItem, ClientServedReportToolStripMenuItem, ClientEmailReportToolStripMenuItem,
            ClientListingServiceReportToolStripMenuItem})
        ClientReferralReportsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ClientReferralReportToolStripMenuItem, EmployeeClientReferralReportToolStripMenuItem})
        PrePayReports.DropDownItems.AddRange(New ToolStripItem() {PrePayAccountReportToolStripMenuItem, PrePayAccountListingToolStripMenuItem, PrepaidActivityReportToolStripMenuItem})
        GiftsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {AddExistingGiftCardToolStripMenuItem, LookUpGiftCardToolStripMenuItem, GiftCardBalancesToolStripMenuItem, PrintGiftCardReceiptToolStripMenuItem,
            OrderPlasticGiftCardsToolStripMenuItem, ToolStripSeparator7, AddExistingPreSaleToolStripMenuItem, LookUpPreSaleToolStripMenuItem, BillingPaymentToolStripMenuItem})
        FinancialsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {BillPaymentCheckingToolStripMenuItem, PayrollTaxesToolStripMenuItem, PaycheckPayrollToolStripMenuItem, UniqueAccountingPayrollToolStripMenuItem,
            ToolStripSeparator8, StandAloneMerchantwareToolStripMenuItem, MerchantwareLinkToolStripMenuItem, AltMerchantwareLinkToolStripMenuItem, MerchantWareVirtualTerminalToolStripMenuItem, NabVelocityLoginToolStripMenuItem})
        AdminToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {ManageCompanyInfoToolStripMenuItem, SecurityLevelsToolStripMenuItem, PasswordsToolStripMenuItem, SetEmployeePassCodesToolStripMenuItem,
            SystemMaintenanceToolStripMenuItem, PrinterPreferencesToolStripMenuItem, BarcodeLabelsToolStripMenuItem, ToolStripMenuItem1, ChooseASkinToolStripMenuItem, ActivateSkinToolStripMenuItem, ToolStripSeparator9,
            BackupRestoreToolStripMenuItem, ToolStripMenuItem10, SetAllServicesToTaxableToolStripMenuItem, ToolStripMenuItem3, ToolStripMenuItem4, PurgeClientsToolStripMenuItem, ImportTicketsToolStripMenuItem, DeleteTicketsToolStripMenuItem})
        BackupRestoreToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {BackupToolStripMenuItem, RestoreToolStripMenuItem, RebuildDataFileToolStripMenuItem1, RepairDatabaseToolStripMenuItem, SetBackupDriveToolStripMenuItem})
        ToolStripMenuItem10.DropDownItems.AddRange(New ToolStripItem() {ExportEmployeesToolStripMenuItem, ExportServicesToolStripMenuItem, ToolStripMenuItem8, ExportClientCellPhonesToolStripMenuItem,
            ExportClientEmailAndCellPhonesToolStripMenuItem, EmailExportToUniqueToolStripMenuItem, SendAppointmentSetupInfoToolStripMenuItem})
        HelpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {HelpToolStripMenuItem1, PrintUserManualToolStripMenuItem, WordProcessingToolStripMenuItem1, ToolStripMenuItem5, VisitUsOnTheWebToolStripMenuItem,
            EmailTechSupportToolStripMenuItem, EmailRegistrationToolStripMenuItem, ShowSToolStripMenuItem, EnterRegistrationNumberToolStripMenuItem, OrderToolStripMenuItem, AboutToolStripMenuItem})

        ' Buttons: the main launchers in Panel1, web links in Panel3.
        btnAppointment = NewButton("btnAppointment", "Appointments", 0) : btnCheckout = NewButton("btnCheckout", "Checkout", 1)
        btnClients = NewButton("btnClients", "Clients", 2) : Button1 = NewButton("Button1", "Marketing", 3)
        btnEmployee = NewButton("btnEmployee", "Employees", 4) : btnService = NewButton("btnService", "Services", 5)
        btnInventory = NewButton("btnInventory", "Inventory", 6) : btnCashDrawer = NewButton("btnCashDrawer", "Cash Drawer", 7)
        btnBackup = NewButton("btnBackup", "Time Clock", 8) : btn_GiftCard = NewButton("btn_GiftCard", "Prepaid", 9)
        Button2 = NewButton("Button2", "Daily Close", 10) : Button3 = NewButton("Button3", "Charts", 11)
        Button4 = NewButton("Button4", "Reports", 12) : Button8 = NewButton("Button8", "Purchase Orders", 13)
        Button9 = NewButton("Button9", "Contacts", 14) : Button6 = NewButton("Button6", "Payroll", 15)
        Button7 = NewButton("Button7", "Payroll Service", 16) : Button10 = NewButton("Button10", "Release Notes", 17)
        Button5 = NewButton("Button5", "Exit", 18)
        IntegratedCredit = NewButton("IntegratedCredit", "Integrated Credit", 0) : OrderCards = NewButton("OrderCards", "Order Cards", 1)
        TextMessaging = NewButton("TextMessaging", "Text Messaging", 2) : OnlineAppts = NewButton("OnlineAppts", "Online Appts", 3)
        TechSupport = New PictureBox With {.Name = "TechSupport", .Image = New Bitmap(48, 48), .Location = New Point(10, 10), .Size = New Size(48, 48)}
        ingenicohelp = New PictureBox With {.Name = "ingenicohelp", .Location = New Point(70, 10), .Size = New Size(48, 48)}
        ingenico = New PictureBox With {.Name = "ingenico", .Location = New Point(130, 10), .Size = New Size(48, 48)}
        PictureBox1 = New PictureBox With {.Name = "PictureBox1", .Location = New Point(190, 10), .Size = New Size(48, 48)}
        Label1 = New Label With {.Name = "Label1", .Dock = DockStyle.Top, .Height = 30, .Font = New Font(Me.Font.FontFamily, 14, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
        Label2 = New Label With {.Name = "Label2", .Location = New Point(250, 25), .AutoSize = True}
        Panel1 = New Panel With {.Name = "Panel1", .Dock = DockStyle.Fill}
        Panel2 = New Panel With {.Name = "Panel2", .Dock = DockStyle.Bottom, .Height = 70}
        Panel3 = New Panel With {.Name = "Panel3", .Dock = DockStyle.Bottom, .Height = 80}
        Panel1.Controls.AddRange(New Control() {btnAppointment, btnCheckout, btnClients, Button1, btnEmployee, btnService, btnInventory, btnCashDrawer, btnBackup, btn_GiftCard,
            Button2, Button3, Button4, Button8, Button9, Button6, Button7, Button10, Button5})
        Panel3.Controls.AddRange(New Control() {IntegratedCredit, OrderCards, TextMessaging, OnlineAppts})
        Panel2.Controls.AddRange(New Control() {TechSupport, ingenicohelp, ingenico, PictureBox1, Label2})

        ' Data: the program's database, and the five adapters on the tables read at start.
        OleDbConnection1 = New OleDbConnection(My.Settings.uniquegiftConnectionString)
        OleDbSelectCommand1 = New OleDbCommand : OleDbInsertCommand1 = New OleDbCommand : OleDbUpdateCommand1 = New OleDbCommand : OleDbDeleteCommand1 = New OleDbCommand
        OleDbCommand1 = New OleDbCommand : OleDbCommand2 = New OleDbCommand : OleDbCommand3 = New OleDbCommand : OleDbCommand4 = New OleDbCommand
        OleDbCommand5 = New OleDbCommand : OleDbCommand6 = New OleDbCommand : OleDbCommand7 = New OleDbCommand : OleDbCommand8 = New OleDbCommand
        OleDbCommand9 = New OleDbCommand : OleDbCommand10 = New OleDbCommand : OleDbCommand11 = New OleDbCommand : OleDbCommand12 = New OleDbCommand
        OleDbCommand13 = New OleDbCommand : OleDbCommand14 = New OleDbCommand : OleDbCommand15 = New OleDbCommand : OleDbCommand16 = New OleDbCommand
        sysvalsAdapter = New OleDbDataAdapter : EmailAdapter = New OleDbDataAdapter : EmailRulesAdapter = New OleDbDataAdapter
        EmailTemplatesAdapter = New OleDbDataAdapter : PPDataAdapter = New OleDbDataAdapter
        Dim setup = Sub(da As OleDbDataAdapter, table As String, sel As OleDbCommand, ins As OleDbCommand, upd As OleDbCommand, del As OleDbCommand)
                        sel.CommandText = "SELECT * FROM " & table
                        For Each c As OleDbCommand In New OleDbCommand() {sel, ins, upd, del}
                            c.Connection = OleDbConnection1
                        Next
                        da.SelectCommand = sel : da.InsertCommand = ins : da.UpdateCommand = upd : da.DeleteCommand = del
                        da.TableMappings.Add("Table", table)
                    End Sub
        setup(sysvalsAdapter, "SysVals", OleDbSelectCommand1, OleDbInsertCommand1, OleDbUpdateCommand1, OleDbDeleteCommand1)
        setup(EmailAdapter, "EmailSettings", OleDbCommand1, OleDbCommand2, OleDbCommand3, OleDbCommand4)
        setup(EmailRulesAdapter, "EmailRules", OleDbCommand5, OleDbCommand6, OleDbCommand7, OleDbCommand8)
        setup(EmailTemplatesAdapter, "template", OleDbCommand9, OleDbCommand10, OleDbCommand11, OleDbCommand12)
        EmailTemplatesAdapter.TableMappings(0).DataSetTable = "EmailTemplate"
        setup(PPDataAdapter, "PrinterPrefs", OleDbCommand13, OleDbCommand14, OleDbCommand15, OleDbCommand16)
        ' Start-up writes back only the subscription columns of EmailSettings.
        OleDbCommand3.CommandText = "UPDATE EmailSettings SET UseEmail = ?, LastDateReceived = ? WHERE ID = ?"
        OleDbCommand3.Parameters.AddRange(New OleDbParameter() {New OleDbParameter("UseEmail", OleDbType.Boolean, 0, "UseEmail"), New OleDbParameter("LastDateReceived", OleDbType.Date, 0, "LastDateReceived"),
            New OleDbParameter("Original_ID", OleDbType.Integer, 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", DataRowVersion.Original, Nothing)})
        SolvaRex = New Global.SolvaRex.SolvaRexDataSet With {.DataSetName = "SolvaRex"}

        Timer1 = New Timer(_components) With {.Interval = 60000}
        Timer2 = New Timer(_components) With {.Interval = 60000, .Enabled = True}
        OpenFileDialog1 = New OpenFileDialog With {.FileName = ""}
        SkinUI1 = New DotNetSkin.SkinUI
        EmptyReport = New C1.C1Report.C1Report

        Me.Controls.AddRange(New Control() {Panel1, Panel3, Panel2, Label1, MenuStrip1})
        Me.MainMenuStrip = MenuStrip1
        Me.ClientSize = New Size(660, 560)
        Me.Name = "MainForm"
        Me.Text = "Main Menu"
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

End Class
End Namespace
