Imports System.IO.Ports
Imports SolvaRex
Imports ClientManagement
Imports TicketManagement

Namespace PointOfSale2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CheckoutForm
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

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
    Friend WithEvents PosTab As PointOfSale3.PosTabControl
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
    Public LineItems As SolvaRexDataSet.SchemaRow()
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
