Namespace ClientSms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmsBlastForm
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SmsBlastForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TotalLabel = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.ClientDataGridView2 = New System.Windows.Forms.DataGridView
        Me.btn_close = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblTextBalance = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbStart = New System.Windows.Forms.TextBox
        Me.tbEnd = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.lblSelected = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.SmsBlastMsgtBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.SMSMsgTextBox = New System.Windows.Forms.TextBox
        Me.SMSTextBox = New System.Windows.Forms.TextBox
        Me.SMSComboBox = New System.Windows.Forms.ComboBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FullNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Phone3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReferredName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Visits = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Firstin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lastin2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmpName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientDataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.SmsBlastMsgtBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'TotalLabel
        '
        Me.TotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(562, 393)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(134, 20)
        Me.TotalLabel.TabIndex = 86
        Me.TotalLabel.Text = "Total is: 38,000"
        '
        'Button23
        '
        Me.Button23.AutoSize = True
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(144, 428)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(124, 25)
        Me.Button23.TabIndex = 85
        Me.Button23.Text = "Select None"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.AutoSize = True
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(9, 428)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(124, 25)
        Me.Button25.TabIndex = 84
        Me.Button25.Text = "Select All"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'ClientDataGridView2
        '
        Me.ClientDataGridView2.AllowUserToAddRows = False
        Me.ClientDataGridView2.AllowUserToDeleteRows = False
        Me.ClientDataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClientDataGridView2.AutoGenerateColumns = False
        Me.ClientDataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CT, Me.FullNameDataGridViewTextBoxColumn, Me.Phone3, Me.ReferredName, Me.Visits, Me.Firstin, Me.Lastin2, Me.EmpName, Me.CheckedDataGridViewCheckBoxColumn})
        Me.ClientDataGridView2.DataSource = Me.ClientBindingSource
        Me.ClientDataGridView2.Location = New System.Drawing.Point(12, 12)
        Me.ClientDataGridView2.Name = "ClientDataGridView2"
        Me.ClientDataGridView2.Size = New System.Drawing.Size(840, 370)
        Me.ClientDataGridView2.TabIndex = 83
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.AutoSize = True
        Me.btn_close.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_close.ForeColor = System.Drawing.Color.Red
        Me.btn_close.Location = New System.Drawing.Point(756, 6)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(103, 30)
        Me.btn_close.TabIndex = 87
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(264, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 30)
        Me.Button1.TabIndex = 88
        Me.Button1.Text = "Send"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.AutoSize = True
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button27.Location = New System.Drawing.Point(342, 6)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(217, 30)
        Me.Button27.TabIndex = 90
        Me.Button27.Text = "Configure Auto Dialer Settings"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.AutoSize = True
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button22.Location = New System.Drawing.Point(565, 6)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(186, 30)
        Me.Button22.TabIndex = 89
        Me.Button22.Text = "Send the Last Message"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblTextBalance)
        Me.Panel3.Controls.Add(Me.btn_close)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Button27)
        Me.Panel3.Controls.Add(Me.Button22)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 564)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 41)
        Me.Panel3.TabIndex = 91
        '
        'lblTextBalance
        '
        Me.lblTextBalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTextBalance.AutoSize = True
        Me.lblTextBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextBalance.ForeColor = System.Drawing.Color.Green
        Me.lblTextBalance.Location = New System.Drawing.Point(3, 20)
        Me.lblTextBalance.Name = "lblTextBalance"
        Me.lblTextBalance.Size = New System.Drawing.Size(206, 16)
        Me.lblTextBalance.TabIndex = 55
        Me.lblTextBalance.Text = "ready to send                            "
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(352, 435)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(437, 18)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 56
        Me.ProgressBar1.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(261, 393)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 20)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "to"
        '
        'tbStart
        '
        Me.tbStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStart.Location = New System.Drawing.Point(196, 390)
        Me.tbStart.Name = "tbStart"
        Me.tbStart.Size = New System.Drawing.Size(59, 26)
        Me.tbStart.TabIndex = 94
        Me.tbStart.Text = "0"
        Me.tbStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbEnd
        '
        Me.tbEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEnd.Location = New System.Drawing.Point(294, 390)
        Me.tbEnd.Name = "tbEnd"
        Me.tbEnd.Size = New System.Drawing.Size(59, 26)
        Me.tbEnd.TabIndex = 95
        Me.tbEnd.Text = "0"
        Me.tbEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(9, 388)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(181, 30)
        Me.Button2.TabIndex = 96
        Me.Button2.Text = "Select From to"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblSelected
        '
        Me.lblSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSelected.AutoSize = True
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.Location = New System.Drawing.Point(357, 393)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(165, 20)
        Me.lblSelected.TabIndex = 97
        Me.lblSelected.Text = "# of Rows Selected"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(11, 77)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(244, 13)
        Me.Label44.TabIndex = 99
        Me.Label44.Text = "Click the option to add the ""Full Name""   "
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(10, 7)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(147, 24)
        Me.Label43.TabIndex = 98
        Me.Label43.Text = "VARs Examples"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.BindingNavigator1)
        Me.Panel1.Controls.Add(Me.SMSMsgTextBox)
        Me.Panel1.Controls.Add(Me.SMSTextBox)
        Me.Panel1.Controls.Add(Me.SMSComboBox)
        Me.Panel1.Controls.Add(Me.Button24)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Location = New System.Drawing.Point(7, 459)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(845, 102)
        Me.Panel1.TabIndex = 105
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        ' The new row becomes the current one (Mono's BindingSource.AddNew over a DataView leaves the position where it was).
        AddHandler Me.BindingNavigatorAddNewItem.Click, Sub() Me.SmsBlastMsgtBindingSource.MoveLast()
        Me.BindingNavigator1.BindingSource = Me.SmsBlastMsgtBindingSource
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorDeleteItem, Me.BindingNavigatorAddNewItem, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.BindingNavigator1.Location = New System.Drawing.Point(399, 10)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(328, 25)
        Me.BindingNavigator1.TabIndex = 110
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(100, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add New"
        '
        'SmsBlastMsgtBindingSource
        '
        Me.SmsBlastMsgtBindingSource.DataMember = "SmsBlastMsgt"
        Me.SmsBlastMsgtBindingSource.DataSource = Me.SolvaRex
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(86, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripButton1.Text = "Save Changes"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'SMSMsgTextBox
        '
        Me.SMSMsgTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SmsBlastMsgtBindingSource, "SmsMsg", True))
        Me.SMSMsgTextBox.Location = New System.Drawing.Point(10, 38)
        Me.SMSMsgTextBox.MaxLength = 160
        Me.SMSMsgTextBox.Multiline = True
        Me.SMSMsgTextBox.Name = "SMSMsgTextBox"
        Me.SMSMsgTextBox.Size = New System.Drawing.Size(828, 36)
        Me.SMSMsgTextBox.TabIndex = 109
        '
        'SMSTextBox
        '
        Me.SMSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SmsBlastMsgtBindingSource, "SmsDescription", True))
        Me.SMSTextBox.Location = New System.Drawing.Point(163, 10)
        Me.SMSTextBox.Name = "SMSTextBox"
        Me.SMSTextBox.Size = New System.Drawing.Size(209, 20)
        Me.SMSTextBox.TabIndex = 108
        '
        'SMSComboBox
        '
        Me.SMSComboBox.DataSource = Me.SmsBlastMsgtBindingSource
        Me.SMSComboBox.DisplayMember = "SmsDescription"
        Me.SMSComboBox.FormattingEnabled = True
        Me.SMSComboBox.Location = New System.Drawing.Point(163, 10)
        Me.SMSComboBox.Name = "SMSComboBox"
        Me.SMSComboBox.Size = New System.Drawing.Size(223, 21)
        Me.SMSComboBox.TabIndex = 107
        '
        'Button24
        '
        Me.Button24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button24.AutoSize = True
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.Blue
        Me.Button24.Location = New System.Drawing.Point(473, 72)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(297, 23)
        Me.Button24.TabIndex = 106
        Me.Button24.Text = "Add This VAR to the Text Message"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"%FULLNAME%", "%FIRSTNAME%", "%Mobile1%", "%Mobile2%", "%BALANCE%", "%LASTVISIT%"})
        Me.ComboBox1.Location = New System.Drawing.Point(268, 74)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(199, 21)
        Me.ComboBox1.TabIndex = 105
        '
        'CT
        '
        Me.CT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CT.FillWeight = 75.0!
        Me.CT.HeaderText = "#"
        Me.CT.Name = "CT"
        Me.CT.ReadOnly = True
        Me.CT.Width = 39
        '
        'FullNameDataGridViewTextBoxColumn
        '
        Me.FullNameDataGridViewTextBoxColumn.DataPropertyName = "FullName"
        Me.FullNameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.FullNameDataGridViewTextBoxColumn.Name = "FullNameDataGridViewTextBoxColumn"
        '
        'Phone3
        '
        Me.Phone3.DataPropertyName = "Phone3"
        Me.Phone3.HeaderText = "Mobile"
        Me.Phone3.Name = "Phone3"
        '
        'ReferredName
        '
        Me.ReferredName.DataPropertyName = "ReferredName"
        Me.ReferredName.HeaderText = "Notes"
        Me.ReferredName.Name = "ReferredName"
        '
        'Visits
        '
        Me.Visits.DataPropertyName = "Status"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Visits.DefaultCellStyle = DataGridViewCellStyle1
        Me.Visits.FillWeight = 50.0!
        Me.Visits.HeaderText = "Visits"
        Me.Visits.Name = "Visits"
        Me.Visits.Width = 50
        '
        'Firstin
        '
        Me.Firstin.DataPropertyName = "Firstin"
        DataGridViewCellStyle2.Format = "d"
        Me.Firstin.DefaultCellStyle = DataGridViewCellStyle2
        Me.Firstin.HeaderText = "Bill Date"
        Me.Firstin.Name = "Firstin"
        '
        'Lastin2
        '
        Me.Lastin2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Lastin2.DataPropertyName = "Lastin"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Lastin2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Lastin2.FillWeight = 44.27871!
        Me.Lastin2.HeaderText = "Last Visit"
        Me.Lastin2.Name = "Lastin2"
        Me.Lastin2.ReadOnly = True
        Me.Lastin2.Width = 74
        '
        'EmpName
        '
        Me.EmpName.DataPropertyName = "EmpName"
        Me.EmpName.HeaderText = "Stylist"
        Me.EmpName.Name = "EmpName"
        '
        'CheckedDataGridViewCheckBoxColumn
        '
        Me.CheckedDataGridViewCheckBoxColumn.DataPropertyName = "checked"
        Me.CheckedDataGridViewCheckBoxColumn.HeaderText = "Selected"
        Me.CheckedDataGridViewCheckBoxColumn.Name = "CheckedDataGridViewCheckBoxColumn"
        '
        'SmsBlastForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 605)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblSelected)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.tbEnd)
        Me.Controls.Add(Me.tbStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.ClientDataGridView2)
        Me.MinimizeBox = False
        Me.Name = "SmsBlastForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Text Marketing Message"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientDataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.SmsBlastMsgtBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents ClientDataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTextBalance As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbStart As System.Windows.Forms.TextBox
    Friend WithEvents tbEnd As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblSelected As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents SmsBlastMsgtBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SMSTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SMSComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SMSMsgTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FullNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReferredName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Visits As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Firstin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lastin2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
End Namespace
