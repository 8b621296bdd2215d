' Declares the designer-maintained half of a Windows Forms window for editing employee records,
' holding its controls and data components as WithEvents fields so that any handler declared with
' Handles attaches as soon as the field is assigned. The data side pairs an OleDb connection and
' select, insert, update and delete commands with a typed dataset, alongside a BindingSource and a
' BindingNavigator toolbar for paging records. The constructor must run InitializeComponent before
' any control is used, and Dispose releases the component container before the base form.
Namespace App.Employees
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmployeeForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' The flag is True for an explicit Dispose call and False when reached from
            ' finalization, so managed components are released only in the first case; the Nothing
            ' check covers a form whose container was never created.
            If e AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passes the same flag on so the base form follows the matching cleanup path.
            MyBase.Dispose(e)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Typed dataset instance holding the records this form edits, declared next to the OleDb
    ''' objects that move data in and out of it.
    ''' </summary>
    Friend WithEvents _solvaRex As SolvaRex.SolvaRexDataSet
    Friend WithEvents _selectCommand As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' OleDb commands execute against a connection, so this one must be assigned to the four
    ''' commands before any of them runs.
    ''' </summary>
    Friend WithEvents _connection As System.Data.OleDb.OleDbConnection
    Friend WithEvents _insertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _updateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents _deleteCommand As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Sits between the dataset and the controls so that they all follow one current-record
    ''' position.
    ''' </summary>
    Friend WithEvents _bindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The navigator's move, position, count and add items below act on the position kept by the
    ''' binding source.
    ''' </summary>
    Friend WithEvents _bindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents _addNewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _countLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _moveFirstButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _movePreviousButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _navigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _positionTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents _positionSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _moveNextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _moveLastButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _moveLastSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _okButton As System.Windows.Forms.Button
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _tabControl As System.Windows.Forms.TabControl
    Friend WithEvents _firstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _secondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _captionLabel1 As System.Windows.Forms.Label
    Friend WithEvents _generalTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Grid listing employees; its five text columns are declared just below.
    ''' </summary>
    Friend WithEvents _employeeGrid As System.Windows.Forms.DataGridView
    Friend WithEvents _captionLabel19 As System.Windows.Forms.Label
    Friend WithEvents _toolbarButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _startDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents _scheduleButton As System.Windows.Forms.Button
    Friend WithEvents _empIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents _empIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _empCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _nameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _homePhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _cellPhoneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _captionLabel2 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel3 As System.Windows.Forms.Label
    Friend WithEvents _refreshButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _mainPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Five retail percentage boxes, numbered 1 to 5 so that each one pairs with the retail scale
    ''' box of the same number.
    ''' </summary>
    Friend WithEvents _retailCommPct5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommPct4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommPct3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommPct2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommPct1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommScale5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommScale4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommScale3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommScale2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailCommScale1TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The service boxes repeat the retail layout: five percentages paired by number with five
    ''' scales.
    ''' </summary>
    Friend WithEvents _serviceCommPct5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommPct4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommPct3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommPct2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommPct1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommScale5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommScale4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommScale3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommScale2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _serviceCommScale1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents _retailGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Placing the step and slide choices inside their own group box makes Windows Forms keep them
    ''' mutually exclusive per commission type, independent of the service pair.
    ''' </summary>
    Friend WithEvents _retailStepRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _retailSlideRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _serviceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _serviceStepRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _serviceSlideRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _captionLabel5 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel4 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel8 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel6 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel7 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel14 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel15 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel16 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel17 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel18 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel13 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel12 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel11 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel10 As System.Windows.Forms.Label
    Friend WithEvents _captionLabel9 As System.Windows.Forms.Label
    ''' <summary>
    ''' The name is used as it stands; no handler or text for it appears here.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents _captionLabel20 As System.Windows.Forms.Label
    Friend WithEvents _sendScheduleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _boothGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These three options share _boothGroupBox, so checking one clears the other two.
    ''' </summary>
    Friend WithEvents _boothRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents _boothRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents _boothRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents _boothRenterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _secondActionButton As System.Windows.Forms.Button

    ''' <summary>
    ''' A field initializer runs before the constructor body, so this value is already True while
    ''' InitializeComponent executes and any handler it triggers can read it.
    ''' </summary>
    Private _initialized As Boolean = True

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them, so no control may be
    ''' touched before this call.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
End Namespace
