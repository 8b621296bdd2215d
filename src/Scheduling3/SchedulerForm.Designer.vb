Namespace Scheduling3
Partial Class SchedulerForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ApptAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmailApptAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ApptEmailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents ItemAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ServiceBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents imageList1 As ImageList
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ClientAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand11 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand13 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand14 As OleDb.OleDbCommand
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents EmpPanel As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents EditAppointmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteAppointmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeList As ListView
    Friend WithEvents Button4 As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnFind As Button
    Friend WithEvents btnCheckout As Button
    Public WithEvents Calendar As ComponentGo.Calendars.DailyCalendar
    Friend WithEvents Button5 As Button
    Friend WithEvents CheckInToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SendEmailToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintClientHistoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents EmpScheduleAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand15 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand16 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand17 As OleDb.OleDbCommand
    Friend WithEvents EmpWorkschedAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MarkNotCheckedInToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection(My.Settings.uniquegiftConnectionString)
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand15 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand16 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand17 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand18 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand19 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand20 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand("", Me.OleDbConnection1)
        Me.ApptAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.ItemAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.EmpScheduleAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.EmpWorkschedAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.PackagePartDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.FacilityAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.EmailApptAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.ClientNotesAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.testadapter = New System.Data.OleDb.OleDbDataAdapter
        Me.ApptEmailBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ApptBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me._hoverTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.NextApptReport = New C1.C1Report.C1Report
        Me.NextApptReportPOS58 = New C1.C1Report.C1Report
        Me.NextApptReportPOS582 = New C1.C1Report.C1Report
        Me.Calendar = New ComponentGo.Calendars.DailyCalendar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EmpPanel = New System.Windows.Forms.Panel
        Me.EmployeeList = New System.Windows.Forms.ListView
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.cboPhone = New System.Windows.Forms.ComboBox
        Me.C1DateEdit1 = New C1.Win.C1Input.C1DateEdit
        Me.rbShowPhone = New System.Windows.Forms.RadioButton
        Me.rbShowService = New System.Windows.Forms.RadioButton
        Me.DispDate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnCheckout = New System.Windows.Forms.Button
        Me.btnEmpSchedule = New System.Windows.Forms.Button
        Me.btnleft = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.btn_EmpOrder = New System.Windows.Forms.Button
        Me.btnUndo = New System.Windows.Forms.Button
        Me.btnNextAppt = New System.Windows.Forms.Button
        Me.btnApptNet = New System.Windows.Forms.Button
        Me.QStats = New System.Windows.Forms.Button
        Me.PrePaidButton = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.EditAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Edit Appointment")
        Me.DeleteAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Delete Appointment")
        Me.CheckInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Check In")
        Me.MarkNotCheckedInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Mark Not Checked In")
        Me.ConfirmApptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Confirm Appt")
        Me.NoShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("No Show")
        Me.CheckOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Check Out")
        Me.SendEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Send Email")
        Me.PrintClientHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Print Client History")
        Me.PrintClientNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Print Client Notes")
        Me.ViewClientInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("View Client Information")
        Me.UnDoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("UnDo")
        Me.FindNextAvailableAppointmentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem("Find Next Available Appointment")
        Me.CopyAppointmentToNewDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Copy Appointment To New Date")
        Me.ReScheduleThisAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("ReSchedule This Appointment")
        Me.EditEmployeeTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Edit Employee Time Off")
        Me.DeleteEmployeeTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Delete Employee Time Off")
        Me.OverrideTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Override Time Off")
        Me.FindNextAvailableAppointmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Find Next Available Appointment")
        Me.QuickEmployeeTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Quick Employee Time Off")
        Me.OverrideScheduledTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Override Scheduled Time Off")
        Me.SuspendLayout()
        '
        'adapters: the program's one database, plain SQL
        '
        Me.OleDbCommand1.CommandText = "SELECT * FROM Appt"
        Me.ApptAdapter.SelectCommand = Me.OleDbCommand1
        Dim apptCols() As String = {"Client_ID", "Emp_ID", "Service_ID", "ApptDate", "duration", "Notes", "Status", "ApptType", "PackagePart_ID", "Facility_ID", "Facility_Name", "IsPackagePart", "IsStandingApp", "ParentAppt", "CreateDate", "EditDate", "OrigEntryBy", "EdittedBy"}
        Me.OleDbInsertCommand.CommandText = "INSERT INTO Appt (" & String.Join(", ", apptCols) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", apptCols.Length)) & ")"
        Me.OleDbUpdateCommand.CommandText = "UPDATE Appt SET " & String.Join(" = ?, ", apptCols) & " = ? WHERE uid = ?"
        For Each c As String In apptCols
            Me.OleDbInsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter(c, System.Data.OleDb.OleDbType.Variant, 0, c))
            Me.OleDbUpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter(c, System.Data.OleDb.OleDbType.Variant, 0, c))
        Next
        Me.OleDbUpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_uid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand.CommandText = "DELETE FROM Appt WHERE uid = ?"
        Me.OleDbDeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_uid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "uid", System.Data.DataRowVersion.Original, Nothing))
        Me.ApptAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.ApptAdapter.UpdateCommand = Me.OleDbUpdateCommand
        Me.ApptAdapter.DeleteCommand = Me.OleDbDeleteCommand
        Me.ApptAdapter.TableMappings.Add("Table", "Appt")
        Me.OleDbCommand4.CommandText = "SELECT * FROM Employee"
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.Add("Table", "Employee")
        Me.OleDbCommand5.CommandText = "SELECT * FROM Service"
        Me.ItemAdapter.SelectCommand = Me.OleDbCommand5
        Me.ItemAdapter.TableMappings.Add("Table", "Service")
        Me.OleDbCommand11.CommandText = "SELECT * FROM Client"
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand11
        Me.ClientAdapter.TableMappings.Add("Table", "Client")
        Me.OleDbCommand2.CommandText = "SELECT * FROM EmpSchedule"
        Me.EmpScheduleAdapter.SelectCommand = Me.OleDbCommand2
        Me.EmpScheduleAdapter.TableMappings.Add("Table", "EmpSchedule")
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM EmpWorkSchedule"
        Me.EmpWorkschedAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpWorkschedAdapter.TableMappings.Add("Table", "EmpWorkSchedule")
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM PackagePart ORDER BY Service_ID, Sequence"
        Me.PackagePartDataAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.PackagePartDataAdapter.TableMappings.Add("Table", "PackagePart")
        Me.OleDbSelectCommand3.CommandText = "SELECT * FROM Facility"
        Me.FacilityAdapter.SelectCommand = Me.OleDbSelectCommand3
        Me.FacilityAdapter.TableMappings.Add("Table", "Facility")
        Me.OleDbCommand6.CommandText = "SELECT * FROM ApptEmail"
        Me.EmailApptAdapter.SelectCommand = Me.OleDbCommand6
        Me.EmailApptAdapter.TableMappings.Add("Table", "ApptEmail")
        Me.ApptBindingSource.DataSource = Me.SolvaRex
        Me.ApptBindingSource.DataMember = "Appt"
        Me.ApptEmailBindingSource.DataSource = Me.SolvaRex
        Me.ApptEmailBindingSource.DataMember = "ApptEmail"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex
        Me.ServiceBindingSource.DataMember = "Service"
        Me.Timer1.Interval = 60000
        Me.Timer1.Enabled = True
        '
        'menus
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditAppointmentToolStripMenuItem, Me.DeleteAppointmentToolStripMenuItem, Me.CheckInToolStripMenuItem, Me.MarkNotCheckedInToolStripMenuItem, Me.ConfirmApptToolStripMenuItem, Me.NoShowToolStripMenuItem, Me.CheckOutToolStripMenuItem, Me.SendEmailToolStripMenuItem, Me.PrintClientHistoryToolStripMenuItem, Me.PrintClientNotesToolStripMenuItem, Me.ViewClientInformationToolStripMenuItem, Me.UnDoToolStripMenuItem, Me.FindNextAvailableAppointmentToolStripMenuItem1, Me.CopyAppointmentToNewDateToolStripMenuItem, Me.ReScheduleThisAppointmentToolStripMenuItem})
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditEmployeeTimeOffToolStripMenuItem, Me.DeleteEmployeeTimeOffToolStripMenuItem, Me.OverrideTimeOffToolStripMenuItem})
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindNextAvailableAppointmentToolStripMenuItem, Me.QuickEmployeeTimeOffToolStripMenuItem})
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OverrideScheduledTimeOffToolStripMenuItem})
        Me.UnDoToolStripMenuItem.Enabled = False
        '
        'Calendar
        '
        Me.Calendar.Name = "Calendar"
        Me.Calendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendar.ImageList = Me.imageList1
        Me.Calendar.AppointmentMenuStrip = Me.ContextMenuStrip1
        Me.Calendar.ContextMenuStrip = Me.ContextMenuStrip3
        Me.Calendar.HoursResolution = ComponentGo.Calendars.HoursResolutions.Half
        '
        'employee panel
        '
        Me.EmployeeList.Name = "EmployeeList"
        Me.EmployeeList.CheckBoxes = True
        Me.EmployeeList.View = System.Windows.Forms.View.List
        Me.EmployeeList.SmallImageList = Me.imageList1
        Me.EmployeeList.SetBounds(3, 30, 300, 150)
        Me.EmpPanel.Name = "EmpPanel"
        Me.EmpPanel.Visible = False
        Me.EmpPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EmpPanel.SetBounds(200, 60, 310, 185)
        Me.EmpPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.EmployeeList, Me.Button1, Me.Button6, Me.Button7, Me.btn_EmpOrder})
        '
        'top panel
        '
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7"})
        Me.cboPhone.Name = "cboPhone"
        Me.cboPhone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPhone.Items.AddRange(New Object() {"Mobile", "Home", "Office"})
        Me.C1DateEdit1.Name = "C1DateEdit1"
        Me.rbShowService.Checked = True
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Label6, Me.Label7, Me.Label8})
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Height = 60
        Me.btnleft.SetBounds(2, 2, 60, 26)
        Me.C1DateEdit1.SetBounds(64, 2, 110, 26)
        Me.btnRight.SetBounds(176, 2, 60, 26)
        Me.Button4.SetBounds(238, 2, 60, 26)
        Me.ComboBox1.SetBounds(300, 2, 50, 26)
        Me.Button2.SetBounds(352, 2, 60, 26)
        Me.Button3.SetBounds(414, 2, 60, 26)
        Me.btnNextAppt.SetBounds(476, 2, 60, 26)
        Me.btnEdit.SetBounds(538, 2, 60, 26)
        Me.btnDelete.SetBounds(600, 2, 60, 26)
        Me.btnUndo.SetBounds(662, 2, 60, 26)
        Me.btnCheckout.SetBounds(724, 2, 60, 26)
        Me.Button11.SetBounds(786, 2, 60, 26)
        Me.btnFind.SetBounds(848, 2, 60, 26)
        Me.Button5.SetBounds(910, 2, 60, 26)
        Me.Button8.SetBounds(2, 31, 60, 26)
        Me.Button9.SetBounds(64, 31, 60, 26)
        Me.btnEmpSchedule.SetBounds(126, 31, 60, 26)
        Me.Button10.SetBounds(188, 31, 60, 26)
        Me.QStats.SetBounds(250, 31, 60, 26)
        Me.PrePaidButton.SetBounds(312, 31, 60, 26)
        Me.btnApptNet.SetBounds(374, 31, 60, 26)
        Me.Label9.SetBounds(436, 31, 60, 26)
        Me.cboPhone.SetBounds(498, 31, 50, 26)
        Me.rbShowPhone.SetBounds(550, 31, 60, 26)
        Me.rbShowService.SetBounds(612, 31, 60, 26)
        Me.DispDate.SetBounds(674, 31, 110, 26)
        Me.btnRefresh.SetBounds(786, 31, 60, 26)
        Me.Panel2.SetBounds(848, 31, 110, 26)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnleft, Me.C1DateEdit1, Me.btnRight, Me.Button4, Me.ComboBox1, Me.Button2, Me.Button3, Me.btnNextAppt, Me.btnEdit, Me.btnDelete, Me.btnUndo, Me.btnCheckout, Me.Button11, Me.btnFind, Me.Button5, Me.Button8, Me.Button9, Me.btnEmpSchedule, Me.Button10, Me.QStats, Me.PrePaidButton, Me.btnApptNet, Me.Label9, Me.cboPhone, Me.rbShowPhone, Me.rbShowService, Me.DispDate, Me.btnRefresh, Me.Panel2})
        Me.Button1.SetBounds(3, 2, 60, 26)
        Me.Button6.SetBounds(65, 2, 60, 26)
        Me.Button7.SetBounds(127, 2, 60, 26)
        Me.btn_EmpOrder.SetBounds(189, 2, 60, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Button5"
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "Button6"
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "Button7"
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "Button8"
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "Button9"
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "Button10"
        Me.Button11.Name = "Button11"
        Me.Button11.Text = "Button11"
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "btnEdit"
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "btnDelete"
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Text = "btnFind"
        Me.btnCheckout.Name = "btnCheckout"
        Me.btnCheckout.Text = "btnCheckout"
        Me.btnEmpSchedule.Name = "btnEmpSchedule"
        Me.btnEmpSchedule.Text = "btnEmpSchedule"
        Me.btnleft.Name = "btnleft"
        Me.btnleft.Text = "btnleft"
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Text = "btnRight"
        Me.btn_EmpOrder.Name = "btn_EmpOrder"
        Me.btn_EmpOrder.Text = "btn_EmpOrder"
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Text = "btnUndo"
        Me.btnNextAppt.Name = "btnNextAppt"
        Me.btnNextAppt.Text = "btnNextAppt"
        Me.btnApptNet.Name = "btnApptNet"
        Me.btnApptNet.Text = "btnApptNet"
        Me.QStats.Name = "QStats"
        Me.QStats.Text = "QStats"
        Me.PrePaidButton.Name = "PrePaidButton"
        Me.PrePaidButton.Text = "PrePaidButton"
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "btnRefresh"
        Me.rbShowPhone.Name = "rbShowPhone"
        Me.rbShowPhone.Text = "rbShowPhone"
        Me.rbShowService.Name = "rbShowService"
        Me.rbShowService.Text = "rbShowService"
        Me.DispDate.Name = "DispDate"
        Me.DispDate.Text = "DispDate"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Panel2.Name = "Panel2"
        '
        'SchedulerForm
        '
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.EmpPanel)
        Me.Controls.Add(Me.Calendar)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "SchedulerForm"
        Me.Text = "Appointments"
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
