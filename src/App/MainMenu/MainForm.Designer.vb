Namespace App.MainMenu
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents OrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PrinterPreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents VisitUsOnTheWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEmployee As System.Windows.Forms.Button
    Friend WithEvents btnCashDrawer As System.Windows.Forms.Button
    Friend WithEvents btnService As System.Windows.Forms.Button
    Friend WithEvents btnInventory As System.Windows.Forms.Button
    Friend WithEvents btn_GiftCard As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents btnClients As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SecurityLevelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DailyAppointmentListingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyAppointmentCallListingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickOrderReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents EmployeeAppointmentScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderPlasticGiftCardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpecialEmailToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetBackupDriveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailTechSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RepairDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiftCardBalancesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiftCardPurchasesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiftCardHistoryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiftCardUsageReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailRegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterRegistrationNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoyaltyPointsUsageReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletedAppointmentReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeletedTransactionReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpecificClientAppointmentReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintUserManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientQuickListReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyTotalsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyFacilityListingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarcodeLabelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandingAppointmentReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashRegisterStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WordProcessingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
