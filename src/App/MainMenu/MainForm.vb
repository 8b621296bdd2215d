' Declares, as fields, the controls and data components of a Windows Forms main window. These
' include a menu strip with many menu items, action buttons, picture boxes, a label, a timer and a
' file dialog. They also include an OleDb connection with several command and data adapter
' objects. Every Friend field here is declared WithEvents, so a handler in the class can attach to
' it with a Handles clause, and assigning a new instance to the field moves those handlers to that
' instance. Being Friend, the fields can also be reached from other code in the same assembly. One
' private field holds a reminder form object outside this designer set.
Namespace App.MainMenu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like any reference field, each of these starts as Nothing, so members that use a control or
    ''' command must run only after an instance has been created and assigned to it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MenuStrip shows a ToolStripMenuItem only after the item is added to its Items collection
    ''' or to a parent item's DropDownItems, so declaring a menu item field by itself puts nothing
    ''' on screen.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCheckout As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasswordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Commands run against an OleDbConnection only while it is open, but an OleDbDataAdapter opens
    ''' a closed connection for the length of Fill or Update and closes it again afterwards.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' An OleDbDataAdapter reads rows with its SelectCommand on Fill. On Update, it writes changed
    ''' DataRows through its InsertCommand, UpdateCommand or DeleteCommand, chosen by each row's
    ''' RowState. If the command a row needs is not set, Update throws instead of skipping the row.
    ''' </summary>
    Friend WithEvents sysvalsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ManageCompanyInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiftCardBalancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventorySoldReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeSalesTotalReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeSalesTotalReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailPreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailAdapter As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' OleDb commands bind parameters by position, not by name, so the order of entries in a
    ''' command's Parameters collection must match the order of the ? placeholders in its
    ''' CommandText.
    ''' </summary>
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmailRulesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmailTemplatesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' may touch controls directly. A slow handler freezes the window and delays later ticks. It
    ''' raises nothing until Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ClientReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientLabelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppointmentListingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventoryListingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventorySalesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupRestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAppointment As System.Windows.Forms.Button
    Friend WithEvents EmployeeCommisionReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file. FileName should be read
    ''' only in that case, because after Cancel it still holds whatever it held before.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ChooseASkinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkinUI1 As DotNetSkin.SkinUI
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivateSkinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiftsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddExistingGiftCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LookUpGiftCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiDayEndofDayReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntegratedCredit As System.Windows.Forms.Button
    Friend WithEvents OrderCards As System.Windows.Forms.Button
    Friend WithEvents TextMessaging As System.Windows.Forms.Button
    Friend WithEvents OnlineAppts As System.Windows.Forms.Button
    Friend WithEvents ClientHistoryLastVisitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetEmployeePassCodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportEmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RebuildDataFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BillingPaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeStandingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandAloneMerchantwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeCommisionAndDeductionsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BestMovingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientListingServiceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailExportToUniqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetAllServicesToTaxableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientVisitationReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppointmentPhoneListingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendAppointmentSetupInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActiveEmployeeWorkScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ingenicohelp As System.Windows.Forms.PictureBox
    Friend WithEvents ingenico As System.Windows.Forms.PictureBox
    Friend WithEvents EmployeeScheduledTimeOffReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NabVelocityLoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Variables"
    ''' <summary>
    ''' Dim at class level makes this field Private. It is not WithEvents, so the reminder form's
    ''' events cannot be bound through it with Handles. It stays Nothing until something assigns it,
    ''' so any use must come after that assignment or check for Nothing.
    ''' </summary>
    Dim _sessionContext As Global.AppointmentReminders.ReminderForm


#End Region

End Class
End Namespace
