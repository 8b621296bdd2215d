Namespace PrePayServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServicePriceForm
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
        Me.components = New System.ComponentModel.Container()
        Dim idLabel As System.Windows.Forms.Label
        Dim PriceLabel As System.Windows.Forms.Label
        Dim DescriptionLabel As System.Windows.Forms.Label
        Dim CommisionCheckBoxLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim IsTimedServiceCheckBoxLabel As System.Windows.Forms.Label
        Dim ExpirationMonthsLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServicePriceForm))
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.PrePaysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrePaysBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddButton = New System.Windows.Forms.ToolStripButton()
        Me.Deletebutton = New System.Windows.Forms.ToolStripButton()
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ServiceQtyTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.PriceTextBox = New System.Windows.Forms.TextBox()
        Me.CommisionCheckBox = New System.Windows.Forms.CheckBox()
        Me.IsTimedServiceCheckBox = New System.Windows.Forms.CheckBox()
        Me.WaitHoursTextBox = New System.Windows.Forms.TextBox()
        Me.ExpirationMonthsTextBox = New System.Windows.Forms.TextBox()
        Me.WaitHoursPanel = New System.Windows.Forms.Panel()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.PrePayAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.ServiceAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TaxableCheckBox = New System.Windows.Forms.CheckBox()
        Me.TaxRatePanel = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        idLabel = New System.Windows.Forms.Label()
        PriceLabel = New System.Windows.Forms.Label()
        DescriptionLabel = New System.Windows.Forms.Label()
        CommisionCheckBoxLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        IsTimedServiceCheckBoxLabel = New System.Windows.Forms.Label()
        ExpirationMonthsLabel = New System.Windows.Forms.Label()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrePaysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrePaysBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrePaysBindingNavigator.SuspendLayout()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WaitHoursPanel.SuspendLayout()
        Me.TaxRatePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'idLabel
        '
        idLabel.AutoSize = True
        idLabel.Location = New System.Drawing.Point(97, 87)
        idLabel.Name = "idLabel"
        idLabel.Size = New System.Drawing.Size(65, 13)
        idLabel.TabIndex = 5
        idLabel.Text = "Description:"
        '
        'PriceLabel
        '
        PriceLabel.AutoSize = True
        PriceLabel.Location = New System.Drawing.Point(99, 24)
        PriceLabel.Name = "PriceLabel"
        PriceLabel.Size = New System.Drawing.Size(63, 13)
        PriceLabel.TabIndex = 7
        PriceLabel.Text = "SaleAmount:"
        '
        'DescriptionLabel
        '
        DescriptionLabel.AutoSize = True
        DescriptionLabel.Location = New System.Drawing.Point(128, 123)
        DescriptionLabel.Name = "DescriptionLabel"
        DescriptionLabel.Size = New System.Drawing.Size(34, 13)
        DescriptionLabel.TabIndex = 9
        DescriptionLabel.Text = "Price:"
        '
        'CommisionCheckBoxLabel
        '
        CommisionCheckBoxLabel.AutoSize = True
        CommisionCheckBoxLabel.Location = New System.Drawing.Point(4, 10)
        CommisionCheckBoxLabel.Name = "CommisionCheckBoxLabel"
        CommisionCheckBoxLabel.Size = New System.Drawing.Size(63, 13)
        CommisionCheckBoxLabel.TabIndex = 15
        CommisionCheckBoxLabel.Text = "Wait Hours:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(68, 317)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(94, 13)
        Label1.TabIndex = 17
        Label1.Text = "Expiration Months:"
        '
        'IsTimedServiceCheckBoxLabel
        '
        IsTimedServiceCheckBoxLabel.AutoSize = True
        IsTimedServiceCheckBoxLabel.Location = New System.Drawing.Point(99, 50)
        IsTimedServiceCheckBoxLabel.Name = "IsTimedServiceCheckBoxLabel"
        IsTimedServiceCheckBoxLabel.Size = New System.Drawing.Size(46, 13)
        IsTimedServiceCheckBoxLabel.TabIndex = 19
        IsTimedServiceCheckBoxLabel.Text = "Service"
        '
        'ExpirationMonthsLabel
        '
        ExpirationMonthsLabel.AutoSize = True
        ExpirationMonthsLabel.Location = New System.Drawing.Point(4, 10)
        ExpirationMonthsLabel.Name = "ExpirationMonthsLabel"
        ExpirationMonthsLabel.Size = New System.Drawing.Size(62, 13)
        ExpirationMonthsLabel.TabIndex = 15
        ExpirationMonthsLabel.Text = "Tax Rate %"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PrePaysBindingSource
        '
        Me.PrePaysBindingSource.DataMember = "PrePays"
        Me.PrePaysBindingSource.DataSource = Me.SolvaRex
        '
        'PrePaysBindingNavigator
        '
        Me.PrePaysBindingNavigator.AddNewItem = Nothing
        Me.PrePaysBindingNavigator.BindingSource = Me.PrePaysBindingSource
        Me.PrePaysBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.PrePaysBindingNavigator.DeleteItem = Nothing
        Me.PrePaysBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.PrePaysBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.AddButton, Me.Deletebutton})
        Me.PrePaysBindingNavigator.Location = New System.Drawing.Point(3, 359)
        Me.PrePaysBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.PrePaysBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.PrePaysBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.PrePaysBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.PrePaysBindingNavigator.Name = "PrePaysBindingNavigator"
        Me.PrePaysBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.PrePaysBindingNavigator.Size = New System.Drawing.Size(442, 25)
        Me.PrePaysBindingNavigator.TabIndex = 0
        Me.PrePaysBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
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
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'AddButton
        '
        Me.AddButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddButton.ForeColor = System.Drawing.Color.Green
        Me.AddButton.Image = CType(resources.GetObject("AddButton.Image"), System.Drawing.Image)
        Me.AddButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(123, 22)
        Me.AddButton.Text = "&Add New Line"
        '
        'Deletebutton
        '
        Me.Deletebutton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deletebutton.ForeColor = System.Drawing.Color.Blue
        Me.Deletebutton.Image = Global.App.Resources.AppResources.BuilderDialog_delete
        Me.Deletebutton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Deletebutton.Name = "Deletebutton"
        Me.Deletebutton.Size = New System.Drawing.Size(110, 22)
        Me.Deletebutton.Text = "&Delete Line"
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.DataMember = "Service"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex
        '
        'ServiceQtyTextBox
        '
        Me.ServiceQtyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaysBindingSource, "Count", True))
        Me.ServiceQtyTextBox.Location = New System.Drawing.Point(168, 84)
        Me.ServiceQtyTextBox.Name = "ServiceQtyTextBox"
        Me.ServiceQtyTextBox.Size = New System.Drawing.Size(57, 20)
        Me.ServiceQtyTextBox.TabIndex = 6
        Me.ServiceQtyTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaysBindingSource, "Description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(168, 21)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(243, 20)
        Me.DescriptionTextBox.TabIndex = 8
        '
        'PriceTextBox
        '
        Me.PriceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaysBindingSource, "Amount", True))
        Me.PriceTextBox.Location = New System.Drawing.Point(168, 120)
        Me.PriceTextBox.Name = "PriceTextBox"
        Me.PriceTextBox.Size = New System.Drawing.Size(69, 20)
        Me.PriceTextBox.TabIndex = 10
        Me.PriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CommisionCheckBox
        '
        Me.CommisionCheckBox.AutoSize = True
        Me.CommisionCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PrePaysBindingSource, "Commision", True))
        Me.CommisionCheckBox.Location = New System.Drawing.Point(111, 153)
        Me.CommisionCheckBox.Name = "CommisionCheckBox"
        Me.CommisionCheckBox.Size = New System.Drawing.Size(183, 17)
        Me.CommisionCheckBox.TabIndex = 12
        Me.CommisionCheckBox.Text = "Commision Check for Employees"
        Me.CommisionCheckBox.UseVisualStyleBackColor = True
        '
        'IsTimedServiceCheckBox
        '
        Me.IsTimedServiceCheckBox.AutoSize = True
        Me.IsTimedServiceCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PrePaysBindingSource, "IsTimedService", True))
        Me.IsTimedServiceCheckBox.Location = New System.Drawing.Point(111, 252)
        Me.IsTimedServiceCheckBox.Name = "IsTimedServiceCheckBox"
        Me.IsTimedServiceCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.IsTimedServiceCheckBox.TabIndex = 14
        Me.IsTimedServiceCheckBox.Text = "Is Timed Service"
        Me.IsTimedServiceCheckBox.UseVisualStyleBackColor = True
        '
        'WaitHoursTextBox
        '
        Me.WaitHoursTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaysBindingSource, "WaitPeriod", True))
        Me.WaitHoursTextBox.Location = New System.Drawing.Point(73, 7)
        Me.WaitHoursTextBox.Name = "WaitHoursTextBox"
        Me.WaitHoursTextBox.Size = New System.Drawing.Size(45, 20)
        Me.WaitHoursTextBox.TabIndex = 16
        Me.WaitHoursTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExpirationMonthsTextBox
        '
        Me.ExpirationMonthsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaysBindingSource, "ExpirationMonths", True))
        Me.ExpirationMonthsTextBox.Location = New System.Drawing.Point(168, 314)
        Me.ExpirationMonthsTextBox.Name = "ExpirationMonthsTextBox"
        Me.ExpirationMonthsTextBox.Size = New System.Drawing.Size(49, 20)
        Me.ExpirationMonthsTextBox.TabIndex = 18
        Me.ExpirationMonthsTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WaitHoursPanel
        '
        Me.WaitHoursPanel.Controls.Add(CommisionCheckBoxLabel)
        Me.WaitHoursPanel.Controls.Add(Me.WaitHoursTextBox)
        Me.WaitHoursPanel.Enabled = False
        Me.WaitHoursPanel.Location = New System.Drawing.Point(131, 268)
        Me.WaitHoursPanel.Name = "WaitHoursPanel"
        Me.WaitHoursPanel.Size = New System.Drawing.Size(206, 33)
        Me.WaitHoursPanel.TabIndex = 21
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT id, ServiceID, Count, Amount, Description, Commision, IsTimedService, WaitPeri" & _
    "od, ExpirationMonths, Taxable, TaxRate FROM PrePays"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO PrePays(ServiceID, Count, Amount, Description, Commision, IsTimedServ" & _
    "ice, WaitPeriod, ExpirationMonths, Taxable, TaxRate) VALUES (?, ?, ?, ?, ?, ?, ?" & _
    ", ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, "ServiceID"), New System.Data.OleDb.OleDbParameter("Count", System.Data.OleDb.OleDbType.[Integer], 0, "Count"), New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Commision", System.Data.OleDb.OleDbType.[Boolean], 0, "Commision"), New System.Data.OleDb.OleDbParameter("IsTimedService", System.Data.OleDb.OleDbType.[Boolean], 0, "IsTimedService"), New System.Data.OleDb.OleDbParameter("WaitPeriod", System.Data.OleDb.OleDbType.[Integer], 0, "WaitPeriod"), New System.Data.OleDb.OleDbParameter("ExpirationMonths", System.Data.OleDb.OleDbType.[Integer], 0, "ExpirationMonths"), New System.Data.OleDb.OleDbParameter("Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, "Taxable"), New System.Data.OleDb.OleDbParameter("TaxRate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Current, Nothing)})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, "ServiceID"), New System.Data.OleDb.OleDbParameter("Count", System.Data.OleDb.OleDbType.[Integer], 0, "Count"), New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Commision", System.Data.OleDb.OleDbType.[Boolean], 0, "Commision"), New System.Data.OleDb.OleDbParameter("IsTimedService", System.Data.OleDb.OleDbType.[Boolean], 0, "IsTimedService"), New System.Data.OleDb.OleDbParameter("WaitPeriod", System.Data.OleDb.OleDbType.[Integer], 0, "WaitPeriod"), New System.Data.OleDb.OleDbParameter("ExpirationMonths", System.Data.OleDb.OleDbType.[Integer], 0, "ExpirationMonths"), New System.Data.OleDb.OleDbParameter("Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, "Taxable"), New System.Data.OleDb.OleDbParameter("TaxRate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServiceID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Count", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Count", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Commision", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Commision", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Commision", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Commision", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_IsTimedService", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsTimedService", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_IsTimedService", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTimedService", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_WaitPeriod", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WaitPeriod", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_WaitPeriod", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WaitPeriod", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ExpirationMonths", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ExpirationMonths", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ExpirationMonths", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ExpirationMonths", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Taxable", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_TaxRate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_TaxRate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServiceID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Count", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Count", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Commision", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Commision", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Commision", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Commision", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_IsTimedService", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsTimedService", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_IsTimedService", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsTimedService", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_WaitPeriod", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WaitPeriod", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_WaitPeriod", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WaitPeriod", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ExpirationMonths", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ExpirationMonths", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ExpirationMonths", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ExpirationMonths", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Taxable", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Taxable", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Taxable", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_TaxRate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_TaxRate", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "TaxRate", System.Data.DataRowVersion.Original, Nothing)})
        '
        'PrePayAdapter
        '
        Me.PrePayAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.PrePayAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.PrePayAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.PrePayAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PrePays", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("id", "id"), New System.Data.Common.DataColumnMapping("ServiceID", "ServiceID"), New System.Data.Common.DataColumnMapping("Count", "Count"), New System.Data.Common.DataColumnMapping("Amount", "Amount"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Commision", "Commision"), New System.Data.Common.DataColumnMapping("IsTimedService", "IsTimedService"), New System.Data.Common.DataColumnMapping("WaitPeriod", "WaitPeriod"), New System.Data.Common.DataColumnMapping("ExpirationMonths", "ExpirationMonths"), New System.Data.Common.DataColumnMapping("Taxable", "Taxable"), New System.Data.Common.DataColumnMapping("TaxRate", "TaxRate")})})
        Me.PrePayAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ServiceID, Name, Price, Description FROM Services"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("Original_ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ServiceID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ServiceAdapter
        '
        Me.ServiceAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.ServiceAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.ServiceAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Service", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ServiceID", "ServiceID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Price", "Price")})})
        Me.ServiceAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'NameComboBox
        '
        Me.NameComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.PrePaysBindingSource, "ServiceID", True))
        Me.NameComboBox.DataSource = Me.ServiceBindingSource
        Me.NameComboBox.DisplayMember = "Description"
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(168, 47)
        Me.NameComboBox.Name = "NameComboBox"
        Me.NameComboBox.Size = New System.Drawing.Size(177, 21)
        Me.NameComboBox.TabIndex = 22
        Me.NameComboBox.ValueMember = "ServiceID"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(374, 379)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 36
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(455, 379)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 35
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'TaxableCheckBox
        '
        Me.TaxableCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PrePaysBindingSource, "Taxable", True))
        Me.TaxableCheckBox.Location = New System.Drawing.Point(111, 181)
        Me.TaxableCheckBox.Name = "TaxableCheckBox"
        Me.TaxableCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.TaxableCheckBox.TabIndex = 37
        Me.TaxableCheckBox.Text = "Taxable"
        Me.TaxableCheckBox.UseVisualStyleBackColor = True
        '
        'TaxRatePanel
        '
        Me.TaxRatePanel.Controls.Add(ExpirationMonthsLabel)
        Me.TaxRatePanel.Controls.Add(Me.TextBox1)
        Me.TaxRatePanel.Enabled = False
        Me.TaxRatePanel.Location = New System.Drawing.Point(131, 201)
        Me.TaxRatePanel.Name = "TaxRatePanel"
        Me.TaxRatePanel.Size = New System.Drawing.Size(206, 33)
        Me.TaxRatePanel.TabIndex = 38
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaysBindingSource, "TaxRate", True))
        Me.TextBox1.Location = New System.Drawing.Point(73, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(45, 20)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServicePriceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 404)
        Me.Controls.Add(Me.TaxRatePanel)
        Me.Controls.Add(Me.TaxableCheckBox)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.NameComboBox)
        Me.Controls.Add(Me.WaitHoursPanel)
        Me.Controls.Add(IsTimedServiceCheckBoxLabel)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.ExpirationMonthsTextBox)
        Me.Controls.Add(Me.IsTimedServiceCheckBox)
        Me.Controls.Add(Me.CommisionCheckBox)
        Me.Controls.Add(DescriptionLabel)
        Me.Controls.Add(Me.PriceTextBox)
        Me.Controls.Add(PriceLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(idLabel)
        Me.Controls.Add(Me.ServiceQtyTextBox)
        Me.Controls.Add(Me.PrePaysBindingNavigator)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.Text = "Enter Specifics of Pre-Pay Certifcate Being Defined"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrePaysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrePaysBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrePaysBindingNavigator.ResumeLayout(False)
        Me.PrePaysBindingNavigator.PerformLayout()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WaitHoursPanel.ResumeLayout(False)
        Me.WaitHoursPanel.PerformLayout()
        Me.TaxRatePanel.ResumeLayout(False)
        Me.TaxRatePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents PrePaysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrePaysBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ServiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ServiceQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommisionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IsTimedServiceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WaitHoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExpirationMonthsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WaitHoursPanel As System.Windows.Forms.Panel
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents PrePayAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ServiceAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Deletebutton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TaxableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxRatePanel As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class
End Namespace
