' Declares the controls, data-access objects and working state of a Windows Forms report screen.
' Date pickers, radio buttons, check boxes, a client combo box and a service grid gather the
' user's choices. OLE DB commands and data adapters read rows from a database into DataSet fields,
' C1Report objects lay those rows out, and a C1PrintPreviewControl displays the result. Private
' string, integer and flag fields carry sort keys, filter text, a report code and load state
' between those steps. No field has an initializer, so each one starts at its type's default value
' until code assigns it.
Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields Friend WithEvents lets methods attach to their events with Handles
    ''' clauses. Assigning a new object to such a field moves those handlers from the old object to
    ''' the new one, so replacing a control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents runButton As System.Windows.Forms.Button
    Friend WithEvents startDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents startDateLabel As System.Windows.Forms.Label
    Friend WithEvents endDateLabel As System.Windows.Forms.Label
    Friend WithEvents endDatePicker As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' With AutoCheck on, checking a RadioButton unchecks every other RadioButton in the same
    ''' parent container. These three sort choices therefore act as one selection only if they share
    ''' a parent.
    ''' </summary>
    Friend WithEvents sortByDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents sortByNameRadio As System.Windows.Forms.RadioButton
    Friend WithEvents sortLabel As System.Windows.Forms.Label
    Friend WithEvents sortByNoneRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When an OleDbDataAdapter's Fill finds its connection closed, it opens it and closes it again
    ''' afterward. A command run directly with ExecuteReader or ExecuteNonQuery needs an already
    ''' open connection.
    ''' </summary>
    Friend WithEvents dbConnection As System.Data.OleDb.OleDbConnection
    Friend WithEvents giftCertsSelectCommand As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' An OleDbDataAdapter uses its SelectCommand for Fill. During Update it uses its InsertCommand
    ''' for added DataRows, its UpdateCommand for modified rows and its DeleteCommand for deleted
    ''' rows.
    ''' </summary>
    Friend WithEvents retailAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents retailDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents retailInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents retailCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents retailUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents serviceCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents serviceCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents serviceCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents serviceCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents invSoldCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents empSalesCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientHistoryCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents salesCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents appointmentCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientNameAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents clientNameCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientNameCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientNameCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientNameCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Panel is a container, so radio buttons placed inside it form their own exclusive group,
    ''' separate from radio buttons that sit directly on the form.
    ''' </summary>
    Friend WithEvents clientPanel As System.Windows.Forms.Panel
    Friend WithEvents birthDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents lastInRadio As System.Windows.Forms.RadioButton
    Friend WithEvents firstInRadio As System.Windows.Forms.RadioButton
    Friend WithEvents allClientsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents empCommissionAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents empCommissionCommand20 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Each C1Report field holds one report layout. The rendered pages of a report can be shown in
    ''' the print preview control declared below.
    ''' </summary>
    Friend WithEvents empCommissionReport As C1.C1Report.C1Report
    Friend WithEvents empNameCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents empNameCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents empNameCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents empNameCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents runButton2 As System.Windows.Forms.Button
    Friend WithEvents expensesCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents visitsCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents vendorMfgCommand28 As System.Data.OleDb.OleDbCommand
    Friend WithEvents quickValueRadio As System.Windows.Forms.RadioButton
    Friend WithEvents quickMinRadio As System.Windows.Forms.RadioButton
    Friend WithEvents apptSchedReport As C1.C1Report.C1Report
    Friend WithEvents empSchedCommand26 As System.Data.OleDb.OleDbCommand
    Friend WithEvents txnCommand30 As System.Data.OleDb.OleDbCommand
    Friend WithEvents empCommPointsCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cashDrawerDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cashDrawerInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cashDrawerSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cashDrawerUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents empTipsCommand29 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dailyCashSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents runButton3 As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog on a SaveFileDialog returns DialogResult.OK only when the user confirms a file
    ''' name. Code should check that result before it reads FileName.
    ''' </summary>
    Friend WithEvents saveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents currentCardsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents allCardsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents currentBalCardsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents expiredCardsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents giftCardPurchaseReport As C1.C1Report.C1Report
    Friend WithEvents giftCardPurchaseCommand31 As System.Data.OleDb.OleDbCommand
    Friend WithEvents printPreview As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents giftCardHistoryReport As C1.C1Report.C1Report
    Friend WithEvents giftCardSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents giftCardInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents giftCardUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents giftCardDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents transactionsSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents giftCardUsageReport As C1.C1Report.C1Report
    Friend WithEvents giftCertsRedeemedCommand32 As System.Data.OleDb.OleDbCommand
    Friend WithEvents giftCertRedeemedDetailCommand33 As System.Data.OleDb.OleDbCommand
    Friend WithEvents loyaltyPointsUsageReport As C1.C1Report.C1Report
    Friend WithEvents deletedApptReport As C1.C1Report.C1Report
    Friend WithEvents deletedApptNameReport As C1.C1Report.C1Report
    Friend WithEvents deletedTxnAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents deletedTxnCommand34 As System.Data.OleDb.OleDbCommand
    Friend WithEvents specificClientApptReport As C1.C1Report.C1Report
    Friend WithEvents sinceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents dailyTotalsSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents poGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents showPriceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents clientReferralReport As C1.C1Report.C1Report
    Friend WithEvents empClientReferralReport As C1.C1Report.C1Report
    Friend WithEvents clientEmail2Report As C1.C1Report.C1Report
    Friend WithEvents canceledTxnSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cancelTxnSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents backBarSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents backBarSummaryRadio As System.Windows.Forms.RadioButton
    Friend WithEvents backBarDetailRadio As System.Windows.Forms.RadioButton
    Friend WithEvents prePayListingReport As C1.C1Report.C1Report
    Friend WithEvents clientEmail3Report As C1.C1Report.C1Report
    ''' <summary>
    ''' These two generically named radio buttons give no hint of their meaning in their
    ''' declarations, so check the code that reads their Checked state before reusing them.
    ''' </summary>
    Friend WithEvents option2Radio As System.Windows.Forms.RadioButton
    Friend WithEvents option1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents runButton4 As System.Windows.Forms.Button
    Friend WithEvents delGiftReport As C1.C1Report.C1Report
    Friend WithEvents cashDrawerReport As C1.C1Report.C1Report
    Friend WithEvents cashDrawerDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cashSelectCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents clientServedReport As C1.C1Report.C1Report
    Friend WithEvents makeApptReport As C1.C1Report.C1Report
    Friend WithEvents makeAppt2Report As C1.C1Report.C1Report
    ''' <summary>
    ''' A DataGridViewCheckBoxColumn cell holds a Boolean. A click on it is not pushed to the bound
    ''' data until the cell leaves edit mode or CommitEdit is called, so checked rows read too early
    ''' can miss the latest click.
    ''' </summary>
    Friend WithEvents dataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents clearCheckButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A BindingSource sits between a grid and its list. Edits made through the grid reach the
    ''' underlying data only through this object.
    ''' </summary>
    Friend WithEvents checkedServiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents serviceSort2Radio As System.Windows.Forms.RadioButton
    Friend WithEvents serviceSort1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents groupByNoneRadio As System.Windows.Forms.RadioButton
    Friend WithEvents groupByEmpRadio As System.Windows.Forms.RadioButton
    Friend WithEvents checkedColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents serviceNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents top7CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents vendorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents serviceRpt2Report As C1.C1Report.C1Report
    Friend WithEvents qtyGt0CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents clientHistoryLastInReport As C1.C1Report.C1Report
    Friend WithEvents employeeStandingReport As C1.C1Report.C1Report
    Friend WithEvents empCommissionReport2 As C1.C1Report.C1Report
    Friend WithEvents retailBestMoverReport As C1.C1Report.C1Report
    Friend WithEvents empFromSalesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents sortButton5Radio As System.Windows.Forms.RadioButton
    Friend WithEvents sortButton4Radio As System.Windows.Forms.RadioButton
    Friend WithEvents sortButton3Radio As System.Windows.Forms.RadioButton
    Friend WithEvents visitStartDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents visitEndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents apptForExportReport As C1.C1Report.C1Report
    Friend WithEvents empScheduleReport As C1.C1Report.C1Report
    Friend WithEvents summaryOnlyCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A TextBox's Text is always a string. Numeric use needs parsing, and an empty or non-numeric
    ''' entry makes Integer.Parse throw, while Integer.TryParse returns False instead.
    ''' </summary>
    Friend WithEvents standingTextBox As System.Windows.Forms.TextBox
    Friend WithEvents standingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents historyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents futureCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents notesOnlyCheckBox As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' As public fields rather than properties, ReportData and DateRangeText can be replaced by any
    ''' caller. ReportData is Nothing until something assigns it.
    ''' </summary>
    Public ReportData As System.Data.DataSet
    ''' <summary>
    ''' Concatenating with &amp; treats a Nothing string as empty, so an unset DateRangeText adds no
    ''' text to a title. Calling a method on it directly would still throw.
    ''' </summary>
    Public DateRangeText As String
    Private _reportTitleText As String
    ''' <summary>
    ''' The four auxiliary DataSets start as Nothing, so any code that reads their tables has to run
    ''' after the step that fills them.
    ''' </summary>
    Private _dataSet1 As System.Data.DataSet
    Private _dataSet2 As System.Data.DataSet
    Private _dataSet3 As System.Data.DataSet
    Private _dataSet4 As System.Data.DataSet
    ''' <summary>
    ''' ReportCode is an Integer with no initializer, so a report code that was never assigned reads
    ''' as 0.
    ''' </summary>
    Private ReportCode As Integer
    ''' <summary>
    ''' _isLoaded starts False, which lets code tell whether setup has already run.
    ''' </summary>
    Private _isLoaded As Boolean
    ''' <summary>
    ''' _activeReport has the same type as the report fields above, so it can refer to any one of
    ''' them. It is Nothing until assigned.
    ''' </summary>
    Private _activeReport As C1.C1Report.C1Report
    ''' <summary>
    ''' CountSummary, the sort keys and the filter, client, employee and service text fields start
    ''' as Nothing. With &amp; concatenation each of them contributes an empty string.
    ''' </summary>
    Private CountSummary As String
    Private _sortKey0 As String
    Private _sortKey1 As String
    Private _filterText As String
    Private _clientText As String
    Private _employeeText As String
    Private _serviceText As String
    ''' <summary>
    ''' _renderRetries and _pageCount start at 0. A counter that is never reset keeps its value for
    ''' the life of the form.
    ''' </summary>
    Private _renderRetries As Integer
    Private _pageCount As Integer
    ''' <summary>
    ''' The Global qualifier resolves this type from the root namespace, so a same-named namespace
    ''' inside Reports cannot shadow it. The field is public and starts as Nothing.
    ''' </summary>
    Public Data As Global.SolvaRex.SolvaRexDataSet
    ''' <summary>
    ''' These flags all start False. _hasDateFilter and _hasClientFilter stay False unless code sets
    ''' them.
    ''' </summary>
    Private _hasDateFilter As Boolean
    Private _hasClientFilter As Boolean
    ''' <summary>
    ''' _employeeListLoaded starts False and stays False until code sets it. Because it is a field,
    ''' it keeps its value for the life of the form instance once set.
    ''' </summary>
    Private _employeeListLoaded As Boolean

End Class
End Namespace
