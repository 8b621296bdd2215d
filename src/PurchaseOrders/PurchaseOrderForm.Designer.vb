Imports System.Data.OleDb
Namespace PurchaseOrders
Partial Class PurchaseOrderForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderForm))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PODataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POClosed = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.POBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.PONumberTextBox = New System.Windows.Forms.TextBox
        Me.PODateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.DueDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.CloseDateDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.AddressTextBox = New System.Windows.Forms.TextBox
        Me.AmountTextBox = New System.Windows.Forms.TextBox
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.PODataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.RetailAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.RetailAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand
        Me.POItemBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.POItemEdit = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.RetailBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.RetailBindingSource1 = New System.Windows.Forms.BindingSource(Me._components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EditMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.EditMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.POItemDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.POItemView = New System.Windows.Forms.DataGridView
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewComboBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnItemEdit = New System.Windows.Forms.Button
        Me.Title = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewPurchaseOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeletePurchaseOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VendorComboBox = New System.Windows.Forms.ComboBox
        Me.CloseDateLabel = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.ShippingTextBox = New System.Windows.Forms.TextBox
        Me.rclicklbl = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.PrintBarcodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Dim Label2 As System.Windows.Forms.Label
        Dim PONumberLabel As System.Windows.Forms.Label
        Dim PODateLabel As System.Windows.Forms.Label
        Dim DueDateLabel As System.Windows.Forms.Label
        Dim AddressLabel As System.Windows.Forms.Label
        Dim AmountLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        PONumberLabel = New System.Windows.Forms.Label
        PODateLabel = New System.Windows.Forms.Label
        DueDateLabel = New System.Windows.Forms.Label
        AddressLabel = New System.Windows.Forms.Label
        AmountLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.PODataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.POItemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POItemEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditMenu.SuspendLayout()
        CType(Me.POItemView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(11, 47)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(44, 13)
        Label2.TabIndex = 3
        Label2.Text = "Vendor:"
        '
        'PONumberLabel
        '
        PONumberLabel.AutoSize = True
        PONumberLabel.Location = New System.Drawing.Point(11, 21)
        PONumberLabel.Name = "PONumberLabel"
        PONumberLabel.Size = New System.Drawing.Size(62, 13)
        PONumberLabel.TabIndex = 5
        PONumberLabel.Text = "PO Number:"
        '
        'PODateLabel
        '
        PODateLabel.AutoSize = True
        PODateLabel.Location = New System.Drawing.Point(364, 15)
        PODateLabel.Name = "PODateLabel"
        PODateLabel.Size = New System.Drawing.Size(48, 13)
        PODateLabel.TabIndex = 7
        PODateLabel.Text = "PO Date:"
        '
        'DueDateLabel
        '
        DueDateLabel.AutoSize = True
        DueDateLabel.Location = New System.Drawing.Point(364, 41)
        DueDateLabel.Name = "DueDateLabel"
        DueDateLabel.Size = New System.Drawing.Size(56, 13)
        DueDateLabel.TabIndex = 9
        DueDateLabel.Text = "Due Date:"
        '
        'AddressLabel
        '
        AddressLabel.AutoSize = True
        AddressLabel.Location = New System.Drawing.Point(11, 74)
        AddressLabel.Name = "AddressLabel"
        AddressLabel.Size = New System.Drawing.Size(48, 13)
        AddressLabel.TabIndex = 15
        AddressLabel.Text = "Address:"
        '
        'AmountLabel
        '
        AmountLabel.AutoSize = True
        AmountLabel.Location = New System.Drawing.Point(409, 99)
        AmountLabel.Name = "AmountLabel"
        AmountLabel.Size = New System.Drawing.Size(46, 13)
        AmountLabel.TabIndex = 17
        AmountLabel.Text = "Amount:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(407, 76)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(51, 13)
        Label1.TabIndex = 29
        Label1.Text = "Shipping:"
        '
        'PODataGridView
        '
        Me.PODataGridView.AllowUserToAddRows = False
        Me.PODataGridView.AllowUserToDeleteRows = False
        Me.PODataGridView.AutoGenerateColumns = False
        Me.PODataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.POClosed, Me.DataGridViewTextBoxColumn6})
        Me.PODataGridView.DataSource = Me.POBindingSource
        Me.PODataGridView.Location = New System.Drawing.Point(12, 52)
        Me.PODataGridView.Name = "PODataGridView"
        Me.PODataGridView.ReadOnly = True
        Me.PODataGridView.Size = New System.Drawing.Size(760, 130)
        Me.PODataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Vendor"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Vendor"
        Me.DataGridViewTextBoxColumn2.Name = "Vendor"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "PONumber"
        Me.DataGridViewTextBoxColumn3.HeaderText = "PO Invoice #"
        Me.DataGridViewTextBoxColumn3.Name = "PONumber"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PODate"
        Me.DataGridViewTextBoxColumn4.HeaderText = "PO Date"
        Me.DataGridViewTextBoxColumn4.Name = "PODate"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DueDate"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Due Date"
        Me.DataGridViewTextBoxColumn5.Name = "DueDate"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'POClosed
        '
        Me.POClosed.DataPropertyName = "PO_Close"
        Me.POClosed.HeaderText = "Closed"
        Me.POClosed.Name = "PO Closed"
        Me.POClosed.ReadOnly = True
        Me.POClosed.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CloseDate"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Date Closed"
        Me.DataGridViewTextBoxColumn6.Name = "DateClosed"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'POBindingSource
        '
        Me.POBindingSource.DataMember = "POMaster"
        Me.POBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PONumberTextBox
        '
        Me.PONumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.POBindingSource, "PONumber", True))
        Me.PONumberTextBox.Location = New System.Drawing.Point(79, 18)
        Me.PONumberTextBox.Name = "PONumberTextBox"
        Me.PONumberTextBox.Size = New System.Drawing.Size(252, 20)
        Me.PONumberTextBox.TabIndex = 6
        '
        'PODateDateTimePicker
        '
        Me.PODateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.POBindingSource, "PODate", True))
        Me.PODateDateTimePicker.Location = New System.Drawing.Point(432, 11)
        Me.PODateDateTimePicker.Name = "PODateDateTimePicker"
        Me.PODateDateTimePicker.Size = New System.Drawing.Size(234, 20)
        Me.PODateDateTimePicker.TabIndex = 8
        '
        'DueDateDateTimePicker
        '
        Me.DueDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.POBindingSource, "DueDate", True))
        Me.DueDateDateTimePicker.Location = New System.Drawing.Point(432, 37)
        Me.DueDateDateTimePicker.Name = "DueDateDateTimePicker"
        Me.DueDateDateTimePicker.Size = New System.Drawing.Size(234, 20)
        Me.DueDateDateTimePicker.TabIndex = 10
        '
        'CloseDateDateTimePicker
        '
        Me.CloseDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.POBindingSource, "CloseDate", True))
        Me.CloseDateDateTimePicker.Enabled = False
        Me.CloseDateDateTimePicker.Location = New System.Drawing.Point(432, 124)
        Me.CloseDateDateTimePicker.Name = "CloseDateDateTimePicker"
        Me.CloseDateDateTimePicker.Size = New System.Drawing.Size(234, 20)
        Me.CloseDateDateTimePicker.TabIndex = 12
        Me.CloseDateDateTimePicker.Visible = False
        '
        'AddressTextBox
        '
        Me.AddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.POBindingSource, "Address", True))
        Me.AddressTextBox.Location = New System.Drawing.Point(79, 71)
        Me.AddressTextBox.Multiline = True
        Me.AddressTextBox.Name = "AddressTextBox"
        Me.AddressTextBox.Size = New System.Drawing.Size(252, 60)
        Me.AddressTextBox.TabIndex = 16
        '
        'AmountTextBox
        '
        Me.AmountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.POBindingSource, "Amount", True))
        Me.AmountTextBox.Location = New System.Drawing.Point(490, 92)
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.ReadOnly = True
        Me.AmountTextBox.Size = New System.Drawing.Size(96, 20)
        Me.AmountTextBox.TabIndex = 18
        Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.BindingSource = Me.POBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ToolStripSeparator1, Me.ToolStripButton1})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 620)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(897, 32)
        Me.BindingNavigator1.TabIndex = 19
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorAddNewItem.ForeColor = System.Drawing.Color.Green
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(97, 29)
        Me.BindingNavigatorAddNewItem.Text = "Add New"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 29)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 32)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 32)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 29)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 32)
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorDeleteItem.ForeColor = System.Drawing.Color.Blue
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(84, 29)
        Me.BindingNavigatorDeleteItem.Text = "Delete PO"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 32)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Red
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(94, 29)
        Me.ToolStripButton1.Text = "Delete Line"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 188)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Clear Quantity"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM PO WHERE IsActive = True"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO PO (Vendor_ID, Vendor, PONumber, PODate, DueDate, Address, Amount, Shipping, PO_Close, CloseDate, org_id) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Vendor_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Vendor_ID"), New System.Data.OleDb.OleDbParameter("Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, "Vendor"), New System.Data.OleDb.OleDbParameter("PONumber", System.Data.OleDb.OleDbType.VarWChar, 0, "PONumber"), New System.Data.OleDb.OleDbParameter("PODate", System.Data.OleDb.OleDbType.[Date], 0, "PODate"), New System.Data.OleDb.OleDbParameter("DueDate", System.Data.OleDb.OleDbType.[Date], 0, "DueDate"), New System.Data.OleDb.OleDbParameter("Address", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Address"), New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"), New System.Data.OleDb.OleDbParameter("Shipping", System.Data.OleDb.OleDbType.Currency, 0, "Shipping"), New System.Data.OleDb.OleDbParameter("PO_Close", System.Data.OleDb.OleDbType.[Boolean], 0, "PO_Close"), New System.Data.OleDb.OleDbParameter("CloseDate", System.Data.OleDb.OleDbType.[Date], 0, "CloseDate"), New System.Data.OleDb.OleDbParameter("org_id", System.Data.OleDb.OleDbType.[Integer], 0, "org_id")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Vendor_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Vendor_ID"), New System.Data.OleDb.OleDbParameter("Vendor", System.Data.OleDb.OleDbType.VarWChar, 0, "Vendor"), New System.Data.OleDb.OleDbParameter("PONumber", System.Data.OleDb.OleDbType.VarWChar, 0, "PONumber"), New System.Data.OleDb.OleDbParameter("PODate", System.Data.OleDb.OleDbType.[Date], 0, "PODate"), New System.Data.OleDb.OleDbParameter("DueDate", System.Data.OleDb.OleDbType.[Date], 0, "DueDate"), New System.Data.OleDb.OleDbParameter("Address", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Address"), New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"), New System.Data.OleDb.OleDbParameter("Shipping", System.Data.OleDb.OleDbType.Currency, 0, "Shipping"), New System.Data.OleDb.OleDbParameter("PO_Close", System.Data.OleDb.OleDbType.[Boolean], 0, "PO_Close"), New System.Data.OleDb.OleDbParameter("CloseDate", System.Data.OleDb.OleDbType.[Date], 0, "CloseDate"), New System.Data.OleDb.OleDbParameter("org_id", System.Data.OleDb.OleDbType.[Integer], 0, "org_id"), New System.Data.OleDb.OleDbParameter("Original_PO_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PO_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PO_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PO_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'PODataAdapter
        '
        Me.PODataAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.PODataAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.PODataAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.PODataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "POMaster")})
        Me.PODataAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'RetailAdapter
        '
        Me.RetailAdapter.DeleteCommand = Me.OleDbCommand1
        Me.RetailAdapter.SelectCommand = Me.OleDbCommand3
        Me.RetailAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id", "Id"), New System.Data.Common.DataColumnMapping("Retail", "Retail"), New System.Data.Common.DataColumnMapping("Abr", "Abr")})})
        Me.RetailAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM Retail WHERE (Id = ?) AND (Abr = ?) AND (Retail = ?)"
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Abr", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Abr", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT * FROM Retail ORDER BY Retail"
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Retail", System.Data.OleDb.OleDbType.VarWChar, 0, "Retail"), New System.Data.OleDb.OleDbParameter("Abr", System.Data.OleDb.OleDbType.VarWChar, 0, "Abr"), New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Abr", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Abr", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.DataPropertyName = "Id"
        Me.DataGridViewComboBoxColumn1.HeaderText = "Retail"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        '
        'RetailAdapter1
        '
        Me.RetailAdapter1.DeleteCommand = Me.OleDbCommand2
        Me.RetailAdapter1.SelectCommand = Me.OleDbCommand5
        Me.RetailAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id", "Id"), New System.Data.Common.DataColumnMapping("Retail", "Retail"), New System.Data.Common.DataColumnMapping("Abr", "Abr")})})
        Me.RetailAdapter1.UpdateCommand = Me.OleDbCommand6
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "DELETE FROM Retail WHERE (Id = ?) AND (Abr = ?) AND (Retail = ?)"
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Abr", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Abr", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "SELECT * FROM Retail ORDER BY Retail"
        Me.OleDbCommand5.Connection = Me.OleDbConnection1
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Retail", System.Data.OleDb.OleDbType.VarWChar, 0, "Retail"), New System.Data.OleDb.OleDbParameter("Abr", System.Data.OleDb.OleDbType.VarWChar, 0, "Abr"), New System.Data.OleDb.OleDbParameter("Original_Id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Abr", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Abr", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Abr", System.Data.DataRowVersion.Original, Nothing)})
        '
        'POItemBindingSource
        '
        Me.POItemBindingSource.DataMember = "POMaster_POItem"
        Me.POItemBindingSource.DataSource = Me.POBindingSource
        '
        'POItemEdit
        '
        Me.POItemEdit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.POItemEdit.AutoGenerateColumns = False
        Me.POItemEdit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn19})
        Me.POItemEdit.ContextMenuStrip = Me.EditMenu
        Me.POItemEdit.DataSource = Me.POItemBindingSource
        Me.POItemEdit.Location = New System.Drawing.Point(14, 171)
        Me.POItemEdit.MultiSelect = False
        Me.POItemEdit.Name = "POItemEdit"
        Me.POItemEdit.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.POItemEdit.Size = New System.Drawing.Size(838, 226)
        Me.POItemEdit.TabIndex = 21
        Me.POItemEdit.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Retail_ID"
        Me.DataGridViewTextBoxColumn18.DataSource = Me.RetailBindingSource
        Me.DataGridViewTextBoxColumn18.DisplayMember = "Part_Number"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Retail Id"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn18.ValueMember = "Retail_ID"
        Me.DataGridViewTextBoxColumn18.Width = 91
        '
        'RetailBindingSource
        '
        Me.RetailBindingSource.DataMember = "Retail"
        Me.RetailBindingSource.DataSource = Me.SolvaRex
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Retail_ID"
        Me.DataGridViewTextBoxColumn17.DataSource = Me.RetailBindingSource1
        Me.DataGridViewTextBoxColumn17.DisplayMember = "Description"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Abr"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn17.ValueMember = "Retail_ID"
        Me.DataGridViewTextBoxColumn17.Width = 85
        '
        'RetailBindingSource1
        '
        Me.RetailBindingSource1.DataMember = "Retail"
        Me.RetailBindingSource1.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "QtyOrdered"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn11.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "QtyReceived"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn12.HeaderText = "Quantity Received"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Price"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "C2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn13.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "ExtendedPrice"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "C2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn19.HeaderText = "Extended Cost"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'EditMenu
        '
        Me.EditMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditMenuItem1})
        Me.EditMenu.Name = "ContextMenuStrip1"
        Me.EditMenu.Size = New System.Drawing.Size(127, 26)
        '
        'EditMenuItem1
        '
        Me.EditMenuItem1.Name = "EditMenuItem1"
        Me.EditMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.EditMenuItem1.Tag = "0"
        Me.EditMenuItem1.Text = "Edit Item"
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM POItem WHERE IsActive = True"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO POItem (PO_ID, Retail_ID, Part_Number, Description, QtyOrdered, QtyReceived, Price, ExtendedPrice) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PO_ID", System.Data.OleDb.OleDbType.[Integer], 0, "PO_ID"), New System.Data.OleDb.OleDbParameter("Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Retail_ID"), New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("QtyOrdered", System.Data.OleDb.OleDbType.[Double], 0, "QtyOrdered"), New System.Data.OleDb.OleDbParameter("QtyReceived", System.Data.OleDb.OleDbType.[Double], 0, "QtyReceived"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("ExtendedPrice", System.Data.OleDb.OleDbType.Currency, 0, "ExtendedPrice")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("PO_ID", System.Data.OleDb.OleDbType.[Integer], 0, "PO_ID"), New System.Data.OleDb.OleDbParameter("Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Retail_ID"), New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("QtyOrdered", System.Data.OleDb.OleDbType.[Double], 0, "QtyOrdered"), New System.Data.OleDb.OleDbParameter("QtyReceived", System.Data.OleDb.OleDbType.[Double], 0, "QtyReceived"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("ExtendedPrice", System.Data.OleDb.OleDbType.Currency, 0, "ExtendedPrice"), New System.Data.OleDb.OleDbParameter("Original_POItem_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "POItem_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_POItem_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "POItem_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'POItemDataAdapter
        '
        Me.POItemDataAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.POItemDataAdapter.InsertCommand = Me.OleDbInsertCommand2
        Me.POItemDataAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.POItemDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "POItem")})
        Me.POItemDataAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'POItemView
        '
        Me.POItemView.AllowUserToAddRows = False
        Me.POItemView.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.POItemView.AutoGenerateColumns = False
        Me.POItemView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn2, Me.DataGridViewComboBoxColumn3, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn20})
        Me.POItemView.ContextMenuStrip = Me.EditMenu
        Me.POItemView.DataSource = Me.POItemBindingSource
        Me.POItemView.Location = New System.Drawing.Point(14, 171)
        Me.POItemView.Name = "POItemView"
        Me.POItemView.ReadOnly = True
        Me.POItemView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.POItemView.Size = New System.Drawing.Size(838, 227)
        Me.POItemView.TabIndex = 22
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewComboBoxColumn2.DataPropertyName = "Part_Number"
        Me.DataGridViewComboBoxColumn2.HeaderText = "Retail Id"
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.ReadOnly = True
        Me.DataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn2.Width = 91
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewComboBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewComboBoxColumn3.HeaderText = "Abr"
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        Me.DataGridViewComboBoxColumn3.ReadOnly = True
        Me.DataGridViewComboBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn3.Width = 85
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "QtyOrdered"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn1.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "QtyReceived"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn9.HeaderText = "Quantity Received"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Price"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "C2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn10.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "ExtendedPrice"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "C2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn20.HeaderText = "Extended Cost"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'btnItemEdit
        '
        Me.btnItemEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnItemEdit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnItemEdit.Location = New System.Drawing.Point(772, 76)
        Me.btnItemEdit.Name = "btnItemEdit"
        Me.btnItemEdit.Size = New System.Drawing.Size(82, 56)
        Me.btnItemEdit.TabIndex = 23
        Me.btnItemEdit.Text = "Edit Item"
        Me.btnItemEdit.UseVisualStyleBackColor = True
        '
        'Title
        '
        Me.Title.AutoSize = True
        Me.Title.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(57, 24)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(252, 25)
        Me.Title.TabIndex = 24
        Me.Title.Text = "NEW PURCHASE ORDER"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PurchaseOrderToolStripMenuItem, Me.PrintBarcodesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(897, 24)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PurchaseOrderToolStripMenuItem
        '
        Me.PurchaseOrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewPurchaseOrderToolStripMenuItem, Me.DeletePurchaseOrderToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.PurchaseOrderToolStripMenuItem.Name = "PurchaseOrderToolStripMenuItem"
        Me.PurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.PurchaseOrderToolStripMenuItem.Text = "Purchase Order"
        '
        'NewPurchaseOrderToolStripMenuItem
        '
        Me.NewPurchaseOrderToolStripMenuItem.Name = "NewPurchaseOrderToolStripMenuItem"
        Me.NewPurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.NewPurchaseOrderToolStripMenuItem.Text = "New Purchase Order"
        '
        'DeletePurchaseOrderToolStripMenuItem
        '
        Me.DeletePurchaseOrderToolStripMenuItem.Name = "DeletePurchaseOrderToolStripMenuItem"
        Me.DeletePurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.DeletePurchaseOrderToolStripMenuItem.Text = "Delete Purchase Order"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.CloseToolStripMenuItem.Text = "Close Purchase Order"
        '
        'VendorComboBox
        '
        Me.VendorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.POBindingSource, "Vendor", True))
        Me.VendorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.POBindingSource, "Vendor_ID", True))
        Me.VendorComboBox.DataSource = Me.SolvaRex
        Me.VendorComboBox.DisplayMember = "Vendor.Name"
        Me.VendorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VendorComboBox.FormattingEnabled = True
        Me.VendorComboBox.Location = New System.Drawing.Point(79, 44)
        Me.VendorComboBox.Name = "VendorComboBox"
        Me.VendorComboBox.Size = New System.Drawing.Size(252, 21)
        Me.VendorComboBox.TabIndex = 21
        Me.VendorComboBox.ValueMember = "Vendor.Vendor_ID"
        '
        'CloseDateLabel
        '
        Me.CloseDateLabel.AutoSize = True
        Me.CloseDateLabel.Location = New System.Drawing.Point(358, 130)
        Me.CloseDateLabel.Name = "CloseDateLabel"
        Me.CloseDateLabel.Size = New System.Drawing.Size(62, 13)
        Me.CloseDateLabel.TabIndex = 26
        Me.CloseDateLabel.Text = "Close Date:"
        Me.CloseDateLabel.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnUpdate)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Me.ShippingTextBox)
        Me.Panel1.Controls.Add(Me.rclicklbl)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.CloseDateLabel)
        Me.Panel1.Controls.Add(Me.VendorComboBox)
        Me.Panel1.Controls.Add(Me.btnItemEdit)
        Me.Panel1.Controls.Add(Me.AmountTextBox)
        Me.Panel1.Controls.Add(AmountLabel)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.POItemEdit)
        Me.Panel1.Controls.Add(Me.POItemView)
        Me.Panel1.Controls.Add(PONumberLabel)
        Me.Panel1.Controls.Add(Me.PONumberTextBox)
        Me.Panel1.Controls.Add(PODateLabel)
        Me.Panel1.Controls.Add(Me.PODateDateTimePicker)
        Me.Panel1.Controls.Add(DueDateLabel)
        Me.Panel1.Controls.Add(Me.DueDateDateTimePicker)
        Me.Panel1.Controls.Add(Me.CloseDateDateTimePicker)
        Me.Panel1.Controls.Add(AddressLabel)
        Me.Panel1.Controls.Add(Me.AddressTextBox)
        Me.Panel1.Location = New System.Drawing.Point(12, 217)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(861, 407)
        Me.Panel1.TabIndex = 27
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(592, 63)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(82, 55)
        Me.btnUpdate.TabIndex = 31
        Me.btnUpdate.Text = "Update PO"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'ShippingTextBox
        '
        Me.ShippingTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.POBindingSource, "Shipping", True))
        Me.ShippingTextBox.Location = New System.Drawing.Point(490, 69)
        Me.ShippingTextBox.Name = "ShippingTextBox"
        Me.ShippingTextBox.Size = New System.Drawing.Size(96, 20)
        Me.ShippingTextBox.TabIndex = 30
        Me.ShippingTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rclicklbl
        '
        Me.rclicklbl.AutoSize = True
        Me.rclicklbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rclicklbl.ForeColor = System.Drawing.Color.Green
        Me.rclicklbl.Location = New System.Drawing.Point(358, 148)
        Me.rclicklbl.Name = "rclicklbl"
        Me.rclicklbl.Size = New System.Drawing.Size(244, 13)
        Me.rclicklbl.TabIndex = 29
        Me.rclicklbl.Text = "Right click a Line Item below to edit the Line Item"
        Me.rclicklbl.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(770, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 55)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PrintBarcodesToolStripMenuItem
        '
        Me.PrintBarcodesToolStripMenuItem.Name = "PrintBarcodesToolStripMenuItem"
        Me.PrintBarcodesToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.PrintBarcodesToolStripMenuItem.Text = "Print Barcodes"
        '
        'PurchaseOrderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(897, 652)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PODataGridView)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "POMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Purchase Order"
        CType(Me.PODataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.POItemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POItemEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditMenu.ResumeLayout(False)
        CType(Me.POItemView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
