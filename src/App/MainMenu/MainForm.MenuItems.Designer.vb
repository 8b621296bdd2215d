Namespace App.MainMenu
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ClientReferralReportsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientReferralReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeClientReferralReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientEmailReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MerchantWareVirtualTerminalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmptyReport As C1.C1Report.C1Report
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents CanceledTxnReport As ToolStripMenuItem
    Friend WithEvents BackBarUsageReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents AddExistingPreSaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LookUpPreSaleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrePayReports As ToolStripMenuItem
    Friend WithEvents PrePayAccountReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrePayAccountListingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrepaidActivityReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents FinancialsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BillPaymentCheckingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PayrollTaxesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DeletedGiftCardReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents TimeClockReportsMenuItem As ToolStripMenuItem
    Friend WithEvents TotalsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimeClockDetailsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BoothRentalReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BonusPointsLoyaltyReportToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExportClientCellPhonesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientServedReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InventorySalesTaxReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AltMerchantwareLinkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MerchantwareLinkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RolodexListingReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VendorListingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button9 As Button
    Friend WithEvents PrintGiftCardReceiptToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MakeAppointmentReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaycheckPayrollToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button10 As Button
    Friend WithEvents TechSupport As PictureBox
    Friend WithEvents UniqueAccountingPayrollToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents MessagingReportsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AccountInvoicesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportClientEmailAndCellPhonesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportTicketsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteTicketsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PurgeClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FacilityScheduleToolStripMenuItem As ToolStripMenuItem
End Class
End Namespace
