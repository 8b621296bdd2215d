Namespace AppointmentApp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim APPT_EMPLabel As System.Windows.Forms.Label
        Dim ApptReqDateLabel As System.Windows.Forms.Label
        Dim APPT_TIMELabel As System.Windows.Forms.Label
        Dim APPT_NOTE1Label As System.Windows.Forms.Label
        Dim FullNameLabel As System.Windows.Forms.Label
        Dim NameLabel As System.Windows.Forms.Label
        Dim ServiceLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.FullAddressTextBox = New System.Windows.Forms.TextBox()
        Me.InetapptBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.btnAddClient = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ServReq1 = New System.Data.DataView()
        Me.ApptReqDateTextBox = New System.Windows.Forms.TextBox()
        Me.APPT_NOTE1TextBox = New System.Windows.Forms.TextBox()
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CSVWebFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckCloudApptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetIneAppDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullNameComboBox = New System.Windows.Forms.ComboBox()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.APPT_TIMETextBox = New System.Windows.Forms.TextBox()
        Me.APPT_EMPTextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DelBtn = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DragBox1 = New System.Windows.Forms.Label()
        Me.BookIT = New System.Windows.Forms.Button()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApptError = New System.Windows.Forms.ToolStripLabel()
        Me.ServReq5 = New System.Data.DataView()
        Me.ServReq4 = New System.Data.DataView()
        Me.ServReq3 = New System.Data.DataView()
        Me.ServReq2 = New System.Data.DataView()
        Me.InetapptDataGridView = New System.Windows.Forms.DataGridView()
        Me.StatImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.APPT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Service_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APPT_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APPT_TIME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APPT_EMP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AREACODE1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HMPHONE1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.ApptAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        APPT_EMPLabel = New System.Windows.Forms.Label()
        ApptReqDateLabel = New System.Windows.Forms.Label()
        APPT_TIMELabel = New System.Windows.Forms.Label()
        APPT_NOTE1Label = New System.Windows.Forms.Label()
        FullNameLabel = New System.Windows.Forms.Label()
        NameLabel = New System.Windows.Forms.Label()
        ServiceLabel = New System.Windows.Forms.Label()
        Me.TopPanel.SuspendLayout()
        CType(Me.InetapptBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServReq1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.ServReq5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServReq4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServReq3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServReq2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InetapptDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomPanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'APPT_EMPLabel
        '
        APPT_EMPLabel.AutoSize = True
        APPT_EMPLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APPT_EMPLabel.Location = New System.Drawing.Point(13, 165)
        APPT_EMPLabel.Name = "APPT_EMPLabel"
        APPT_EMPLabel.Size = New System.Drawing.Size(62, 13)
        APPT_EMPLabel.TabIndex = 20
        APPT_EMPLabel.Text = ""
        '
        'ApptReqDateLabel
        '
        ApptReqDateLabel.AutoSize = True
        ApptReqDateLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ApptReqDateLabel.Location = New System.Drawing.Point(240, 165)
        ApptReqDateLabel.Name = "ApptReqDateLabel"
        ApptReqDateLabel.Size = New System.Drawing.Size(103, 13)
        ApptReqDateLabel.TabIndex = 22
        ApptReqDateLabel.Text = ""
        '
        'APPT_TIMELabel
        '
        APPT_TIMELabel.AutoSize = True
        APPT_TIMELabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APPT_TIMELabel.Location = New System.Drawing.Point(501, 165)
        APPT_TIMELabel.Name = "APPT_TIMELabel"
        APPT_TIMELabel.Size = New System.Drawing.Size(103, 13)
        APPT_TIMELabel.TabIndex = 24
        APPT_TIMELabel.Text = ""
        '
        'APPT_NOTE1Label
        '
        APPT_NOTE1Label.AutoSize = True
        APPT_NOTE1Label.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        APPT_NOTE1Label.Location = New System.Drawing.Point(27, 225)
        APPT_NOTE1Label.Name = "APPT_NOTE1Label"
        APPT_NOTE1Label.Size = New System.Drawing.Size(44, 13)
        APPT_NOTE1Label.TabIndex = 31
        APPT_NOTE1Label.Text = ""
        '
        'FullNameLabel
        '
        FullNameLabel.AutoSize = True
        FullNameLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FullNameLabel.Location = New System.Drawing.Point(13, 30)
        FullNameLabel.Name = "FullNameLabel"
        FullNameLabel.Size = New System.Drawing.Size(139, 13)
        FullNameLabel.TabIndex = 51
        FullNameLabel.Text = ""
        '
        'NameLabel
        '
        NameLabel.AutoSize = True
        NameLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NameLabel.Location = New System.Drawing.Point(298, 75)
        NameLabel.Name = "NameLabel"
        NameLabel.Size = New System.Drawing.Size(65, 13)
        NameLabel.TabIndex = 52
        NameLabel.Text = ""
        '
        'ServiceLabel
        '
        ServiceLabel.AutoSize = True
        ServiceLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ServiceLabel.Location = New System.Drawing.Point(298, 115)
        ServiceLabel.Name = "ServiceLabel"
        ServiceLabel.Size = New System.Drawing.Size(60, 13)
        ServiceLabel.TabIndex = 53
        ServiceLabel.Text = ""
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(ServiceLabel)
        Me.TopPanel.Controls.Add(NameLabel)
        Me.TopPanel.Controls.Add(FullNameLabel)
        Me.TopPanel.Controls.Add(Me.FullAddressTextBox)
        Me.TopPanel.Controls.Add(Me.btnAddClient)
        Me.TopPanel.Controls.Add(Me.ComboBox1)
        Me.TopPanel.Controls.Add(Me.ApptReqDateTextBox)
        Me.TopPanel.Controls.Add(APPT_NOTE1Label)
        Me.TopPanel.Controls.Add(Me.APPT_NOTE1TextBox)
        Me.TopPanel.Controls.Add(Me.NameComboBox)
        Me.TopPanel.Controls.Add(Me.MenuStrip1)
        Me.TopPanel.Controls.Add(Me.FullNameComboBox)
        Me.TopPanel.Controls.Add(APPT_TIMELabel)
        Me.TopPanel.Controls.Add(Me.APPT_TIMETextBox)
        Me.TopPanel.Controls.Add(ApptReqDateLabel)
        Me.TopPanel.Controls.Add(APPT_EMPLabel)
        Me.TopPanel.Controls.Add(Me.APPT_EMPTextBox)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(666, 260)
        Me.TopPanel.TabIndex = 0
        '
        'FullAddressTextBox
        '
        Me.FullAddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InetapptBindingSource, "FullAddress", True))
        Me.FullAddressTextBox.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullAddressTextBox.Location = New System.Drawing.Point(16, 73)
        Me.FullAddressTextBox.Multiline = True
        Me.FullAddressTextBox.Name = "FullAddressTextBox"
        Me.FullAddressTextBox.ReadOnly = True
        Me.FullAddressTextBox.Size = New System.Drawing.Size(268, 84)
        Me.FullAddressTextBox.TabIndex = 50
        '
        'InetapptBindingSource
        '
        Me.InetapptBindingSource.DataMember = "inetappt"
        Me.InetapptBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnAddClient
        '
        Me.btnAddClient.AutoSize = True
        Me.btnAddClient.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddClient.ForeColor = System.Drawing.Color.Green
        Me.btnAddClient.Location = New System.Drawing.Point(301, 39)
        Me.btnAddClient.Name = "btnAddClient"
        Me.btnAddClient.Size = New System.Drawing.Size(165, 30)
        Me.btnAddClient.TabIndex = 43
        Me.btnAddClient.Text = ""
        Me.btnAddClient.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.ServReq1
        Me.ComboBox1.DisplayMember = "Description"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(301, 130)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(130, 21)
        Me.ComboBox1.TabIndex = 36
        Me.ComboBox1.ValueMember = "Service_ID"
        '
        'ServReq1
        '
        Me.ServReq1.Table = Me.SolvaRex.Service
        '
        'ApptReqDateTextBox
        '
        Me.ApptReqDateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InetapptBindingSource, "ApptReqDate", True))
        Me.ApptReqDateTextBox.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApptReqDateTextBox.ForeColor = System.Drawing.Color.Green
        Me.ApptReqDateTextBox.Location = New System.Drawing.Point(243, 178)
        Me.ApptReqDateTextBox.Name = "ApptReqDateTextBox"
        Me.ApptReqDateTextBox.ReadOnly = True
        Me.ApptReqDateTextBox.Size = New System.Drawing.Size(252, 29)
        Me.ApptReqDateTextBox.TabIndex = 33
        '
        'APPT_NOTE1TextBox
        '
        Me.APPT_NOTE1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InetapptBindingSource, "APPT_NOTE1", True))
        Me.APPT_NOTE1TextBox.Location = New System.Drawing.Point(102, 213)
        Me.APPT_NOTE1TextBox.Multiline = True
        Me.APPT_NOTE1TextBox.Name = "APPT_NOTE1TextBox"
        Me.APPT_NOTE1TextBox.ReadOnly = True
        Me.APPT_NOTE1TextBox.Size = New System.Drawing.Size(522, 43)
        Me.APPT_NOTE1TextBox.TabIndex = 32
        '
        'NameComboBox
        '
        Me.NameComboBox.DataSource = Me.EmployeeBindingSource
        Me.NameComboBox.DisplayMember = "Name"
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(301, 91)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(183, 21)
        Me.NameComboBox.TabIndex = 30
        Me.NameComboBox.ValueMember = "Emp_ID"
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CSVWebFileToolStripMenuItem, Me.CheckCloudApptsToolStripMenuItem, Me.ResetIneAppDataToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(666, 24)
        Me.MenuStrip1.TabIndex = 35
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CSVWebFileToolStripMenuItem
        '
        Me.CSVWebFileToolStripMenuItem.Name = "CSVWebFileToolStripMenuItem"
        Me.CSVWebFileToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.CSVWebFileToolStripMenuItem.Text = "WARNING CSV WEB FILE IMPORT!!!!"
        '
        'CheckCloudApptsToolStripMenuItem
        '
        Me.CheckCloudApptsToolStripMenuItem.Name = "CheckCloudApptsToolStripMenuItem"
        Me.CheckCloudApptsToolStripMenuItem.Size = New System.Drawing.Size(173, 20)
        Me.CheckCloudApptsToolStripMenuItem.Text = ""
        '
        'ResetIneAppDataToolStripMenuItem
        '
        Me.ResetIneAppDataToolStripMenuItem.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetIneAppDataToolStripMenuItem.Name = "ResetIneAppDataToolStripMenuItem"
        Me.ResetIneAppDataToolStripMenuItem.Size = New System.Drawing.Size(123, 20)
        Me.ResetIneAppDataToolStripMenuItem.Text = ""
        '
        'FullNameComboBox
        '
        Me.FullNameComboBox.DataSource = Me.ClientBindingSource
        Me.FullNameComboBox.DisplayMember = "FullName"
        Me.FullNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FullNameComboBox.FormattingEnabled = True
        Me.FullNameComboBox.Location = New System.Drawing.Point(16, 46)
        Me.FullNameComboBox.Name = "FullNameComboBox"
        Me.FullNameComboBox.Size = New System.Drawing.Size(268, 21)
        Me.FullNameComboBox.TabIndex = 27
        Me.FullNameComboBox.ValueMember = "Client_ID"
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'APPT_TIMETextBox
        '
        Me.APPT_TIMETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InetapptBindingSource, "APPT_TIME", True))
        Me.APPT_TIMETextBox.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APPT_TIMETextBox.ForeColor = System.Drawing.Color.Green
        Me.APPT_TIMETextBox.Location = New System.Drawing.Point(506, 178)
        Me.APPT_TIMETextBox.Name = "APPT_TIMETextBox"
        Me.APPT_TIMETextBox.ReadOnly = True
        Me.APPT_TIMETextBox.Size = New System.Drawing.Size(139, 29)
        Me.APPT_TIMETextBox.TabIndex = 25
        '
        'APPT_EMPTextBox
        '
        Me.APPT_EMPTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InetapptBindingSource, "APPT_EMP", True))
        Me.APPT_EMPTextBox.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APPT_EMPTextBox.Location = New System.Drawing.Point(16, 178)
        Me.APPT_EMPTextBox.Name = "APPT_EMPTextBox"
        Me.APPT_EMPTextBox.ReadOnly = True
        Me.APPT_EMPTextBox.Size = New System.Drawing.Size(219, 29)
        Me.APPT_EMPTextBox.TabIndex = 21
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.App.Resources.AppResources.dragtoappt
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(155, 58)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'DelBtn
        '
        Me.DelBtn.Enabled = False
        Me.DelBtn.Font = New System.Drawing.Font("", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelBtn.ForeColor = System.Drawing.Color.Red
        Me.DelBtn.Location = New System.Drawing.Point(375, 134)
        Me.DelBtn.Name = "DelBtn"
        Me.DelBtn.Size = New System.Drawing.Size(120, 60)
        Me.DelBtn.TabIndex = 54
        Me.DelBtn.Text = ""
        Me.DelBtn.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.DragBox1)
        Me.Panel1.Location = New System.Drawing.Point(16, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(157, 60)
        Me.Panel1.TabIndex = 49
        '
        'DragBox1
        '
        Me.DragBox1.AutoSize = True
        Me.DragBox1.BackColor = System.Drawing.Color.Transparent
        Me.DragBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DragBox1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DragBox1.Location = New System.Drawing.Point(11, 21)
        Me.DragBox1.Name = "DragBox1"
        Me.DragBox1.Size = New System.Drawing.Size(137, 18)
        Me.DragBox1.TabIndex = 44
        Me.DragBox1.Text = ""
        '
        'BookIT
        '
        Me.BookIT.AutoSize = True
        Me.BookIT.Enabled = False
        Me.BookIT.Font = New System.Drawing.Font("", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BookIT.ForeColor = System.Drawing.Color.Red
        Me.BookIT.Location = New System.Drawing.Point(223, 134)
        Me.BookIT.Name = "BookIT"
        Me.BookIT.Size = New System.Drawing.Size(120, 60)
        Me.BookIT.TabIndex = 41
        Me.BookIT.Text = ""
        Me.BookIT.UseVisualStyleBackColor = True
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BindingSource = Me.InetapptBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ApptError})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(666, 25)
        Me.BindingNavigator1.TabIndex = 28
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = ""
        Me.BindingNavigatorCountItem.ToolTipText = ""
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = ""
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = ""
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = ""
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = ""
        Me.BindingNavigatorPositionItem.ToolTipText = ""
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = ""
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = ""
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ApptError
        '
        Me.ApptError.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApptError.ForeColor = System.Drawing.Color.Red
        Me.ApptError.Name = "ApptError"
        Me.ApptError.Size = New System.Drawing.Size(0, 22)
        '
        'ServReq5
        '
        Me.ServReq5.Table = Me.SolvaRex.Service
        '
        'ServReq4
        '
        Me.ServReq4.Table = Me.SolvaRex.Service
        '
        'ServReq3
        '
        Me.ServReq3.Table = Me.SolvaRex.Service
        '
        'ServReq2
        '
        Me.ServReq2.Table = Me.SolvaRex.Service
        '
        'InetapptDataGridView
        '
        Me.InetapptDataGridView.AllowUserToAddRows = False
        Me.InetapptDataGridView.AllowUserToDeleteRows = False
        Me.InetapptDataGridView.AutoGenerateColumns = False
        Me.InetapptDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.InetapptDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StatImage, Me.APPT_NAME, Me.Service_Desc, Me.APPT_DATE, Me.APPT_TIME, Me.APPT_EMP, Me.AREACODE1DataGridViewTextBoxColumn, Me.HMPHONE1DataGridViewTextBoxColumn})
        Me.InetapptDataGridView.DataSource = Me.InetapptBindingSource
        Me.InetapptDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InetapptDataGridView.Location = New System.Drawing.Point(0, 260)
        Me.InetapptDataGridView.MultiSelect = False
        Me.InetapptDataGridView.Name = "InetapptDataGridView"
        Me.InetapptDataGridView.ReadOnly = True
        Me.InetapptDataGridView.RowHeadersVisible = False
        Me.InetapptDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InetapptDataGridView.Size = New System.Drawing.Size(666, 133)
        Me.InetapptDataGridView.TabIndex = 0
        '
        'StatImage
        '
        Me.StatImage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.StatImage.DataPropertyName = "StatImage"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle1.NullValue = resources.GetObject("DataGridViewCellStyle1.NullValue")
        Me.StatImage.DefaultCellStyle = DataGridViewCellStyle1
        Me.StatImage.HeaderText = ""
        Me.StatImage.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.StatImage.Name = "StatImage"
        Me.StatImage.ReadOnly = True
        Me.StatImage.Width = 5
        '
        'APPT_NAME
        '
        Me.APPT_NAME.DataPropertyName = "APPT_NAME"
        Me.APPT_NAME.HeaderText = "Name"
        Me.APPT_NAME.Name = "APPT_NAME"
        Me.APPT_NAME.ReadOnly = True
        '
        'Service_Desc
        '
        Me.Service_Desc.DataPropertyName = "Service_Desc"
        Me.Service_Desc.HeaderText = ""
        Me.Service_Desc.Name = "Service_Desc"
        Me.Service_Desc.ReadOnly = True
        '
        'APPT_DATE
        '
        Me.APPT_DATE.DataPropertyName = "APPT_DATE"
        Me.APPT_DATE.HeaderText = ""
        Me.APPT_DATE.Name = "APPT_DATE"
        Me.APPT_DATE.ReadOnly = True
        '
        'APPT_TIME
        '
        Me.APPT_TIME.DataPropertyName = "APPT_TIME"
        Me.APPT_TIME.HeaderText = ""
        Me.APPT_TIME.Name = "APPT_TIME"
        Me.APPT_TIME.ReadOnly = True
        '
        'APPT_EMP
        '
        Me.APPT_EMP.DataPropertyName = "APPT_EMP"
        Me.APPT_EMP.HeaderText = ""
        Me.APPT_EMP.Name = "APPT_EMP"
        Me.APPT_EMP.ReadOnly = True
        '
        'AREACODE1DataGridViewTextBoxColumn
        '
        Me.AREACODE1DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.AREACODE1DataGridViewTextBoxColumn.DataPropertyName = "AREA_CODE1"
        Me.AREACODE1DataGridViewTextBoxColumn.HeaderText = ""
        Me.AREACODE1DataGridViewTextBoxColumn.Name = "AREACODE1DataGridViewTextBoxColumn"
        Me.AREACODE1DataGridViewTextBoxColumn.ReadOnly = True
        Me.AREACODE1DataGridViewTextBoxColumn.Width = 82
        '
        'HMPHONE1DataGridViewTextBoxColumn
        '
        Me.HMPHONE1DataGridViewTextBoxColumn.DataPropertyName = "HM_PHONE1"
        Me.HMPHONE1DataGridViewTextBoxColumn.HeaderText = ""
        Me.HMPHONE1DataGridViewTextBoxColumn.Name = "HMPHONE1DataGridViewTextBoxColumn"
        Me.HMPHONE1DataGridViewTextBoxColumn.ReadOnly = True
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.Label1)
        Me.BottomPanel.Controls.Add(Me.PictureBox2)
        Me.BottomPanel.Controls.Add(Me.DelBtn)
        Me.BottomPanel.Controls.Add(Me.btn_close)
        Me.BottomPanel.Controls.Add(Me.Panel1)
        Me.BottomPanel.Controls.Add(Me.BookIT)
        Me.BottomPanel.Controls.Add(Me.BindingNavigator1)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 393)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(666, 206)
        Me.BottomPanel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.InetapptBindingSource, "StatMsg", True))
        Me.Label1.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(104, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(541, 100)
        Me.Label1.TabIndex = 54
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(15, 44)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 55
        Me.PictureBox2.TabStop = False
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.AutoSize = True
        Me.btn_close.Font = New System.Drawing.Font("", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_close.ForeColor = System.Drawing.Color.Red
        Me.btn_close.Location = New System.Drawing.Point(541, 134)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(120, 60)
        Me.btn_close.TabIndex = 18
        Me.btn_close.Text = ""
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'ApptAdapter
        '
        Me.ApptAdapter.ContinueUpdateOnError = True
        Me.ApptAdapter.DeleteCommand = Me.OleDbCommand6
        Me.ApptAdapter.InsertCommand = Me.OleDbCommand8
        Me.ApptAdapter.SelectCommand = Me.OleDbCommand9
        Me.ApptAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Appt", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID")})})
        Me.ApptAdapter.UpdateCommand = Me.OleDbCommand10
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = resources.GetString("OleDbCommand8.CommandText")
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        Me.OleDbCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"), _
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), _
            New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.LongVarWChar, 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.VarWChar, 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, "")})
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = resources.GetString("OleDbCommand9.CommandText")
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        '
        'OleDbCommand10
        '
        Me.OleDbCommand10.CommandText = resources.GetString("OleDbCommand10.CommandText")
        Me.OleDbCommand10.Connection = Me.OleDbConnection1
        Me.OleDbCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Client_ID"), _
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), _
            New System.Data.OleDb.OleDbParameter("Service_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Service_ID"), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.LongVarWChar, 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.VarWChar, 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Service_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing)})
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Name", "Name")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = ""
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, ""), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, True, Nothing), _
            New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Timer1
        '
        Me.Timer1.Interval = 900000
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        For Each statusColor As System.Drawing.Color In {System.Drawing.Color.Green, System.Drawing.Color.Red, System.Drawing.Color.Gold, System.Drawing.Color.Gray}
            Dim statusIcon As New System.Drawing.Bitmap(16, 16)
            System.Drawing.Graphics.FromImage(statusIcon).Clear(statusColor)
            Me.ImageList2.Images.Add(statusIcon)
        Next
        '
        'AppointmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 599)
        Me.ControlBox = False
        Me.Controls.Add(Me.InetapptDataGridView)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentForm"
        Me.Text = ""
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.InetapptBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServReq1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.ServReq5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServReq4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServReq3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServReq2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InetapptDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPanel.ResumeLayout(False)
        Me.BottomPanel.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents InetapptDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents InetapptBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents ApptAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents APPT_TIMETextBox As System.Windows.Forms.TextBox
    Friend WithEvents APPT_EMPTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FullNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents APPT_NOTE1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptReqDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CSVWebFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServReq5 As System.Data.DataView
    Friend WithEvents ServReq4 As System.Data.DataView
    Friend WithEvents ServReq3 As System.Data.DataView
    Friend WithEvents ServReq2 As System.Data.DataView
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ServReq1 As System.Data.DataView
    Friend WithEvents BookIT As System.Windows.Forms.Button
    Friend WithEvents DragBox1 As System.Windows.Forms.Label
    Friend WithEvents btnAddClient As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FullAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DelBtn As System.Windows.Forms.Button
    Friend WithEvents ApptError As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckCloudApptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetIneAppDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StatImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents APPT_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Service_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APPT_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APPT_TIME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APPT_EMP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AREACODE1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HMPHONE1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
