Imports Localization
Imports SolvaRex

Namespace EmployeeScheduling
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeScheduleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        Try
            If e AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(e)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeScheduleForm))
        Dim Label2 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnleft = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.EmpHrs = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.cal = New ComponentGo.Calendars.DailyCalendar
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditEmployeeTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteEmployeeTimeOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.EmpPanel = New System.Windows.Forms.Panel
        Me.clEmp = New System.Windows.Forms.ListView
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.EmpScheduleAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand
        Me.SolvaRex = New SolvaRexDataSet
        Me.EmpScheduleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection2 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.EmpWorkschedAdapter = New System.Data.OleDb.OleDbDataAdapter
        Label2 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.EmpPanel.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmpScheduleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(513, 34)
        Label2.Name = ResourceStrings.aced(650)
        Label2.Size = New System.Drawing.Size(122, 13)
        Label2.TabIndex = 49
        Label2.Text = ResourceStrings.aced(329148)
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(12, 33)
        Label8.Name = ResourceStrings.aced(604)
        Label8.Size = New System.Drawing.Size(142, 17)
        Label8.TabIndex = 47
        Label8.Text = ResourceStrings.aced(329192)
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(3, 8)
        Label7.Name = ResourceStrings.aced(167196)
        Label7.Size = New System.Drawing.Size(230, 13)
        Label7.TabIndex = 45
        Label7.Text = ResourceStrings.aced(329240)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnleft)
        Me.Panel1.Controls.Add(Me.btnRight)
        Me.Panel1.Controls.Add(Me.EmpHrs)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.btnFind)
        Me.Panel1.Controls.Add(Me.btnEdit)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Label8)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = ResourceStrings.aced(2774)
        Me.Panel1.Size = New System.Drawing.Size(792, 68)
        Me.Panel1.TabIndex = 16
        '
        'btnleft
        '
        Me.btnleft.AutoSize = True
        Me.btnleft.Image = Global.App.Resources.AppResources.GoRtlHS
        Me.btnleft.Location = New System.Drawing.Point(147, 27)
        Me.btnleft.Name = ResourceStrings.aced(329318)
        Me.btnleft.Size = New System.Drawing.Size(26, 22)
        Me.btnleft.TabIndex = 64
        Me.btnleft.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnleft.UseVisualStyleBackColor = True
        '
        'btnRight
        '
        Me.btnRight.AutoSize = True
        Me.btnRight.Image = Global.App.Resources.AppResources.GoLtrHS
        Me.btnRight.Location = New System.Drawing.Point(316, 27)
        Me.btnRight.Name = ResourceStrings.aced(329336)
        Me.btnRight.Size = New System.Drawing.Size(26, 25)
        Me.btnRight.TabIndex = 63
        Me.btnRight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'EmpHrs
        '
        Me.EmpHrs.Location = New System.Drawing.Point(12, 3)
        Me.EmpHrs.Name = ResourceStrings.aced(329356)
        Me.EmpHrs.Size = New System.Drawing.Size(142, 23)
        Me.EmpHrs.TabIndex = 58
        Me.EmpHrs.Text = ResourceStrings.aced(329372)
        Me.EmpHrs.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(179, 28)
        Me.DateTimePicker1.Name = ResourceStrings.aced(20018)
        Me.DateTimePicker1.Size = New System.Drawing.Size(131, 20)
        Me.DateTimePicker1.TabIndex = 46
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(444, 28)
        Me.btnFind.Name = ResourceStrings.aced(51102)
        Me.btnFind.Size = New System.Drawing.Size(67, 23)
        Me.btnFind.TabIndex = 57
        Me.btnFind.Text = ResourceStrings.aced(329412)
        Me.btnFind.UseVisualStyleBackColor = True
        Me.btnFind.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Location = New System.Drawing.Point(305, 3)
        Me.btnEdit.Name = ResourceStrings.aced(329424)
        Me.btnEdit.Size = New System.Drawing.Size(142, 23)
        Me.btnEdit.TabIndex = 56
        Me.btnEdit.Text = ResourceStrings.aced(329442)
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(453, 3)
        Me.btnDelete.Name = ResourceStrings.aced(329472)
        Me.btnDelete.Size = New System.Drawing.Size(142, 23)
        Me.btnDelete.TabIndex = 55
        Me.btnDelete.Text = ResourceStrings.aced(329494)
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(371, 28)
        Me.Button4.Name = ResourceStrings.aced(15524)
        Me.Button4.Size = New System.Drawing.Size(67, 23)
        Me.Button4.TabIndex = 54
        Me.Button4.Text = ResourceStrings.aced(329528)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(160, 3)
        Me.Button3.Name = ResourceStrings.aced(15918)
        Me.Button3.Size = New System.Drawing.Size(142, 23)
        Me.Button3.TabIndex = 53
        Me.Button3.Text = ResourceStrings.aced(329542)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(595, 3)
        Me.Button2.Name = ResourceStrings.aced(15948)
        Me.Button2.Size = New System.Drawing.Size(194, 23)
        Me.Button2.TabIndex = 52
        Me.Button2.Text = ResourceStrings.aced(329570)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {ResourceStrings.aced(12050), ResourceStrings.aced(20990), ResourceStrings.aced(20996), ResourceStrings.aced(21002), ResourceStrings.aced(11878), ResourceStrings.aced(21008), ResourceStrings.aced(21014), ResourceStrings.aced(21020), ResourceStrings.aced(21026), ResourceStrings.aced(11884), ResourceStrings.aced(21032), ResourceStrings.aced(21040), ResourceStrings.aced(167296), ResourceStrings.aced(167304), ResourceStrings.aced(11892), ResourceStrings.aced(167312), ResourceStrings.aced(167320), ResourceStrings.aced(167328), ResourceStrings.aced(167336), ResourceStrings.aced(11900), ResourceStrings.aced(167344), ResourceStrings.aced(167352), ResourceStrings.aced(167360), ResourceStrings.aced(167368), ResourceStrings.aced(11908), ResourceStrings.aced(167376), ResourceStrings.aced(167384), ResourceStrings.aced(167392), ResourceStrings.aced(167400), ResourceStrings.aced(20774)})
        Me.ComboBox1.Location = New System.Drawing.Point(641, 31)
        Me.ComboBox1.Name = ResourceStrings.aced(20122)
        Me.ComboBox1.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox1.TabIndex = 48
        '
        'cal
        '
        Me.cal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cal.AppointmentMenuStrip = Me.ContextMenuStrip2
        Me.cal.AvailableResolutions = ComponentGo.Calendars.HoursResolutions.Half
        Me.cal.BehaviorsOptions = CType(378, ComponentGo.Calendars.BehaviorOptions)
        Me.cal.CalendarVersion = 1
        Me.cal.DateLabelFormat = ResourceStrings.aced(329628)
        Me.cal.DaysLabelColor = System.Drawing.Color.LightSkyBlue
        Me.cal.DaysLabelColorSecond = System.Drawing.Color.Cyan
        Me.cal.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cal.FreeDay = ComponentGo.Calendars.FreeDays.None
        Me.cal.FreeHourColor = System.Drawing.Color.DarkGray
        Me.cal.HoursLabelColor = System.Drawing.Color.LightSkyBlue
        Me.cal.HoursLabelColorSecond = System.Drawing.Color.DodgerBlue
        Me.cal.HoursResolution = ComponentGo.Calendars.HoursResolutions.Half
        Me.cal.ImageList = Me.imageList1
        Me.cal.LineColor = System.Drawing.Color.Black
        Me.cal.Location = New System.Drawing.Point(2, 74)
        Me.cal.MaxDate = New System.DateTime(2050, 1, 1, 0, 0, 0, 0)
        Me.cal.MinDate = New System.DateTime(2009, 1, 1, 0, 0, 0, 0)
        Me.cal.Name = ResourceStrings.aced(329658)
        Me.cal.ResourcesLabelColor = System.Drawing.Color.Cyan
        Me.cal.ResourcesLabelColorSecond = System.Drawing.Color.DarkCyan
        Me.cal.Size = New System.Drawing.Size(812, 448)
        Me.cal.TabIndex = 17
        Me.cal.ToolTipMode = ComponentGo.Calendars.ToolTipMode.Standard
        Me.cal.WorkHourBegin = System.TimeSpan.Parse(ResourceStrings.aced(329668))
        Me.cal.WorkHourColor = System.Drawing.Color.LightCoral
        Me.cal.WorkHourColorSecond = System.Drawing.Color.LightCoral
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditEmployeeTimeOffToolStripMenuItem, Me.DeleteEmployeeTimeOffToolStripMenuItem})
        Me.ContextMenuStrip2.Name = ResourceStrings.aced(329688)
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(213, 48)
        '
        'EditEmployeeTimeOffToolStripMenuItem
        '
        Me.EditEmployeeTimeOffToolStripMenuItem.Name = ResourceStrings.aced(329726)
        Me.EditEmployeeTimeOffToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.EditEmployeeTimeOffToolStripMenuItem.Text = ResourceStrings.aced(329802)
        '
        'DeleteEmployeeTimeOffToolStripMenuItem
        '
        Me.DeleteEmployeeTimeOffToolStripMenuItem.Name = ResourceStrings.aced(329850)
        Me.DeleteEmployeeTimeOffToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.DeleteEmployeeTimeOffToolStripMenuItem.Text = ResourceStrings.aced(279726)
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject(ResourceStrings.aced(327816)), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Yellow
        Me.imageList1.Images.SetKeyName(0, ResourceStrings.aced(327856))
        Me.imageList1.Images.SetKeyName(1, ResourceStrings.aced(327860))
        Me.imageList1.Images.SetKeyName(2, ResourceStrings.aced(327864))
        Me.imageList1.Images.SetKeyName(3, ResourceStrings.aced(327868))
        Me.imageList1.Images.SetKeyName(4, ResourceStrings.aced(323436))
        Me.imageList1.Images.SetKeyName(5, ResourceStrings.aced(327872))
        Me.imageList1.Images.SetKeyName(6, ResourceStrings.aced(327864))
        '
        'EmpPanel
        '
        Me.EmpPanel.Controls.Add(Me.clEmp)
        Me.EmpPanel.Controls.Add(Me.Button7)
        Me.EmpPanel.Controls.Add(Me.Button6)
        Me.EmpPanel.Controls.Add(Me.Button1)
        Me.EmpPanel.Controls.Add(Label7)
        Me.EmpPanel.Location = New System.Drawing.Point(417, 74)
        Me.EmpPanel.Name = ResourceStrings.aced(329930)
        Me.EmpPanel.Size = New System.Drawing.Size(385, 152)
        Me.EmpPanel.TabIndex = 48
        Me.EmpPanel.Visible = False
        '
        'clEmp
        '
        Me.clEmp.CheckBoxes = True
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.StateImageIndex = 0
        Me.clEmp.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9})
        Me.clEmp.LargeImageList = Me.imageList1
        Me.clEmp.Location = New System.Drawing.Point(3, 24)
        Me.clEmp.Name = ResourceStrings.aced(329950)
        Me.clEmp.Size = New System.Drawing.Size(379, 96)
        Me.clEmp.TabIndex = 46
        Me.clEmp.UseCompatibleStateImageBehavior = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(89, 126)
        Me.Button7.Name = ResourceStrings.aced(135664)
        Me.Button7.Size = New System.Drawing.Size(69, 20)
        Me.Button7.TabIndex = 48
        Me.Button7.Text = ResourceStrings.aced(44118)
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(14, 126)
        Me.Button6.Name = ResourceStrings.aced(126164)
        Me.Button6.Size = New System.Drawing.Size(69, 20)
        Me.Button6.TabIndex = 47
        Me.Button6.Text = ResourceStrings.aced(137848)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(313, 126)
        Me.Button1.Name = ResourceStrings.aced(1250)
        Me.Button1.Size = New System.Drawing.Size(69, 20)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = ResourceStrings.aced(31568)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = ResourceStrings.aced(3234)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 525)
        Me.StatusStrip1.Name = ResourceStrings.aced(118412)
        Me.StatusStrip1.Size = New System.Drawing.Size(814, 22)
        Me.StatusStrip1.TabIndex = 49
        Me.StatusStrip1.Text = ResourceStrings.aced(118412)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = ResourceStrings.aced(329964)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(312, 17)
        Me.ToolStripStatusLabel1.Text = ResourceStrings.aced(330010)
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.aced(2978), ResourceStrings.aced(17884), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.aced(17922), ResourceStrings.aced(17922)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(17938), ResourceStrings.aced(17938))})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = ResourceStrings.aced(17972)
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = ResourceStrings.aced(278602)
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = ResourceStrings.aced(18478)
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17938), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(17938)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17938), System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpScheduleAdapter
        '
        Me.EmpScheduleAdapter.DeleteCommand = Me.OleDbCommand2
        Me.EmpScheduleAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.EmpScheduleAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmpScheduleAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.aced(2978), ResourceStrings.aced(279374), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.aced(31582), ResourceStrings.aced(31582)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(17922), ResourceStrings.aced(17922)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(25226), ResourceStrings.aced(25226)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(18758), ResourceStrings.aced(18758)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(31592), ResourceStrings.aced(31592)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(330122), ResourceStrings.aced(330122))})})
        Me.EmpScheduleAdapter.UpdateCommand = Me.OleDbCommand6
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString(ResourceStrings.aced(39382))
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31856), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(31582), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31884), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31952), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(25226), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31986), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(25226), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(19090), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(18758), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(19124), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(18758), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(330140), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(330122), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(330172), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(330122), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = ResourceStrings.aced(330208)
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17922), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(17922)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(25226), System.Data.OleDb.OleDbType.[Date], 0, ResourceStrings.aced(25226)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18758), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(18758)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31592), System.Data.OleDb.OleDbType.LongVarWChar, 0, ResourceStrings.aced(31592)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(330122), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(330122))})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = ResourceStrings.aced(330418)
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString(ResourceStrings.aced(31802))
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17922), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(17922)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(25226), System.Data.OleDb.OleDbType.[Date], 0, ResourceStrings.aced(25226)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18758), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(18758)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31592), System.Data.OleDb.OleDbType.LongVarWChar, 0, ResourceStrings.aced(31592)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(330122), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(330122)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31856), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(31582), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31884), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31952), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(25226), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31986), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(25226), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(19090), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(18758), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(19124), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(18758), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(330140), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(330122), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(330172), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(330122), System.Data.DataRowVersion.Original, Nothing)})
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = ResourceStrings.aced(756)
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmpScheduleBindingSource
        '
        Me.EmpScheduleBindingSource.DataMember = ResourceStrings.aced(279374)
        Me.EmpScheduleBindingSource.DataSource = Me.SolvaRex
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = ResourceStrings.aced(330572)
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection2
        '
        'OleDbConnection2
        '
        Me.OleDbConnection2.ConnectionString = ResourceStrings.aced(3234)
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = ResourceStrings.aced(330838)
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17922), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(17922)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(16290), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(16290)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(37138), System.Data.OleDb.OleDbType.[Date], 0, ResourceStrings.aced(37138)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(37204), System.Data.OleDb.OleDbType.[Date], 0, ResourceStrings.aced(37204)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331170), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331170)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331190), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331190)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331206), System.Data.OleDb.OleDbType.[Boolean], 0, ResourceStrings.aced(331206)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331222), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331222)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331246), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331246))})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString(ResourceStrings.aced(49306))
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(17922), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(17922)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(16290), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.aced(16290)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(37138), System.Data.OleDb.OleDbType.[Date], 0, ResourceStrings.aced(37138)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(37204), System.Data.OleDb.OleDbType.[Date], 0, ResourceStrings.aced(37204)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331170), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331170)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331190), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331190)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331206), System.Data.OleDb.OleDbType.[Boolean], 0, ResourceStrings.aced(331206)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331222), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331222)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331246), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.aced(331246)), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31856), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(31582), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31884), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331266), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(16290), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331290), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(16290), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(45396), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37138), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(45432), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37138), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331318), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37204), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331350), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37204), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331386), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331170), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331420), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331170), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331458), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331190), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331488), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331190), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331522), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331206), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331552), System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331206), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331586), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331222), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331624), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331222), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331666), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331246), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331700), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331246), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString(ResourceStrings.aced(48140))
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31856), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(31582), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(31884), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331266), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(16290), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331290), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(16290), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(45396), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37138), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(45432), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37138), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331318), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37204), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331350), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(37204), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331386), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331170), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331420), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331170), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331458), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331190), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331488), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331190), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331522), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331206), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331552), System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331206), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331586), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331222), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331624), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331222), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331666), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331246), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.aced(331700), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.aced(331246), System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpWorkschedAdapter
        '
        Me.EmpWorkschedAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpWorkschedAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpWorkschedAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpWorkschedAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.aced(2978), ResourceStrings.aced(331738), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.aced(31582), ResourceStrings.aced(31582)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(17922), ResourceStrings.aced(17922)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(16290), ResourceStrings.aced(16290)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(37138), ResourceStrings.aced(37138)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(37204), ResourceStrings.aced(37204)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(331170), ResourceStrings.aced(331170)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(331190), ResourceStrings.aced(331190)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(331206), ResourceStrings.aced(331206)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(331222), ResourceStrings.aced(331222)), New System.Data.Common.DataColumnMapping(ResourceStrings.aced(331246), ResourceStrings.aced(331246))})})
        Me.EmpWorkschedAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'EmployeeScheduleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(814, 547)
        Me.Controls.Add(Me.EmpPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cal)
        Me.Name = ResourceStrings.aced(331772)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.aced(331798)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.EmpPanel.ResumeLayout(False)
        Me.EmpPanel.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmpScheduleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents cal As ComponentGo.Calendars.DailyCalendar
    Friend WithEvents EmpPanel As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents clEmp As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents SolvaRex As SolvaRexDataSet
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpScheduleAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpScheduleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmpHrs As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection2 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpWorkschedAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteEmployeeTimeOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditEmployeeTimeOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnleft As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
End Class
End Namespace
