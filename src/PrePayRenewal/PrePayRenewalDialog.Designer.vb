Namespace PrePayRenewal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrePayRenewalDialog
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrePayRenewalDialog))
    Dim ExpDateLabel As System.Windows.Forms.Label
    Dim OrgBalLabel As System.Windows.Forms.Label
    Dim BalanceLabel As System.Windows.Forms.Label
    Dim LastDateLabel As System.Windows.Forms.Label
    Dim UnitPriceLabel As System.Windows.Forms.Label
    Dim DescriptionLabel As System.Windows.Forms.Label
    Dim Service_NumberLabel As System.Windows.Forms.Label
    Dim FNameLabel As System.Windows.Forms.Label
    Dim LNameLabel As System.Windows.Forms.Label
    Dim PrePay_NumberLabel As System.Windows.Forms.Label
    Dim NewQtyLabel As System.Windows.Forms.Label
    Dim NewPriceLabel As System.Windows.Forms.Label
    Dim NewTotalLabel As System.Windows.Forms.Label
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.OK_Button = New System.Windows.Forms.Button()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.dbconn = New System.Data.OleDb.OleDbConnection()
    Me.SolvaRex1 = New SolvaRex.SolvaRexDataSet()
    Me.PrePaySalesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.ExpDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
    Me.OrgBalTextBox = New System.Windows.Forms.TextBox()
    Me.BalanceTextBox = New System.Windows.Forms.TextBox()
    Me.LastDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
    Me.UnitPriceTextBox = New System.Windows.Forms.TextBox()
    Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
    Me.Service_NumberTextBox = New System.Windows.Forms.TextBox()
    Me.FNameTextBox = New System.Windows.Forms.TextBox()
    Me.LNameTextBox = New System.Windows.Forms.TextBox()
    Me.GetPrePayStatusAdapter = New System.Data.OleDb.OleDbDataAdapter()
    Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
    Me.PrePay_NumberTextBox = New System.Windows.Forms.TextBox()
    Me.NewQty = New System.Windows.Forms.TextBox()
    Me.NewPrice = New System.Windows.Forms.TextBox()
    Me.NewTotal = New System.Windows.Forms.TextBox()
    ExpDateLabel = New System.Windows.Forms.Label()
    OrgBalLabel = New System.Windows.Forms.Label()
    BalanceLabel = New System.Windows.Forms.Label()
    LastDateLabel = New System.Windows.Forms.Label()
    UnitPriceLabel = New System.Windows.Forms.Label()
    DescriptionLabel = New System.Windows.Forms.Label()
    Service_NumberLabel = New System.Windows.Forms.Label()
    FNameLabel = New System.Windows.Forms.Label()
    LNameLabel = New System.Windows.Forms.Label()
    PrePay_NumberLabel = New System.Windows.Forms.Label()
    NewQtyLabel = New System.Windows.Forms.Label()
    NewPriceLabel = New System.Windows.Forms.Label()
    NewTotalLabel = New System.Windows.Forms.Label()
    Me.TableLayoutPanel1.SuspendLayout()
    CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PrePaySalesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'ExpDateLabel
    '
    ExpDateLabel.AutoSize = True
    ExpDateLabel.Location = New System.Drawing.Point(17, 110)
    ExpDateLabel.Name = "ExpDateLabel"
    ExpDateLabel.Size = New System.Drawing.Size(82, 13)
    ExpDateLabel.TabIndex = 54
    ExpDateLabel.Text = ""
    '
    'OrgBalLabel
    '
    OrgBalLabel.AutoSize = True
    OrgBalLabel.Location = New System.Drawing.Point(325, 110)
    OrgBalLabel.Name = "OrgBalLabel"
    OrgBalLabel.Size = New System.Drawing.Size(45, 13)
    OrgBalLabel.TabIndex = 52
    OrgBalLabel.Text = ""
    '
    'BalanceLabel
    '
    BalanceLabel.AutoSize = True
    BalanceLabel.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    BalanceLabel.Location = New System.Drawing.Point(57, 163)
    BalanceLabel.Name = "BalanceLabel"
    BalanceLabel.Size = New System.Drawing.Size(166, 24)
    BalanceLabel.TabIndex = 50
    BalanceLabel.Text = ""
    '
    'LastDateLabel
    '
    LastDateLabel.AutoSize = True
    LastDateLabel.Location = New System.Drawing.Point(43, 134)
    LastDateLabel.Name = "LastDateLabel"
    LastDateLabel.Size = New System.Drawing.Size(56, 13)
    LastDateLabel.TabIndex = 49
    LastDateLabel.Text = ""
    '
    'UnitPriceLabel
    '
    UnitPriceLabel.AutoSize = True
    UnitPriceLabel.Location = New System.Drawing.Point(386, 81)
    UnitPriceLabel.Name = "UnitPriceLabel"
    UnitPriceLabel.Size = New System.Drawing.Size(56, 13)
    UnitPriceLabel.TabIndex = 47
    UnitPriceLabel.Text = ""
    '
    'DescriptionLabel
    '
    DescriptionLabel.AutoSize = True
    DescriptionLabel.Location = New System.Drawing.Point(170, 81)
    DescriptionLabel.Name = "DescriptionLabel"
    DescriptionLabel.Size = New System.Drawing.Size(63, 13)
    DescriptionLabel.TabIndex = 44
    DescriptionLabel.Text = ""
    '
    'Service_NumberLabel
    '
    Service_NumberLabel.AutoSize = True
    Service_NumberLabel.Location = New System.Drawing.Point(13, 81)
    Service_NumberLabel.Name = "Service_NumberLabel"
    Service_NumberLabel.Size = New System.Drawing.Size(86, 13)
    Service_NumberLabel.TabIndex = 42
    Service_NumberLabel.Text = ""
    '
    'FNameLabel
    '
    FNameLabel.AutoSize = True
    FNameLabel.Location = New System.Drawing.Point(55, 55)
    FNameLabel.Name = "FNameLabel"
    FNameLabel.Size = New System.Drawing.Size(60, 13)
    FNameLabel.TabIndex = 40
    FNameLabel.Text = ""
    '
    'LNameLabel
    '
    LNameLabel.AutoSize = True
    LNameLabel.Location = New System.Drawing.Point(261, 55)
    LNameLabel.Name = "LNameLabel"
    LNameLabel.Size = New System.Drawing.Size(61, 13)
    LNameLabel.TabIndex = 39
    LNameLabel.Text = ""
    '
    'PrePay_NumberLabel
    '
    PrePay_NumberLabel.AutoSize = True
    PrePay_NumberLabel.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    PrePay_NumberLabel.Location = New System.Drawing.Point(54, 15)
    PrePay_NumberLabel.Name = "PrePay_NumberLabel"
    PrePay_NumberLabel.Size = New System.Drawing.Size(248, 24)
    PrePay_NumberLabel.TabIndex = 56
    PrePay_NumberLabel.Text = ""
    '
    'NewQtyLabel
    '
    NewQtyLabel.AutoSize = True
    NewQtyLabel.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    NewQtyLabel.Location = New System.Drawing.Point(55, 203)
    NewQtyLabel.Name = "NewQtyLabel"
    NewQtyLabel.Size = New System.Drawing.Size(85, 24)
    NewQtyLabel.TabIndex = 61
    NewQtyLabel.Text = ""
    '
    'NewPriceLabel
    '
    NewPriceLabel.AutoSize = True
    NewPriceLabel.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    NewPriceLabel.Location = New System.Drawing.Point(226, 203)
    NewPriceLabel.Name = "NewPriceLabel"
    NewPriceLabel.Size = New System.Drawing.Size(144, 24)
    NewPriceLabel.TabIndex = 62
    NewPriceLabel.Text = ""
    '
    'NewTotalLabel
    '
    NewTotalLabel.AutoSize = True
    NewTotalLabel.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    NewTotalLabel.Location = New System.Drawing.Point(397, 203)
    NewTotalLabel.Name = "NewTotalLabel"
    NewTotalLabel.Size = New System.Drawing.Size(110, 24)
    NewTotalLabel.TabIndex = 63
    NewTotalLabel.Text = ""
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(230, 286)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(336, 93)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'OK_Button
    '
    Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.OK_Button.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OK_Button.ForeColor = System.Drawing.Color.Green
    Me.OK_Button.Location = New System.Drawing.Point(12, 3)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(144, 87)
    Me.OK_Button.TabIndex = 2
    Me.OK_Button.Text = ""
    '
    'Cancel_Button
    '
    Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_Button.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cancel_Button.Location = New System.Drawing.Point(190, 4)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(123, 85)
    Me.Cancel_Button.TabIndex = 3
    Me.Cancel_Button.Text = ""
    '
    'dbconn
    '
    Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
    '
    'SolvaRex1
    '
    Me.SolvaRex1.DataSetName = "SolvaRex"
    Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'PrePaySalesBindingSource
    '
    Me.PrePaySalesBindingSource.DataMember = "PrePaySales"
    Me.PrePaySalesBindingSource.DataSource = Me.SolvaRex1
    '
    'ExpDateDateTimePicker
    '
    Me.ExpDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PrePaySalesBindingSource, "ExpDate", True))
    Me.ExpDateDateTimePicker.Location = New System.Drawing.Point(105, 104)
    Me.ExpDateDateTimePicker.Name = "ExpDateDateTimePicker"
    Me.ExpDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
    Me.ExpDateDateTimePicker.TabIndex = 56
    Me.ExpDateDateTimePicker.TabStop = False
    '
    'OrgBalTextBox
    '
    Me.OrgBalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Balance", True))
    Me.OrgBalTextBox.Location = New System.Drawing.Point(376, 107)
    Me.OrgBalTextBox.Name = "OrgBalTextBox"
    Me.OrgBalTextBox.ReadOnly = True
    Me.OrgBalTextBox.Size = New System.Drawing.Size(100, 20)
    Me.OrgBalTextBox.TabIndex = 55
    Me.OrgBalTextBox.TabStop = False
    '
    'BalanceTextBox
    '
    Me.BalanceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "ServiceCount", True))
    Me.BalanceTextBox.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BalanceTextBox.Location = New System.Drawing.Point(230, 160)
    Me.BalanceTextBox.Name = "BalanceTextBox"
    Me.BalanceTextBox.ReadOnly = True
    Me.BalanceTextBox.Size = New System.Drawing.Size(66, 29)
    Me.BalanceTextBox.TabIndex = 53
    Me.BalanceTextBox.TabStop = False
    '
    'LastDateDateTimePicker
    '
    Me.LastDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PrePaySalesBindingSource, "LastDate", True))
    Me.LastDateDateTimePicker.Enabled = False
    Me.LastDateDateTimePicker.Location = New System.Drawing.Point(105, 130)
    Me.LastDateDateTimePicker.Name = "LastDateDateTimePicker"
    Me.LastDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
    Me.LastDateDateTimePicker.TabIndex = 51
    Me.LastDateDateTimePicker.TabStop = False
    '
    'UnitPriceTextBox
    '
    Me.UnitPriceTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "UnitPrice", True))
    Me.UnitPriceTextBox.Location = New System.Drawing.Point(448, 78)
    Me.UnitPriceTextBox.Name = "UnitPriceTextBox"
    Me.UnitPriceTextBox.ReadOnly = True
    Me.UnitPriceTextBox.Size = New System.Drawing.Size(100, 20)
    Me.UnitPriceTextBox.TabIndex = 48
    Me.UnitPriceTextBox.TabStop = False
    Me.UnitPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'DescriptionTextBox
    '
    Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Description", True))
    Me.DescriptionTextBox.Location = New System.Drawing.Point(239, 78)
    Me.DescriptionTextBox.Name = "DescriptionTextBox"
    Me.DescriptionTextBox.ReadOnly = True
    Me.DescriptionTextBox.Size = New System.Drawing.Size(141, 20)
    Me.DescriptionTextBox.TabIndex = 46
    Me.DescriptionTextBox.TabStop = False
    '
    'Service_NumberTextBox
    '
    Me.Service_NumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Service_Number", True))
    Me.Service_NumberTextBox.Location = New System.Drawing.Point(105, 78)
    Me.Service_NumberTextBox.Name = "Service_NumberTextBox"
    Me.Service_NumberTextBox.ReadOnly = True
    Me.Service_NumberTextBox.Size = New System.Drawing.Size(54, 20)
    Me.Service_NumberTextBox.TabIndex = 45
    Me.Service_NumberTextBox.TabStop = False
    '
    'FNameTextBox
    '
    Me.FNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Fname", True))
    Me.FNameTextBox.Location = New System.Drawing.Point(117, 52)
    Me.FNameTextBox.Name = "FNameTextBox"
    Me.FNameTextBox.ReadOnly = True
    Me.FNameTextBox.Size = New System.Drawing.Size(141, 20)
    Me.FNameTextBox.TabIndex = 43
    Me.FNameTextBox.TabStop = False
    '
    'LNameTextBox
    '
    Me.LNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "Lname", True))
    Me.LNameTextBox.Location = New System.Drawing.Point(328, 52)
    Me.LNameTextBox.Name = "LNameTextBox"
    Me.LNameTextBox.ReadOnly = True
    Me.LNameTextBox.Size = New System.Drawing.Size(141, 20)
    Me.LNameTextBox.TabIndex = 41
    Me.LNameTextBox.TabStop = False
    '
    'GetPrePayStatusAdapter
    '
    Me.GetPrePayStatusAdapter.SelectCommand = Me.OleDbSelectCommand1
    Me.GetPrePayStatusAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PrePaySales")})
    '
    'OleDbSelectCommand1
    '
    Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
    Me.OleDbSelectCommand1.Connection = Me.dbconn
    '
    'PrePay_NumberTextBox
    '
    Me.PrePay_NumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrePaySalesBindingSource, "PrePay_Number", True))
    Me.PrePay_NumberTextBox.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PrePay_NumberTextBox.Location = New System.Drawing.Point(308, 12)
    Me.PrePay_NumberTextBox.Name = "PrePay_NumberTextBox"
    Me.PrePay_NumberTextBox.ReadOnly = True
    Me.PrePay_NumberTextBox.Size = New System.Drawing.Size(176, 29)
    Me.PrePay_NumberTextBox.TabIndex = 57
    Me.PrePay_NumberTextBox.TabStop = False
    '
    'NewQty
    '
    Me.NewQty.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NewQty.Location = New System.Drawing.Point(57, 229)
    Me.NewQty.Name = "NewQty"
    Me.NewQty.Size = New System.Drawing.Size(148, 29)
    Me.NewQty.TabIndex = 0
    Me.NewQty.Text = "1"
    Me.NewQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'NewPrice
    '
    Me.NewPrice.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NewPrice.Location = New System.Drawing.Point(222, 229)
    Me.NewPrice.Name = "NewPrice"
    Me.NewPrice.Size = New System.Drawing.Size(148, 29)
    Me.NewPrice.TabIndex = 1
    Me.NewPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'NewTotal
    '
    Me.NewTotal.Font = New System.Drawing.Font("", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.NewTotal.Location = New System.Drawing.Point(383, 229)
    Me.NewTotal.Name = "NewTotal"
    Me.NewTotal.ReadOnly = True
    Me.NewTotal.Size = New System.Drawing.Size(148, 29)
    Me.NewTotal.TabIndex = 60
    Me.NewTotal.TabStop = False
    Me.NewTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'PrePayRenewalDialog
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.Cancel_Button
    Me.ClientSize = New System.Drawing.Size(578, 391)
    Me.ControlBox = False
    Me.Controls.Add(NewTotalLabel)
    Me.Controls.Add(NewPriceLabel)
    Me.Controls.Add(NewQtyLabel)
    Me.Controls.Add(Me.NewTotal)
    Me.Controls.Add(Me.NewPrice)
    Me.Controls.Add(Me.NewQty)
    Me.Controls.Add(PrePay_NumberLabel)
    Me.Controls.Add(Me.PrePay_NumberTextBox)
    Me.Controls.Add(ExpDateLabel)
    Me.Controls.Add(Me.ExpDateDateTimePicker)
    Me.Controls.Add(OrgBalLabel)
    Me.Controls.Add(Me.OrgBalTextBox)
    Me.Controls.Add(BalanceLabel)
    Me.Controls.Add(Me.BalanceTextBox)
    Me.Controls.Add(LastDateLabel)
    Me.Controls.Add(Me.LastDateDateTimePicker)
    Me.Controls.Add(UnitPriceLabel)
    Me.Controls.Add(Me.UnitPriceTextBox)
    Me.Controls.Add(DescriptionLabel)
    Me.Controls.Add(Me.DescriptionTextBox)
    Me.Controls.Add(Service_NumberLabel)
    Me.Controls.Add(Me.Service_NumberTextBox)
    Me.Controls.Add(FNameLabel)
    Me.Controls.Add(Me.FNameTextBox)
    Me.Controls.Add(LNameLabel)
    Me.Controls.Add(Me.LNameTextBox)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "PrePayRenewalDialog"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = ""
    Me.TableLayoutPanel1.ResumeLayout(False)
    CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PrePaySalesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
  Friend WithEvents SolvaRex1 As SolvaRex.SolvaRexDataSet
  Friend WithEvents PrePaySalesBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents ExpDateDateTimePicker As System.Windows.Forms.DateTimePicker
  Friend WithEvents OrgBalTextBox As System.Windows.Forms.TextBox
  Friend WithEvents BalanceTextBox As System.Windows.Forms.TextBox
  Friend WithEvents LastDateDateTimePicker As System.Windows.Forms.DateTimePicker
  Friend WithEvents UnitPriceTextBox As System.Windows.Forms.TextBox
  Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
  Friend WithEvents Service_NumberTextBox As System.Windows.Forms.TextBox
  Friend WithEvents FNameTextBox As System.Windows.Forms.TextBox
  Friend WithEvents LNameTextBox As System.Windows.Forms.TextBox
  Friend WithEvents GetPrePayStatusAdapter As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
  Friend WithEvents PrePay_NumberTextBox As System.Windows.Forms.TextBox
  Friend WithEvents NewQty As System.Windows.Forms.TextBox
  Friend WithEvents NewPrice As System.Windows.Forms.TextBox
  Friend WithEvents NewTotal As System.Windows.Forms.TextBox

End Class
End Namespace
