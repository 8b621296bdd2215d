' Declares the fields of a Windows Forms dialog and the code that creates and releases it. The
' fields are a tab control with two pages, data grids, text boxes, two binding navigators, and a
' color dialog, plus OleDb commands, data adapters and typed data sets that supply its data. Four
' private fields hold state shared across the form's methods. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base form.
Namespace App.Services
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ServiceEditForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control and data object is declared Friend WithEvents, so any handler that uses a
    ''' Handles clause on one of these fields is attached to whatever instance the field holds, and
    ''' it moves to a new instance when the field is reassigned.
    ''' </summary>
    Friend WithEvents _solvaRexDs As SolvaRex.SolvaRexDataSet
    ''' <summary>
    ''' The select, insert, update and delete commands are separate fields from the adapters. An
    ''' adapter uses them only through its own command properties, so adding or renaming a command
    ''' here changes nothing until the adapter is pointed at it.
    ''' </summary>
    Friend WithEvents _serviceSelectCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _connection As System.Data.OleDb.OleDbConnection
    Friend WithEvents _serviceInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _serviceUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _serviceDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _employeeAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _okButton As System.Windows.Forms.Button
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _tabControl As System.Windows.Forms.TabControl
    Friend WithEvents _firstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _secondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _nameLabel As System.Windows.Forms.Label
    Friend WithEvents _serviceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _serviceNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents _descriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents _costBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The navigator's tool-strip items follow in the usual BindingNavigator order: add, count
    ''' label, first, previous, separator, position box, separator, next, last, separator.
    ''' </summary>
    Friend WithEvents _serviceNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents _addNewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _countLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _moveFirstButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _movePreviousButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _navigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _positionBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents _navigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _moveNextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _moveLastButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _navigatorSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _serviceIdBox As System.Windows.Forms.TextBox
    Friend WithEvents _durationBox As System.Windows.Forms.TextBox
    Friend WithEvents _idLabel As System.Windows.Forms.Label
    Friend WithEvents _pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _colorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents _colorBox As System.Windows.Forms.TextBox
    Friend WithEvents _pickColorButton As System.Windows.Forms.Button
    ''' <summary>
    ''' The package commands and adapter form a second data-access group, declared apart from the
    ''' service commands above.
    ''' </summary>
    Friend WithEvents _packageSelectCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _packageInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _packageUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _packageDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _packageAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _moveUpButton As System.Windows.Forms.Button
    Friend WithEvents _moveDownButton As System.Windows.Forms.Button
    Friend WithEvents _packageDurationBox As System.Windows.Forms.TextBox
    Friend WithEvents _packageDescriptionBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This second navigator declares only add and delete buttons, with no move or position items
    ''' like those on the first navigator.
    ''' </summary>
    Friend WithEvents _packageNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents _packageAddNewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _packageDeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _packageHeaderOne As System.Windows.Forms.ColumnHeader
    Friend WithEvents _packageHeaderTwo As System.Windows.Forms.ColumnHeader
    Friend WithEvents _packageHeaderThree As System.Windows.Forms.ColumnHeader
    Friend WithEvents _tagBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The percentage box and the flat surcharge box are separate controls, matching the separate
    ''' percentage and amount grid columns declared further down.
    ''' </summary>
    Friend WithEvents _surchargePctBox As System.Windows.Forms.TextBox
    Friend WithEvents _surchargeBox As System.Windows.Forms.TextBox

    Friend WithEvents _taxRateBox As System.Windows.Forms.TextBox
    Friend WithEvents _waitHoursBox As System.Windows.Forms.TextBox
    Friend WithEvents _commissionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _prePayGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The price adapter is declared before its commands. Field order has no effect on
    ''' construction, so this order carries no dependency.
    ''' </summary>
    Friend WithEvents _priceAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _priceSelectCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _priceInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _priceUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _priceDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _priceLevelPanel As System.Windows.Forms.Panel
    Friend WithEvents _servicePriceLevelGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _priceLevelAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _priceLevelNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _employeePriceLevelGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The employee price grid has its own binding source and its own data set field, of the same
    ''' typed data-set class as the main one, so its rows are held apart from the service data.
    ''' </summary>
    Friend WithEvents _employeePriceLevelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _employeePriceDs As SolvaRex.SolvaRexDataSet
    Friend WithEvents _employeePriceAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents _employeePriceSelectCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _employeePriceInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _employeePriceUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _employeePriceDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _employeeRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _employeeNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _serviceNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _employeePanel As System.Windows.Forms.Panel
    Friend WithEvents _servicePanel As System.Windows.Forms.Panel
    Friend WithEvents _employeePriceLevelPanel As System.Windows.Forms.Panel
    Friend WithEvents _reminderWeeksBox As System.Windows.Forms.ComboBox
    Friend WithEvents _useReminderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _reminderPanel As System.Windows.Forms.Panel
    Friend WithEvents _toolTip As System.Windows.Forms.ToolTip
    Friend WithEvents _bookSoonPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _prepaidQtyBox As System.Windows.Forms.TextBox
    Friend WithEvents _prepaidRateBox As System.Windows.Forms.TextBox
    Friend WithEvents _prepaidUnitBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are the service grid's columns. The check-box columns hold true/false flags, and the
    ''' button column has cells that raise click events rather than hold edited text.
    ''' </summary>
    Friend WithEvents _numberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _costColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _descriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _durationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _inactiveColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _taxableColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _isPackageColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _backbarColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _surchargeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _surchargePctColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _colorColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _colorsetColumn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents _colorpixColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These labels are named without the leading underscore that the other fields use, but they
    ''' are still Friend WithEvents and behave the same way.
    ''' </summary>
    Friend WithEvents CostLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents DurationLabel As System.Windows.Forms.Label
    Friend WithEvents DurationLabel1 As System.Windows.Forms.Label
    Friend WithEvents DurationUnitLabel As System.Windows.Forms.Label
    Friend WithEvents EmpPriceLevelsLabel As System.Windows.Forms.Label
    Friend WithEvents IsPackageLabel As System.Windows.Forms.Label
    Friend WithEvents IsbreakLabel As System.Windows.Forms.Label
    Friend WithEvents PackageHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents PackageTitleLabel As System.Windows.Forms.Label
    Friend WithEvents PrepaidQtyLabel As System.Windows.Forms.Label
    Friend WithEvents PrepaidRateLabel As System.Windows.Forms.Label
    Friend WithEvents PrepaidUnitLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLevelsLabel As System.Windows.Forms.Label
    Friend WithEvents ReminderWeeksLabel As System.Windows.Forms.Label
    Friend WithEvents ServiceNumberLabel As System.Windows.Forms.Label
    Friend WithEvents SurchargeLabel As System.Windows.Forms.Label
    Friend WithEvents SurchargePctLabel As System.Windows.Forms.Label
    Friend WithEvents TaxRateLabel As System.Windows.Forms.Label
    Friend WithEvents TaxableLabel As System.Windows.Forms.Label
    Friend WithEvents WaitHoursLabel As System.Windows.Forms.Label
    Friend WithEvents _menuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents _serviceGroupsMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A Dim at class level declares a Private field. Its initializer runs before the rest of the
    ''' constructor, so any handler fired while InitializeComponent runs already sees zero or False
    ''' here.
    ''' </summary>
    Dim _currentServiceId As Integer = 0
    Dim _nextPackageTag As Integer = 0
    ''' <summary>
    ''' This flag starts as False, so code that checks it treats the form as not loading until
    ''' something sets it to True.
    ''' </summary>
    Dim _isLoading As Boolean = False
    ''' <summary>
    ''' This field starts at zero, which is also the first index of a zero-based collection.
    ''' </summary>
    Dim _priceLevelIndex As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first, because until it returns every control field above is
    ''' Nothing, and touching one throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose runs even if disposing the container
        ' throws, so the window handle and child controls are still released.
        Try
            ' Managed components are disposed only when disposing is True, meaning Dispose was
            ' called in code rather than from the finalizer. The Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        Finally
            ' The call passes the same disposing flag up, so the base Form follows the same
            ' managed-versus-finalizer rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
