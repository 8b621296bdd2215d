' Declares the scheduler form's designer-managed members: controls, menu items, a timer and OleDb
' data adapters and commands held in WithEvents fields, plus private and public fields for date
' ranges, flags, indexes, counters and the clicked appointment. Dispose releases the designer's
' component container only when disposing is requested and the container exists, and then always
' hands off to the base Form's Dispose.
Imports System.Management
Imports System.Transactions
Imports DotNetSkin
Imports System.Drawing.Printing
Imports C1.Win.C1Report
Imports C1.C1Excel
Imports ComponentGo.Calendars
Imports ComponentGo.Calendars.DateTimeInfo
Imports System.Web.Mail
Imports System.Threading
Imports C1.Win.C1FlexGrid
Imports System.ComponentModel.Design
Imports System.Security.Principal
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports My.Resources
Namespace Scheduling3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SchedulerForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in the partial class attach to these objects with Handles
    ''' clauses. Assigning a new instance to one of these fields moves those handlers to the new
    ''' object, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents EditEmployeeTimeOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEmpSchedule As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnleft As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btn_EmpOrder As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    ''' <summary>
    ''' Adapters and commands are separate fields. An adapter uses a command only after that command
    ''' is assigned to its SelectCommand, InsertCommand, UpdateCommand or DeleteCommand property.
    ''' </summary>
    Friend WithEvents ClientNotesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PackagePartDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ConfirmApptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnDoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUndo As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents FacilityAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents testadapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents rbShowPhone As System.Windows.Forms.RadioButton
    Friend WithEvents rbShowService As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FindNextAvailableAppointmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNextAppt As System.Windows.Forms.Button
    Friend WithEvents FindNextAvailableAppointmentToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyAppointmentToNewDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReScheduleThisAppointmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C1DateEdit1 As C1.Win.C1Input.C1DateEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboPhone As System.Windows.Forms.ComboBox
    Friend WithEvents PrePaidButton As System.Windows.Forms.Button
    Friend WithEvents ViewClientInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnApptNet As Button
    Friend WithEvents QuickEmployeeTimeOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QStats As Button
    Friend WithEvents DeleteEmployeeTimeOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DispDate As Label
    Friend WithEvents NoShowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As ContextMenuStrip
    Friend WithEvents OverrideScheduledTimeOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintClientNotesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OverrideTimeOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnRefresh As Button

    ''' <summary>
    ''' These Public fields can be read and written by any code that holds the form. Like every
    ''' Boolean field here, they start as False until something sets them.
    ''' </summary>
    Public ForceClose As Boolean
    Public AutoRefresh As Boolean
    ''' <summary>
    ''' Unassigned DateTime fields hold DateTime.MinValue. Any comparison against RangeStart,
    ''' RangeEnd, LastEditDate, _dateHit or _dateEditValue made before they are set sees that
    ''' minimum date.
    ''' </summary>
    Private RangeStart As DateTime
    Private RangeEnd As DateTime
    Private ReportRowHeight As Integer
    Private LastEditDate As DateTime
    Private IsRefreshing As Boolean
    ''' <summary>
    ''' Both dataset references start as Nothing, so their members cannot be used until an instance
    ''' is assigned.
    ''' </summary>
    Private _certStore As Global.SolvaRex.SolvaRexDataSet
    Private _certStoreItem As Global.SolvaRex.SolvaRexDataSet.EmpScheduleDataTable
    ''' <summary>
    ''' Integer fields such as this index and the counters below start at 0 until assigned.
    ''' </summary>
    Private _clickedResourceIndex As Integer
    ''' <summary>
    ''' The array starts as Nothing rather than empty, so reading its Length or iterating it before
    ''' assignment raises a NullReferenceException.
    ''' </summary>
    Private SavedAppointments As ComponentGo.Calendars.Appointment()
    Public IsEditMode As Boolean
    Private ClickedAppointment As ComponentGo.Calendars.Appointment
    Private PackageClientId As Integer
    Private CurrentUserId As Integer
    Private _employeeIndex As Integer
    Private _dateHit As DateTime
    Private _hoverTip As System.Windows.Forms.ToolTip
    Public DateEditSynced As Boolean
    Private _suppressEvents As Boolean
    Private _dateEditValue As DateTime
    Private IsBooking As Boolean
    Private _undoCount As Integer
    Private _employeeCount As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        ' The Finally block makes MyBase.Dispose run even when disposing the container throws. The
        ' base form's resources are still released in that case.
        Try
            ' e is the disposing flag: it is True for an explicit Dispose call and False on the
            ' finalizer path, where managed components must not be touched. The Nothing check
            ' covers a container that was never created.
            If e AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passing e through keeps the base class's disposing logic consistent with the branch
            ' taken above.
            MyBase.Dispose(e)
        End Try
    End Sub

End Class
End Namespace
