Namespace App.ClientMerge
Partial Class ClientMergeForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GetEmptyClientsbtn = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.ClientDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsAccount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SelectBtn = New System.Windows.Forms.Button()
        Me.DeselectBtn = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.BlankClientsTab = New System.Windows.Forms.TabPage()
        Me.MergeClientsTab = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnRemoveDupsBut1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GetMergeRecBtn = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ServiceHistoryDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Points = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PointsUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxnBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MergeClientGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Appt_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cellphone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cbIncludeAssigned = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SalesDate = New System.Windows.Forms.DateTimePicker()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FullNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmpNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PointBalanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbltotalLoyals = New System.Windows.Forms.Label()
        Me.btnGenerateLoyalty = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Loyalty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.InactiveDateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.InactiveRb2 = New System.Windows.Forms.RadioButton()
        Me.InactiveRb3 = New System.Windows.Forms.RadioButton()
        Me.InactiveRb1 = New System.Windows.Forms.RadioButton()
        Me.InactiveRb4 = New System.Windows.Forms.RadioButton()
        Me.InActiveCount = New System.Windows.Forms.Label()
        Me.cmdDeactivate = New System.Windows.Forms.Button()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.InActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InActiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InactiveRb5 = New System.Windows.Forms.RadioButton()
        Dim Label6 As System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.BlankClientsTab.SuspendLayout()
        Me.MergeClientsTab.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ServiceHistoryDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MergeClientGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(9, 315)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(90, 13)
        Label6.TabIndex = 19
        Label6.Text = "Client Comments:"
        '
        'GetEmptyClientsbtn
        '
        Me.GetEmptyClientsbtn.Location = New System.Drawing.Point(6, 422)
        Me.GetEmptyClientsbtn.Name = "GetEmptyClientsbtn"
        Me.GetEmptyClientsbtn.Size = New System.Drawing.Size(158, 54)
        Me.GetEmptyClientsbtn.TabIndex = 1
        Me.GetEmptyClientsbtn.Text = "Get Empty Client Names"
        Me.GetEmptyClientsbtn.UseVisualStyleBackColor = True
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
        'ClientDataGridView
        '
        Me.ClientDataGridView.AllowUserToAddRows = False
        Me.ClientDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClientDataGridView.AutoGenerateColumns = False
        Me.ClientDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ClientDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn16, Me.IsAccount, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34})
        Me.ClientDataGridView.DataSource = Me.ClientBindingSource
        Me.ClientDataGridView.Location = New System.Drawing.Point(6, 6)
        Me.ClientDataGridView.Name = "ClientDataGridView"
        Me.ClientDataGridView.Size = New System.Drawing.Size(834, 370)
        Me.ClientDataGridView.TabIndex = 3
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Checked"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Checked"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "FirstName"
        Me.DataGridViewTextBoxColumn23.HeaderText = "FirstName"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "MiddleName"
        Me.DataGridViewTextBoxColumn16.HeaderText = "MiddleName"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'IsAccount
        '
        Me.IsAccount.DataPropertyName = "IsAccount"
        Me.IsAccount.HeaderText = "Is Account"
        Me.IsAccount.Name = "IsAccount"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "address"
        Me.DataGridViewTextBoxColumn4.HeaderText = "address"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "city"
        Me.DataGridViewTextBoxColumn5.HeaderText = "city"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ClientState"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ClientState"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "zip"
        Me.DataGridViewTextBoxColumn7.HeaderText = "zip"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "email"
        Me.DataGridViewTextBoxColumn9.HeaderText = "email"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "phone"
        Me.DataGridViewTextBoxColumn11.HeaderText = "phone"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "fax"
        Me.DataGridViewTextBoxColumn13.HeaderText = "fax"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Contact"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Contact"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Cobrand"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cobrand"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Link"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Link"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Notes"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "PointBalance"
        Me.DataGridViewTextBoxColumn21.HeaderText = "PointBalance"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Loyalty"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Loyalty"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "DateCreated"
        Me.DataGridViewTextBoxColumn27.HeaderText = "DateCreated"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "UpdateConcurrency"
        Me.DataGridViewTextBoxColumn28.HeaderText = "UpdateConcurrency"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "DateLoyaltyGiven"
        Me.DataGridViewTextBoxColumn32.HeaderText = "DateLoyaltyGiven"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "LastModified_Date"
        Me.DataGridViewTextBoxColumn33.HeaderText = "LastModified_Date"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "LastModifiedBy"
        Me.DataGridViewTextBoxColumn34.HeaderText = "LastModifiedBy"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(810, 553)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Close"
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(222, 385)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 4
        '
        'SelectBtn
        '
        Me.SelectBtn.Location = New System.Drawing.Point(9, 382)
        Me.SelectBtn.Name = "SelectBtn"
        Me.SelectBtn.Size = New System.Drawing.Size(100, 19)
        Me.SelectBtn.TabIndex = 5
        Me.SelectBtn.Text = "Select All"
        Me.SelectBtn.UseVisualStyleBackColor = True
        '
        'DeselectBtn
        '
        Me.DeselectBtn.Location = New System.Drawing.Point(115, 382)
        Me.DeselectBtn.Name = "DeselectBtn"
        Me.DeselectBtn.Size = New System.Drawing.Size(100, 19)
        Me.DeselectBtn.TabIndex = 6
        Me.DeselectBtn.Text = "Deselect All"
        Me.DeselectBtn.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.BlankClientsTab)
        Me.TabControl1.Controls.Add(Me.MergeClientsTab)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(20, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(857, 508)
        Me.TabControl1.TabIndex = 7
        '
        'BlankClientsTab
        '
        Me.BlankClientsTab.Controls.Add(Me.ClientDataGridView)
        Me.BlankClientsTab.Controls.Add(Me.DeselectBtn)
        Me.BlankClientsTab.Controls.Add(Me.GetEmptyClientsbtn)
        Me.BlankClientsTab.Controls.Add(Me.SelectBtn)
        Me.BlankClientsTab.Controls.Add(Me.Label1)
        Me.BlankClientsTab.Location = New System.Drawing.Point(4, 22)
        Me.BlankClientsTab.Name = "BlankClientsTab"
        Me.BlankClientsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.BlankClientsTab.Size = New System.Drawing.Size(849, 482)
        Me.BlankClientsTab.TabIndex = 0
        Me.BlankClientsTab.Text = "Blank Clients"
        Me.BlankClientsTab.UseVisualStyleBackColor = True
        '
        'MergeClientsTab
        '
        Me.MergeClientsTab.AutoScroll = True
        Me.MergeClientsTab.Controls.Add(Me.Button1)
        Me.MergeClientsTab.Controls.Add(Me.Panel1)
        Me.MergeClientsTab.Controls.Add(Me.ServiceHistoryDataGridView)
        Me.MergeClientsTab.Controls.Add(Label6)
        Me.MergeClientsTab.Controls.Add(Me.NotesTextBox)
        Me.MergeClientsTab.Controls.Add(Me.Button2)
        Me.MergeClientsTab.Controls.Add(Me.MergeClientGridView)
        Me.MergeClientsTab.Controls.Add(Me.Label2)
        Me.MergeClientsTab.Controls.Add(Me.Label3)
        Me.MergeClientsTab.Location = New System.Drawing.Point(4, 22)
        Me.MergeClientsTab.Name = "MergeClientsTab"
        Me.MergeClientsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.MergeClientsTab.Size = New System.Drawing.Size(849, 482)
        Me.MergeClientsTab.TabIndex = 1
        Me.MergeClientsTab.Text = "Duplicate Clients"
        Me.MergeClientsTab.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(584, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(158, 39)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Get Duplicates Only"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnRemoveDupsBut1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.GetMergeRecBtn)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(637, 89)
        Me.Panel1.TabIndex = 17
        '
        'BtnRemoveDupsBut1
        '
        Me.BtnRemoveDupsBut1.Location = New System.Drawing.Point(414, 28)
        Me.BtnRemoveDupsBut1.Name = "BtnRemoveDupsBut1"
        Me.BtnRemoveDupsBut1.Size = New System.Drawing.Size(158, 39)
        Me.BtnRemoveDupsBut1.TabIndex = 18
        Me.BtnRemoveDupsBut1.Text = "Remove Selected Dups"
        Me.BtnRemoveDupsBut1.UseVisualStyleBackColor = True
        Me.BtnRemoveDupsBut1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(238, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 17
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 57)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(158, 30)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "Get All Clients"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GetMergeRecBtn
        '
        Me.GetMergeRecBtn.Location = New System.Drawing.Point(3, 6)
        Me.GetMergeRecBtn.Name = "GetMergeRecBtn"
        Me.GetMergeRecBtn.Size = New System.Drawing.Size(158, 47)
        Me.GetMergeRecBtn.TabIndex = 7
        Me.GetMergeRecBtn.Text = "Get Duplicate Records"
        Me.GetMergeRecBtn.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(167, 10)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(235, 17)
        Me.RadioButton1.TabIndex = 13
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Exact duplicates (Name, Phone or Address)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(423, 10)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(178, 17)
        Me.RadioButton3.TabIndex = 15
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Name only, then manual checking"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(167, 33)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(245, 17)
        Me.RadioButton2.TabIndex = 14
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Name is exact or reversed and one other item"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'ServiceHistoryDataGridView
        '
        Me.ServiceHistoryDataGridView.AllowUserToAddRows = False
        Me.ServiceHistoryDataGridView.AllowUserToDeleteRows = False
        Me.ServiceHistoryDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServiceHistoryDataGridView.AutoGenerateColumns = False
        Me.ServiceHistoryDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.TxnID, Me.Department, Me.EmpCode, Me.DataGridViewTextBoxColumn44, Me.Points, Me.PointsUsed})
        Me.ServiceHistoryDataGridView.DataSource = Me.TxnBindingSource
        Me.ServiceHistoryDataGridView.Location = New System.Drawing.Point(232, 323)
        Me.ServiceHistoryDataGridView.MultiSelect = False
        Me.ServiceHistoryDataGridView.Name = "ServiceHistoryDataGridView"
        Me.ServiceHistoryDataGridView.ReadOnly = True
        Me.ServiceHistoryDataGridView.RowHeadersWidth = 10
        Me.ServiceHistoryDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ServiceHistoryDataGridView.Size = New System.Drawing.Size(605, 153)
        Me.ServiceHistoryDataGridView.TabIndex = 41
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "TxnDate"
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn43.HeaderText = "Sale Date"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 75
        '
        'TxnID
        '
        Me.TxnID.DataPropertyName = "TxnID"
        Me.TxnID.HeaderText = "TxnID"
        Me.TxnID.Name = "TxnID"
        Me.TxnID.ReadOnly = True
        Me.TxnID.Visible = False
        '
        'Department
        '
        Me.Department.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Department.DataPropertyName = "Department"
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        '
        'EmpCode
        '
        Me.EmpCode.DataPropertyName = "EmpCode"
        Me.EmpCode.FillWeight = 50.0!
        Me.EmpCode.HeaderText = "Staff Member"
        Me.EmpCode.Name = "EmpCode"
        Me.EmpCode.ReadOnly = True
        Me.EmpCode.Width = 50
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "TotalAmount"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn44.HeaderText = "TotalAmount"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Width = 75
        '
        'Points
        '
        Me.Points.DataPropertyName = "Points"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Points.DefaultCellStyle = DataGridViewCellStyle3
        Me.Points.HeaderText = "Points"
        Me.Points.Name = "Points"
        Me.Points.ReadOnly = True
        Me.Points.Width = 75
        '
        'PointsUsed
        '
        Me.PointsUsed.DataPropertyName = "PointsUsed"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.PointsUsed.DefaultCellStyle = DataGridViewCellStyle4
        Me.PointsUsed.HeaderText = "Points Used"
        Me.PointsUsed.Name = "PointsUsed"
        Me.PointsUsed.ReadOnly = True
        Me.PointsUsed.Width = 70
        '
        'TxnBindingSource
        '
        Me.TxnBindingSource.AllowNew = False
        Me.TxnBindingSource.DataMember = "Transactions"
        Me.TxnBindingSource.DataSource = Me.SolvaRex
        '
        'NotesTextBox
        '
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Notes", True))
        Me.NotesTextBox.Location = New System.Drawing.Point(9, 331)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "NotesTextBox"
        Me.NotesTextBox.ReadOnly = True
        Me.NotesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.NotesTextBox.Size = New System.Drawing.Size(196, 143)
        Me.NotesTextBox.TabIndex = 20
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(443, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 42)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Just Clear All"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MergeClientGridView
        '
        Me.MergeClientGridView.AllowUserToAddRows = False
        Me.MergeClientGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MergeClientGridView.AutoGenerateColumns = False
        Me.MergeClientGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MergeClientGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn2, Me.Appt_ID, Me.DataGridViewTextBoxColumn1, Me.Cellphone, Me.DataGridViewTextBoxColumn3, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42})
        Me.MergeClientGridView.DataSource = Me.ClientBindingSource
        Me.MergeClientGridView.Location = New System.Drawing.Point(3, 101)
        Me.MergeClientGridView.MultiSelect = False
        Me.MergeClientGridView.Name = "MergeClientGridView"
        Me.MergeClientGridView.Size = New System.Drawing.Size(834, 208)
        Me.MergeClientGridView.TabIndex = 8
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "Checked"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Checked"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        '
        'Appt_ID
        '
        Me.Appt_ID.DataPropertyName = "Appt_ID"
        Me.Appt_ID.HeaderText = ""
        Me.Appt_ID.Name = "Appt_ID"
        Me.Appt_ID.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ClientName"
        Me.DataGridViewTextBoxColumn1.HeaderText = "MergeClientData"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'Cellphone
        '
        Me.Cellphone.DataPropertyName = "EmpName"
        Me.Cellphone.HeaderText = "fax"
        Me.Cellphone.Name = "EmpName"
        Me.Cellphone.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "FirstName"
        Me.DataGridViewTextBoxColumn3.HeaderText = "FirstName"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.DataPropertyName = "IsAccount"
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Is Account"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "MiddleName"
        DataGridViewCellStyle5.Format = "dd/MM/yyyy"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn29.HeaderText = "MiddleName"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "address"
        Me.DataGridViewTextBoxColumn8.HeaderText = "address"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "city"
        Me.DataGridViewTextBoxColumn10.HeaderText = "city"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ClientState"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ClientState"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "zip"
        Me.DataGridViewTextBoxColumn14.HeaderText = "zip"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "email"
        Me.DataGridViewTextBoxColumn19.HeaderText = "email"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "phone"
        Me.DataGridViewTextBoxColumn24.HeaderText = "phone"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "fax"
        Me.DataGridViewTextBoxColumn25.HeaderText = "fax"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Contact"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Contact"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Cobrand"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Cobrand"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Link"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Link"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Notes"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "PointBalance"
        Me.DataGridViewTextBoxColumn36.HeaderText = "PointBalance"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Loyalty"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Loyalty"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "DateCreated"
        Me.DataGridViewTextBoxColumn38.HeaderText = "DateCreated"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "UpdateConcurrency"
        Me.DataGridViewTextBoxColumn39.HeaderText = "UpdateConcurrency"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "DateLoyaltyGiven"
        Me.DataGridViewTextBoxColumn40.HeaderText = "DateLoyaltyGiven"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "LastModified_Date"
        Me.DataGridViewTextBoxColumn41.HeaderText = "LastModified_Date"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "LastModifiedBy"
        Me.DataGridViewTextBoxColumn42.HeaderText = "LastModifiedBy"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 372)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(6, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(460, 25)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "NOT FOR PRINCIPAL/ACCOUNT - Care of Principal/Account"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cbIncludeAssigned)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.SalesDate)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(849, 482)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "TYPE 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cbIncludeAssigned
        '
        Me.cbIncludeAssigned.AutoSize = True
        Me.cbIncludeAssigned.Checked = True
        Me.cbIncludeAssigned.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIncludeAssigned.ForeColor = System.Drawing.Color.Red
        Me.cbIncludeAssigned.Location = New System.Drawing.Point(17, 451)
        Me.cbIncludeAssigned.Name = "cbIncludeAssigned"
        Me.cbIncludeAssigned.Size = New System.Drawing.Size(222, 17)
        Me.cbIncludeAssigned.TabIndex = 18
        Me.cbIncludeAssigned.Text = "Include Clients Carer assigned On Sale"
        Me.cbIncludeAssigned.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(579, 426)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(158, 39)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = "Export to excel"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(343, 11)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(201, 17)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Include Clients with No Points Balance"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'SalesDate
        '
        Me.SalesDate.Enabled = False
        Me.SalesDate.Location = New System.Drawing.Point(343, 34)
        Me.SalesDate.Name = "SalesDate"
        Me.SalesDate.Size = New System.Drawing.Size(258, 20)
        Me.SalesDate.TabIndex = 10
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(17, 23)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(158, 47)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "List All Clients Not Seen This Period"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(123, 426)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 19)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Deselect All"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(17, 426)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 19)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Select All"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FullNameDataGridViewTextBoxColumn, Me.Address, Me.EmpNameDataGridViewTextBoxColumn, Me.PointBalanceDataGridViewTextBoxColumn, Me.CheckedDataGridViewCheckBoxColumn})
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.DataSource = Me.ClientBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(17, 76)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(720, 344)
        Me.DataGridView1.TabIndex = 0
        '
        'FullNameDataGridViewTextBoxColumn
        '
        Me.FullNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FullNameDataGridViewTextBoxColumn.DataPropertyName = "FirstName"
        Me.FullNameDataGridViewTextBoxColumn.HeaderText = "Client"
        Me.FullNameDataGridViewTextBoxColumn.Name = "FullNameDataGridViewTextBoxColumn"
        Me.FullNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Address
        '
        Me.Address.DataPropertyName = "address"
        Me.Address.HeaderText = "Address"
        Me.Address.Name = "address"
        Me.Address.ReadOnly = True
        Me.Address.Width = 150
        '
        'EmpNameDataGridViewTextBoxColumn
        '
        Me.EmpNameDataGridViewTextBoxColumn.DataPropertyName = "Cellphone"
        Me.EmpNameDataGridViewTextBoxColumn.HeaderText = "Cellphone"
        Me.EmpNameDataGridViewTextBoxColumn.Name = "EmpNameDataGridViewTextBoxColumn"
        Me.EmpNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.EmpNameDataGridViewTextBoxColumn.Width = 150
        '
        'PointBalanceDataGridViewTextBoxColumn
        '
        Me.PointBalanceDataGridViewTextBoxColumn.DataPropertyName = "PointBalance"
        Me.PointBalanceDataGridViewTextBoxColumn.HeaderText = "Point Balance"
        Me.PointBalanceDataGridViewTextBoxColumn.Name = "PointBalanceDataGridViewTextBoxColumn"
        Me.PointBalanceDataGridViewTextBoxColumn.ReadOnly = True
        Me.PointBalanceDataGridViewTextBoxColumn.Width = 75
        '
        'CheckedDataGridViewCheckBoxColumn
        '
        Me.CheckedDataGridViewCheckBoxColumn.DataPropertyName = "Checked"
        Me.CheckedDataGridViewCheckBoxColumn.HeaderText = "Checked"
        Me.CheckedDataGridViewCheckBoxColumn.Name = "CheckedDataGridViewCheckBoxColumn"
        Me.CheckedDataGridViewCheckBoxColumn.Width = 50
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbltotalLoyals)
        Me.TabPage2.Controls.Add(Me.btnGenerateLoyalty)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(849, 482)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "TYPE 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lbltotalLoyals
        '
        Me.lbltotalLoyals.AutoSize = True
        Me.lbltotalLoyals.Location = New System.Drawing.Point(259, 426)
        Me.lbltotalLoyals.Name = "lbltotalLoyals"
        Me.lbltotalLoyals.Size = New System.Drawing.Size(87, 13)
        Me.lbltotalLoyals.TabIndex = 24
        Me.lbltotalLoyals.Text = "Total Loyals Given:"
        '
        'btnGenerateLoyalty
        '
        Me.btnGenerateLoyalty.Enabled = False
        Me.btnGenerateLoyalty.Location = New System.Drawing.Point(472, 20)
        Me.btnGenerateLoyalty.Name = "btnGenerateLoyalty"
        Me.btnGenerateLoyalty.Size = New System.Drawing.Size(265, 47)
        Me.btnGenerateLoyalty.TabIndex = 23
        Me.btnGenerateLoyalty.Text = "Generate Reset Clients Loyalty (Give out Free Service and EmailsSMS Alerts)"
        Me.btnGenerateLoyalty.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(579, 423)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(158, 39)
        Me.Button8.TabIndex = 22
        Me.Button8.Text = "Export to excel"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(17, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(270, 47)
        Me.Button9.TabIndex = 21
        Me.Button9.Text = "CLICK TO SHOW CLIENTS WITH 12 PTS OR MORE THAT HAVE NOT BEEN GIVEN A FREE SERVICE"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(123, 423)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 19)
        Me.Button10.TabIndex = 20
        Me.Button10.Text = "Deselect All"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(17, 423)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 19)
        Me.Button11.TabIndex = 19
        Me.Button11.Text = "Select All"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.Loyalty, Me.DataGridViewCheckBoxColumn4})
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.DataSource = Me.ClientBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(17, 73)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(720, 344)
        Me.DataGridView2.TabIndex = 18
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "FirstName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Client"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Loyalty
        '
        Me.Loyalty.DataPropertyName = "Loyalty"
        Me.Loyalty.HeaderText = "Loyalty"
        Me.Loyalty.Name = "Loyalty"
        Me.Loyalty.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.DataPropertyName = "Checked"
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Checked"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Width = 50
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.InactiveRb5)
        Me.TabPage3.Controls.Add(Me.cmdDeactivate)
        Me.TabPage3.Controls.Add(Me.InActiveCount)
        Me.TabPage3.Controls.Add(Me.InactiveRb4)
        Me.TabPage3.Controls.Add(Me.InactiveRb3)
        Me.TabPage3.Controls.Add(Me.InactiveRb2)
        Me.TabPage3.Controls.Add(Me.InactiveDateTimePicker1)
        Me.TabPage3.Controls.Add(Me.InactiveRb1)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        Me.TabPage3.Controls.Add(Me.Button12)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(849, 482)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "TYPE 3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(730, 70)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(97, 27)
        Me.Button15.TabIndex = 11
        Me.Button15.Text = "Refresh"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.AutoGenerateColumns = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn5, Me.InActive, Me.DataGridViewTextBoxColumn45, Me.InActiveDate, Me.DataGridViewTextBoxColumn46, Me.DataGridViewCheckBoxColumn6, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64})
        Me.DataGridView3.DataSource = Me.ClientBindingSource
        Me.DataGridView3.Location = New System.Drawing.Point(3, 103)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(834, 336)
        Me.DataGridView3.TabIndex = 7
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(112, 454)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 19)
        Me.Button12.TabIndex = 9
        Me.Button12.Text = "Deselect All"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 454)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 19)
        Me.Button13.TabIndex = 8
        Me.Button13.Text = "Select All"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 554)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(689, 19)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 8
        '
        'InactiveDateTimePicker1
        '
        Me.InactiveDateTimePicker1.Location = New System.Drawing.Point(330, 40)
        Me.InactiveDateTimePicker1.Name = "InactiveDateTimePicker1"
        Me.InactiveDateTimePicker1.Size = New System.Drawing.Size(214, 20)
        Me.InactiveDateTimePicker1.TabIndex = 13
        '
        'InactiveRb2
        '
        Me.InactiveRb2.AutoSize = True
        Me.InactiveRb2.Location = New System.Drawing.Point(16, 40)
        Me.InactiveRb2.Name = "InactiveRb2"
        Me.InactiveRb2.Size = New System.Drawing.Size(263, 17)
        Me.InactiveRb2.TabIndex = 14
        Me.InactiveRb2.Text = "Find Clients who have been inactive since Date ->"
        Me.InactiveRb2.UseVisualStyleBackColor = True
        '
        'InactiveRb3
        '
        Me.InactiveRb3.AutoSize = True
        Me.InactiveRb3.Location = New System.Drawing.Point(590, 13)
        Me.InactiveRb3.Name = "InactiveRb3"
        Me.InactiveRb3.Size = New System.Drawing.Size(161, 17)
        Me.InactiveRb3.TabIndex = 15
        Me.InactiveRb3.Text = "Clients that have come back"
        Me.InactiveRb3.UseVisualStyleBackColor = True
        '
        'InactiveRb1
        '
        Me.InactiveRb1.AutoSize = True
        Me.InactiveRb1.Checked = True
        Me.InactiveRb1.Location = New System.Drawing.Point(16, 13)
        Me.InactiveRb1.Name = "InactiveRb1"
        Me.InactiveRb1.Size = New System.Drawing.Size(351, 17)
        Me.InactiveRb1.TabIndex = 12
        Me.InactiveRb1.TabStop = True
        Me.InactiveRb1.Text = "Find New Clients (Excluding Waiting list) not booked in the last 30 days"
        Me.InactiveRb1.UseVisualStyleBackColor = True
        '
        'InactiveRb4
        '
        Me.InactiveRb4.AutoSize = True
        Me.InactiveRb4.Location = New System.Drawing.Point(590, 36)
        Me.InactiveRb4.Name = "InactiveRb4"
        Me.InactiveRb4.Size = New System.Drawing.Size(172, 17)
        Me.InactiveRb4.TabIndex = 16
        Me.InactiveRb4.Text = "Clients that have a future appt"
        Me.InactiveRb4.UseVisualStyleBackColor = True
        '
        'InActiveCount
        '
        Me.InActiveCount.AutoSize = True
        Me.InActiveCount.Location = New System.Drawing.Point(293, 459)
        Me.InActiveCount.Name = "InActiveCount"
        Me.InActiveCount.Size = New System.Drawing.Size(0, 13)
        Me.InActiveCount.TabIndex = 18
        '
        'cmdDeactivate
        '
        Me.cmdDeactivate.Location = New System.Drawing.Point(684, 448)
        Me.cmdDeactivate.Name = "cmdDeactivate"
        Me.cmdDeactivate.Size = New System.Drawing.Size(153, 27)
        Me.cmdDeactivate.TabIndex = 19
        Me.cmdDeactivate.Text = "UPDATE - DUMMY BUTTON"
        Me.cmdDeactivate.UseVisualStyleBackColor = True
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.DataPropertyName = "Checked"
        Me.DataGridViewCheckBoxColumn5.HeaderText = "Checked"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'InActive
        '
        Me.InActive.DataPropertyName = "InActive"
        Me.InActive.HeaderText = "InActive"
        Me.InActive.Name = "InActive"
        Me.InActive.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "FirstName"
        Me.DataGridViewTextBoxColumn45.HeaderText = "FirstName"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'InActiveDate
        '
        Me.InActiveDate.DataPropertyName = "InActiveDate"
        Me.InActiveDate.HeaderText = "InActive Date"
        Me.InActiveDate.Name = "InActiveDate"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "MiddleName"
        Me.DataGridViewTextBoxColumn46.HeaderText = "MiddleName"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.DataPropertyName = "IsAccount"
        Me.DataGridViewCheckBoxColumn6.HeaderText = "Is Account"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "address"
        Me.DataGridViewTextBoxColumn47.HeaderText = "address"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "city"
        Me.DataGridViewTextBoxColumn48.HeaderText = "city"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "ClientState"
        Me.DataGridViewTextBoxColumn49.HeaderText = "ClientState"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "zip"
        Me.DataGridViewTextBoxColumn50.HeaderText = "zip"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "email"
        Me.DataGridViewTextBoxColumn51.HeaderText = "email"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "phone"
        Me.DataGridViewTextBoxColumn52.HeaderText = "phone"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "fax"
        Me.DataGridViewTextBoxColumn53.HeaderText = "fax"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "Contact"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Contact"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "Cobrand"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Cobrand"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "Link"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Link"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "Notes"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "PointBalance"
        Me.DataGridViewTextBoxColumn58.HeaderText = "PointBalance"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "Loyalty"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Loyalty"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "DateCreated"
        Me.DataGridViewTextBoxColumn60.HeaderText = "DateCreated"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "UpdateConcurrency"
        Me.DataGridViewTextBoxColumn61.HeaderText = "UpdateConcurrency"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "DateLoyaltyGiven"
        Me.DataGridViewTextBoxColumn62.HeaderText = "DateLoyaltyGiven"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "LastModified_Date"
        Me.DataGridViewTextBoxColumn63.HeaderText = "LastModified_Date"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "LastModifiedBy"
        Me.DataGridViewTextBoxColumn64.HeaderText = "LastModifiedBy"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        '
        'InactiveRb5
        '
        Me.InactiveRb5.AutoSize = True
        Me.InactiveRb5.Location = New System.Drawing.Point(16, 70)
        Me.InactiveRb5.Name = "InactiveRb5"
        Me.InactiveRb5.Size = New System.Drawing.Size(247, 17)
        Me.InactiveRb5.TabIndex = 20
        Me.InactiveRb5.Text = "Reset Inactivation Field for Selected Clients"
        Me.InactiveRb5.UseVisualStyleBackColor = True
        '
        'ClientMergeForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 588)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClientMergeForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Details Utilities"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.BlankClientsTab.ResumeLayout(False)
        Me.BlankClientsTab.PerformLayout()
        Me.MergeClientsTab.ResumeLayout(False)
        Me.MergeClientsTab.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ServiceHistoryDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MergeClientGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
