Namespace CashDrawer3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashDrawerCloseForm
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
        Dim OpenLabel As System.Windows.Forms.Label
        Dim CashInLabel As System.Windows.Forms.Label
        Dim CashOutLabel As System.Windows.Forms.Label
        Dim CheckinLabel As System.Windows.Forms.Label
        Dim CreditCardsInLabel As System.Windows.Forms.Label
        Dim TipsInLabel As System.Windows.Forms.Label
        Dim CloseAmtLabel As System.Windows.Forms.Label
        Dim CashTotalLabel As System.Windows.Forms.Label
        Dim CashTotalLabel1 As System.Windows.Forms.Label
        Dim ChecksTotalLabel As System.Windows.Forms.Label
        Dim ChecksTotalLabel1 As System.Windows.Forms.Label
        Dim CreditCardLabel As System.Windows.Forms.Label
        Dim CreditCardLabel1 As System.Windows.Forms.Label
        Dim AmountLabel As System.Windows.Forms.Label
        Dim AmountLabel1 As System.Windows.Forms.Label
        Dim CashDrawerMgtLabel As System.Windows.Forms.Label
        Dim ServicesTotalLabel As System.Windows.Forms.Label
        Dim ServicesTotalLabel1 As System.Windows.Forms.Label
        Dim RetailsTotalLabel As System.Windows.Forms.Label
        Dim RetailsTotalLabel1 As System.Windows.Forms.Label
        Dim ServiceTaxLabel As System.Windows.Forms.Label
        Dim ServiceTaxLabel1 As System.Windows.Forms.Label
        Dim RetailTaxLabel As System.Windows.Forms.Label
        Dim RetailTaxLabel1 As System.Windows.Forms.Label
        Dim GiftCardsSoldLabel As System.Windows.Forms.Label
        Dim GiftCardsSoldLabel1 As System.Windows.Forms.Label
        Dim LoyaltyCardsSoldLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CashDrawerCloseForm))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OpenAmountTextBox = New System.Windows.Forms.TextBox()
        Me.CashDrawerMgtBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.CashInTextBox = New System.Windows.Forms.TextBox()
        Me.CashOutTextBox = New System.Windows.Forms.TextBox()
        Me.CheckinTextBox = New System.Windows.Forms.TextBox()
        Me.CCInTextBox = New System.Windows.Forms.TextBox()
        Me.TipsInTextBox = New System.Windows.Forms.TextBox()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.EndAmountTextBox = New System.Windows.Forms.TextBox()
        Me.CashTotalTextBox = New System.Windows.Forms.TextBox()
        Me.CashTotal = New System.Windows.Forms.TextBox()
        Me.CheckTotal = New System.Windows.Forms.TextBox()
        Me.CCTotal = New System.Windows.Forms.TextBox()
        Me.CalcClose = New System.Windows.Forms.TextBox()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.CashDrawerAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.Difference = New System.Windows.Forms.TextBox()
        Me.closelbl = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.VendorOutTextBox = New System.Windows.Forms.TextBox()
        Me.PettyCashOutTextBox = New System.Windows.Forms.TextBox()
        Me.PettyCashInTextBox = New System.Windows.Forms.TextBox()
        Me.AddCashOutTextBox = New System.Windows.Forms.TextBox()
        Me.AddCashInTextBox = New System.Windows.Forms.TextBox()
        Me.GiftInTextBox = New System.Windows.Forms.TextBox()
        Me.CouponInTextBox = New System.Windows.Forms.TextBox()
        Me.PointsInTextBox = New System.Windows.Forms.TextBox()
        Me.ServiceTotalTextBox = New System.Windows.Forms.TextBox()
        Me.RetailTotalTextBox = New System.Windows.Forms.TextBox()
        Me.ServiceTaxTextBox = New System.Windows.Forms.TextBox()
        Me.RetailTaxTextBox = New System.Windows.Forms.TextBox()
        Me.CertSalesTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CcFeeTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BoothInTextBox = New System.Windows.Forms.TextBox()
        Me.EODBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        OpenLabel = New System.Windows.Forms.Label()
        CashInLabel = New System.Windows.Forms.Label()
        CashOutLabel = New System.Windows.Forms.Label()
        CheckinLabel = New System.Windows.Forms.Label()
        CreditCardsInLabel = New System.Windows.Forms.Label()
        TipsInLabel = New System.Windows.Forms.Label()
        CloseAmtLabel = New System.Windows.Forms.Label()
        CashTotalLabel = New System.Windows.Forms.Label()
        CashTotalLabel1 = New System.Windows.Forms.Label()
        ChecksTotalLabel = New System.Windows.Forms.Label()
        ChecksTotalLabel1 = New System.Windows.Forms.Label()
        CreditCardLabel = New System.Windows.Forms.Label()
        CreditCardLabel1 = New System.Windows.Forms.Label()
        AmountLabel = New System.Windows.Forms.Label()
        AmountLabel1 = New System.Windows.Forms.Label()
        CashDrawerMgtLabel = New System.Windows.Forms.Label()
        ServicesTotalLabel = New System.Windows.Forms.Label()
        ServicesTotalLabel1 = New System.Windows.Forms.Label()
        RetailsTotalLabel = New System.Windows.Forms.Label()
        RetailsTotalLabel1 = New System.Windows.Forms.Label()
        ServiceTaxLabel = New System.Windows.Forms.Label()
        ServiceTaxLabel1 = New System.Windows.Forms.Label()
        RetailTaxLabel = New System.Windows.Forms.Label()
        RetailTaxLabel1 = New System.Windows.Forms.Label()
        GiftCardsSoldLabel = New System.Windows.Forms.Label()
        GiftCardsSoldLabel1 = New System.Windows.Forms.Label()
        LoyaltyCardsSoldLabel = New System.Windows.Forms.Label()
        CType(Me.CashDrawerMgtBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.EODBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenLabel
        '
        OpenLabel.AutoSize = True
        OpenLabel.Location = New System.Drawing.Point(60, 19)
        OpenLabel.Name = "OpenLabel"
        OpenLabel.Size = New System.Drawing.Size(33, 13)
        OpenLabel.TabIndex = 21
        OpenLabel.Text = "Open:"
        '
        'CashInLabel
        '
        CashInLabel.AutoSize = True
        CashInLabel.Location = New System.Drawing.Point(7, 25)
        CashInLabel.Name = "CashInLabel"
        CashInLabel.Size = New System.Drawing.Size(131, 13)
        CashInLabel.TabIndex = 22
        CashInLabel.Text = "+  Petty Cash Sls / Cr / In:"
        AddHandler CashInLabel.Click, AddressOf Me.CashInLabel_Click
        '
        'CashOutLabel
        '
        CashOutLabel.AutoSize = True
        CashOutLabel.Location = New System.Drawing.Point(41, 209)
        CashOutLabel.Name = "CashOutLabel"
        CashOutLabel.Size = New System.Drawing.Size(97, 13)
        CashOutLabel.TabIndex = 23
        CashOutLabel.Text = "-  Petty Cash Out:"
        '
        'CheckinLabel
        '
        CheckinLabel.AutoSize = True
        CheckinLabel.Location = New System.Drawing.Point(20, 235)
        CheckinLabel.Name = "CheckinLabel"
        CheckinLabel.Size = New System.Drawing.Size(118, 13)
        CheckinLabel.TabIndex = 24
        CheckinLabel.Text = "Cash Drawer In Total:"
        '
        'CreditCardsInLabel
        '
        CreditCardsInLabel.AutoSize = True
        CreditCardsInLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CreditCardsInLabel.ForeColor = System.Drawing.Color.DarkGreen
        CreditCardsInLabel.Location = New System.Drawing.Point(146, 506)
        CreditCardsInLabel.Name = "CreditCardsInLabel"
        CreditCardsInLabel.Size = New System.Drawing.Size(123, 13)
        CreditCardsInLabel.TabIndex = 25
        CreditCardsInLabel.Text = "Credit Cards (Charged)"
        '
        'TipsInLabel
        '
        TipsInLabel.AutoSize = True
        TipsInLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipsInLabel.ForeColor = System.Drawing.Color.DarkGreen
        TipsInLabel.Location = New System.Drawing.Point(108, 556)
        TipsInLabel.Name = "TipsInLabel"
        TipsInLabel.Size = New System.Drawing.Size(161, 13)
        TipsInLabel.TabIndex = 26
        TipsInLabel.Text = "Tips (Cash, Credit, and Chk)"
        '
        'CloseAmtLabel
        '
        CloseAmtLabel.AutoSize = True
        CloseAmtLabel.Location = New System.Drawing.Point(44, 265)
        CloseAmtLabel.Name = "CloseAmtLabel"
        CloseAmtLabel.Size = New System.Drawing.Size(94, 13)
        CloseAmtLabel.TabIndex = 27
        CloseAmtLabel.Text = "≡   Close Amount:"
        '
        'CashTotalLabel
        '
        CashTotalLabel.AutoSize = True
        CashTotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CashTotalLabel.ForeColor = System.Drawing.Color.DarkGreen
        CashTotalLabel.Location = New System.Drawing.Point(97, 603)
        CashTotalLabel.Name = "CashTotalLabel"
        CashTotalLabel.Size = New System.Drawing.Size(172, 13)
        CashTotalLabel.TabIndex = 28
        CashTotalLabel.Text = "Cash Total (Cash, Cred & Chk In)"
        '
        'CashTotalLabel1
        '
        CashTotalLabel1.AutoSize = True
        CashTotalLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CashTotalLabel1.ForeColor = System.Drawing.Color.DarkGreen
        CashTotalLabel1.Location = New System.Drawing.Point(197, 468)
        CashTotalLabel1.Name = "CashTotalLabel1"
        CashTotalLabel1.Size = New System.Drawing.Size(72, 13)
        CashTotalLabel1.TabIndex = 31
        CashTotalLabel1.Text = "Cash Total:"
        '
        'ChecksTotalLabel
        '
        ChecksTotalLabel.AutoSize = True
        ChecksTotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChecksTotalLabel.ForeColor = System.Drawing.Color.DarkGreen
        ChecksTotalLabel.Location = New System.Drawing.Point(521, 584)
        ChecksTotalLabel.Name = "ChecksTotalLabel"
        ChecksTotalLabel.Size = New System.Drawing.Size(66, 13)
        ChecksTotalLabel.TabIndex = 37
        ChecksTotalLabel.Text = "Difference"
        '
        'ChecksTotalLabel1
        '
        ChecksTotalLabel1.AutoSize = True
        ChecksTotalLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChecksTotalLabel1.ForeColor = System.Drawing.Color.Red
        ChecksTotalLabel1.Location = New System.Drawing.Point(389, 439)
        ChecksTotalLabel1.Name = "ChecksTotalLabel1"
        ChecksTotalLabel1.Size = New System.Drawing.Size(140, 13)
        ChecksTotalLabel1.TabIndex = 38
        ChecksTotalLabel1.Text = "Checks Total (Not Total)"
        '
        'CreditCardLabel
        '
        CreditCardLabel.AutoSize = True
        CreditCardLabel.Location = New System.Drawing.Point(5, 175)
        CreditCardLabel.Name = "CreditCardLabel"
        CreditCardLabel.Size = New System.Drawing.Size(133, 13)
        CreditCardLabel.TabIndex = 40
        CreditCardLabel.Text = "+   Starting Cash Amount:"
        '
        'CreditCardLabel1
        '
        CreditCardLabel1.AutoSize = True
        CreditCardLabel1.Location = New System.Drawing.Point(42, 145)
        CreditCardLabel1.Name = "CreditCardLabel1"
        CreditCardLabel1.Size = New System.Drawing.Size(96, 13)
        CreditCardLabel1.TabIndex = 41
        CreditCardLabel1.Text = "+   Vendor Sales In:"
        '
        'AmountLabel
        '
        AmountLabel.AutoSize = True
        AmountLabel.Location = New System.Drawing.Point(51, 115)
        AmountLabel.Name = "AmountLabel"
        AmountLabel.Size = New System.Drawing.Size(87, 13)
        AmountLabel.TabIndex = 42
        AmountLabel.Text = "-   Vendor Refunds:"
        '
        'AmountLabel1
        '
        AmountLabel1.AutoSize = True
        AmountLabel1.Location = New System.Drawing.Point(15, 85)
        AmountLabel1.Name = "AmountLabel1"
        AmountLabel1.Size = New System.Drawing.Size(123, 13)
        AmountLabel1.TabIndex = 43
        AmountLabel1.Text = "+   Petty Cash Deposits:"
        '
        'CashDrawerMgtLabel
        '
        CashDrawerMgtLabel.AutoSize = True
        CashDrawerMgtLabel.Location = New System.Drawing.Point(24, 55)
        CashDrawerMgtLabel.Name = "CashDrawerMgtLabel"
        CashDrawerMgtLabel.Size = New System.Drawing.Size(114, 13)
        CashDrawerMgtLabel.TabIndex = 44
        CashDrawerMgtLabel.Text = "-   Petty Cash Draws:"
        '
        'ServicesTotalLabel
        '
        ServicesTotalLabel.AutoSize = True
        ServicesTotalLabel.Location = New System.Drawing.Point(5, 172)
        ServicesTotalLabel.Name = "ServicesTotalLabel"
        ServicesTotalLabel.Size = New System.Drawing.Size(187, 13)
        ServicesTotalLabel.TabIndex = 45
        ServicesTotalLabel.Text = "+   Services Total Collected (1)"
        '
        'ServicesTotalLabel1
        '
        ServicesTotalLabel1.AutoSize = True
        ServicesTotalLabel1.Location = New System.Drawing.Point(63, 205)
        ServicesTotalLabel1.Name = "ServicesTotalLabel1"
        ServicesTotalLabel1.Size = New System.Drawing.Size(131, 13)
        ServicesTotalLabel1.TabIndex = 46
        ServicesTotalLabel1.Text = "-   Tips Paid Out (Adjust):"
        '
        'RetailsTotalLabel
        '
        RetailsTotalLabel.AutoSize = True
        RetailsTotalLabel.Location = New System.Drawing.Point(71, 235)
        RetailsTotalLabel.Name = "RetailsTotalLabel"
        RetailsTotalLabel.Size = New System.Drawing.Size(123, 13)
        RetailsTotalLabel.TabIndex = 47
        RetailsTotalLabel.Text = "+   Retails Total Collected:"
        '
        'RetailsTotalLabel1
        '
        RetailsTotalLabel1.AutoSize = True
        RetailsTotalLabel1.Location = New System.Drawing.Point(107, 25)
        RetailsTotalLabel1.Name = "RetailsTotalLabel1"
        RetailsTotalLabel1.Size = New System.Drawing.Size(87, 13)
        RetailsTotalLabel1.TabIndex = 48
        RetailsTotalLabel1.Text = "-   Cash Drawer Out:"
        '
        'ServiceTaxLabel
        '
        ServiceTaxLabel.AutoSize = True
        ServiceTaxLabel.Location = New System.Drawing.Point(117, 55)
        ServiceTaxLabel.Name = "ServiceTaxLabel"
        ServiceTaxLabel.Size = New System.Drawing.Size(77, 13)
        ServiceTaxLabel.TabIndex = 49
        ServiceTaxLabel.Text = "+   New Float:"
        '
        'ServiceTaxLabel1
        '
        ServiceTaxLabel1.AutoSize = True
        ServiceTaxLabel1.Location = New System.Drawing.Point(115, 85)
        ServiceTaxLabel1.Name = "ServiceTaxLabel1"
        ServiceTaxLabel1.Size = New System.Drawing.Size(79, 13)
        ServiceTaxLabel1.TabIndex = 50
        ServiceTaxLabel1.Text = "Service Taxes:"
        '
        'RetailTaxLabel
        '
        RetailTaxLabel.AutoSize = True
        RetailTaxLabel.Location = New System.Drawing.Point(125, 115)
        RetailTaxLabel.Name = "RetailTaxLabel"
        RetailTaxLabel.Size = New System.Drawing.Size(69, 13)
        RetailTaxLabel.TabIndex = 51
        RetailTaxLabel.Text = "Retail Taxes:"
        '
        'RetailTaxLabel1
        '
        RetailTaxLabel1.AutoSize = True
        RetailTaxLabel1.Location = New System.Drawing.Point(19, 145)
        RetailTaxLabel1.Name = "RetailTaxLabel1"
        RetailTaxLabel1.Size = New System.Drawing.Size(173, 13)
        RetailTaxLabel1.TabIndex = 52
        RetailTaxLabel1.Text = "+   Gift Certificates Sold (Cash):"
        '
        'GiftCardsSoldLabel
        '
        GiftCardsSoldLabel.AutoSize = True
        GiftCardsSoldLabel.Location = New System.Drawing.Point(28, 295)
        GiftCardsSoldLabel.Name = "GiftCardsSoldLabel"
        GiftCardsSoldLabel.Size = New System.Drawing.Size(110, 13)
        GiftCardsSoldLabel.TabIndex = 45
        GiftCardsSoldLabel.Text = "+   Gift Cards Sold:"
        '
        'GiftCardsSoldLabel1
        '
        GiftCardsSoldLabel1.AutoSize = True
        GiftCardsSoldLabel1.Location = New System.Drawing.Point(27, 267)
        GiftCardsSoldLabel1.Name = "GiftCardsSoldLabel1"
        GiftCardsSoldLabel1.Size = New System.Drawing.Size(165, 13)
        GiftCardsSoldLabel1.TabIndex = 54
        GiftCardsSoldLabel1.Text = "+   AR (Loyalty) Points Collected:"
        '
        'LoyaltyCardsSoldLabel
        '
        LoyaltyCardsSoldLabel.AutoSize = True
        LoyaltyCardsSoldLabel.Location = New System.Drawing.Point(62, 300)
        LoyaltyCardsSoldLabel.Name = "LoyaltyCardsSoldLabel"
        LoyaltyCardsSoldLabel.Size = New System.Drawing.Size(130, 13)
        LoyaltyCardsSoldLabel.TabIndex = 55
        LoyaltyCardsSoldLabel.Text = "+   Loyalty Cards Sold:"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(410, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 52)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(550, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(170, 52)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Submit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OpenAmountTextBox
        '
        Me.OpenAmountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "OpenAmount", True))
        Me.OpenAmountTextBox.Location = New System.Drawing.Point(145, 22)
        Me.OpenAmountTextBox.Name = "OpenAmountTextBox"
        Me.OpenAmountTextBox.ReadOnly = True
        Me.OpenAmountTextBox.Size = New System.Drawing.Size(100, 20)
        Me.OpenAmountTextBox.TabIndex = 23
        Me.OpenAmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CashDrawerMgtBindingSource
        '
        Me.CashDrawerMgtBindingSource.DataMember = "CashDrawerMgt"
        Me.CashDrawerMgtBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "Certificates"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CashInTextBox
        '
        Me.CashInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CcIn", True))
        Me.CashInTextBox.Location = New System.Drawing.Point(145, 202)
        Me.CashInTextBox.Name = "CashInTextBox"
        Me.CashInTextBox.ReadOnly = True
        Me.CashInTextBox.Size = New System.Drawing.Size(99, 20)
        Me.CashInTextBox.TabIndex = 24
        Me.CashInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CashOutTextBox
        '
        Me.CashOutTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "PettyCashOut", True))
        Me.CashOutTextBox.Location = New System.Drawing.Point(145, 232)
        Me.CashOutTextBox.Name = "CashOutTextBox"
        Me.CashOutTextBox.ReadOnly = True
        Me.CashOutTextBox.Size = New System.Drawing.Size(99, 20)
        Me.CashOutTextBox.TabIndex = 25
        Me.CashOutTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckinTextBox
        '
        Me.CheckinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CheckIn", True))
        Me.CheckinTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckinTextBox.Location = New System.Drawing.Point(276, 503)
        Me.CheckinTextBox.Name = "CheckinTextBox"
        Me.CheckinTextBox.ReadOnly = True
        Me.CheckinTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CheckinTextBox.TabIndex = 26
        Me.CheckinTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CCInTextBox
        '
        Me.CCInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CreditCardIn", True))
        Me.CCInTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCInTextBox.Location = New System.Drawing.Point(276, 553)
        Me.CCInTextBox.Name = "CCInTextBox"
        Me.CCInTextBox.ReadOnly = True
        Me.CCInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CCInTextBox.TabIndex = 27
        Me.CCInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TipsInTextBox
        '
        Me.TipsInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "TipsIn", True))
        Me.TipsInTextBox.Location = New System.Drawing.Point(145, 262)
        Me.TipsInTextBox.Name = "TipsInTextBox"
        Me.TipsInTextBox.ReadOnly = True
        Me.TipsInTextBox.Size = New System.Drawing.Size(99, 20)
        Me.TipsInTextBox.TabIndex = 28
        Me.TipsInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EndAmountTextBox
        '
        Me.EndAmountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "EndAmount", True))
        Me.EndAmountTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndAmountTextBox.Location = New System.Drawing.Point(276, 600)
        Me.EndAmountTextBox.Name = "EndAmountTextBox"
        Me.EndAmountTextBox.ReadOnly = True
        Me.EndAmountTextBox.Size = New System.Drawing.Size(100, 20)
        Me.EndAmountTextBox.TabIndex = 29
        Me.EndAmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CashTotalTextBox
        '
        Me.CashTotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CashTotal", True))
        Me.CashTotalTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashTotalTextBox.Location = New System.Drawing.Point(276, 465)
        Me.CashTotalTextBox.Name = "CashTotalTextBox"
        Me.CashTotalTextBox.ReadOnly = True
        Me.CashTotalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CashTotalTextBox.TabIndex = 30
        Me.CashTotalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CashTotal
        '
        Me.CashTotal.BackColor = System.Drawing.Color.LightYellow
        Me.CashTotal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CcChk", True))
        Me.CashTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashTotal.Location = New System.Drawing.Point(390, 465)
        Me.CashTotal.Name = "CashTotal"
        Me.CashTotal.ReadOnly = True
        Me.CashTotal.Size = New System.Drawing.Size(100, 20)
        Me.CashTotal.TabIndex = 32
        Me.CashTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckTotal
        '
        Me.CheckTotal.BackColor = System.Drawing.Color.LightYellow
        Me.CheckTotal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "ChecksTotal", True))
        Me.CheckTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckTotal.Location = New System.Drawing.Point(390, 503)
        Me.CheckTotal.Name = "CheckTotal"
        Me.CheckTotal.ReadOnly = True
        Me.CheckTotal.Size = New System.Drawing.Size(100, 20)
        Me.CheckTotal.TabIndex = 33
        Me.CheckTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CCTotal
        '
        Me.CCTotal.BackColor = System.Drawing.Color.LightYellow
        Me.CCTotal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CcTotal", True))
        Me.CCTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCTotal.Location = New System.Drawing.Point(390, 553)
        Me.CCTotal.Name = "CCTotal"
        Me.CCTotal.ReadOnly = True
        Me.CCTotal.Size = New System.Drawing.Size(100, 20)
        Me.CCTotal.TabIndex = 34
        Me.CCTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CalcClose
        '
        Me.CalcClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CashDrawerClose", True))
        Me.CalcClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcClose.Location = New System.Drawing.Point(389, 600)
        Me.CalcClose.Name = "CalcClose"
        Me.CalcClose.ReadOnly = True
        Me.CalcClose.Size = New System.Drawing.Size(100, 20)
        Me.CalcClose.TabIndex = 35
        Me.CalcClose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("EodDate", System.Data.OleDb.OleDbType.[Date], 0, "EodDate"),
            New System.Data.OleDb.OleDbParameter("IsComplete", System.Data.OleDb.OleDbType.[Boolean], 0, "IsComplete"),
            New System.Data.OleDb.OleDbParameter("OpenAmount", System.Data.OleDb.OleDbType.[Double], 0, "OpenAmount"),
            New System.Data.OleDb.OleDbParameter("CashIn", System.Data.OleDb.OleDbType.[Double], 0, "CashIn"),
            New System.Data.OleDb.OleDbParameter("CcIn", System.Data.OleDb.OleDbType.[Double], 0, "CcIn"),
            New System.Data.OleDb.OleDbParameter("CheckIn", System.Data.OleDb.OleDbType.[Double], 0, "CheckIn"),
            New System.Data.OleDb.OleDbParameter("CreditCardIn", System.Data.OleDb.OleDbType.[Double], 0, "CreditCardIn"),
            New System.Data.OleDb.OleDbParameter("TipsIn", System.Data.OleDb.OleDbType.[Double], 0, "TipsIn"),
            New System.Data.OleDb.OleDbParameter("CcChk", System.Data.OleDb.OleDbType.[Double], 0, "CcChk"),
            New System.Data.OleDb.OleDbParameter("CcTotal", System.Data.OleDb.OleDbType.[Double], 0, "CcTotal"),
            New System.Data.OleDb.OleDbParameter("CashDrawerClose", System.Data.OleDb.OleDbType.[Double], 0, "CashDrawerClose"),
            New System.Data.OleDb.OleDbParameter("EndAmount", System.Data.OleDb.OleDbType.[Double], 0, "EndAmount"),
            New System.Data.OleDb.OleDbParameter("PettyCashOut", System.Data.OleDb.OleDbType.[Double], 0, "PettyCashOut"),
            New System.Data.OleDb.OleDbParameter("ChecksTotal", System.Data.OleDb.OleDbType.[Double], 0, "ChecksTotal"),
            New System.Data.OleDb.OleDbParameter("PettyCashIn", System.Data.OleDb.OleDbType.[Double], 0, "PettyCashIn"),
            New System.Data.OleDb.OleDbParameter("Tips", System.Data.OleDb.OleDbType.[Double], 0, "Tips"),
            New System.Data.OleDb.OleDbParameter("VendorSales", System.Data.OleDb.OleDbType.[Double], 0, "VendorSales"),
            New System.Data.OleDb.OleDbParameter("ServiceTax", System.Data.OleDb.OleDbType.[Double], 0, "ServiceTax"),
            New System.Data.OleDb.OleDbParameter("GiftCardsSold", System.Data.OleDb.OleDbType.[Double], 0, "GiftCardsSold"),
            New System.Data.OleDb.OleDbParameter("LoyCardsSold", System.Data.OleDb.OleDbType.[Double], 0, "LoyCardsSold"),
            New System.Data.OleDb.OleDbParameter("CertSales", System.Data.OleDb.OleDbType.[Double], 0, "CertSales"),
            New System.Data.OleDb.OleDbParameter("PointsIn", System.Data.OleDb.OleDbType.[Double], 0, "PointsIn"),
            New System.Data.OleDb.OleDbParameter("ServicesTotal", System.Data.OleDb.OleDbType.[Double], 0, "ServicesTotal"),
            New System.Data.OleDb.OleDbParameter("RetailsTotal", System.Data.OleDb.OleDbType.[Double], 0, "RetailsTotal"),
            New System.Data.OleDb.OleDbParameter("RetailTax", System.Data.OleDb.OleDbType.[Double], 0, "RetailTax"),
            New System.Data.OleDb.OleDbParameter("CashOut", System.Data.OleDb.OleDbType.[Double], 0, "CashOut"),
            New System.Data.OleDb.OleDbParameter("CheckOut", System.Data.OleDb.OleDbType.[Double], 0, "CheckOut"),
            New System.Data.OleDb.OleDbParameter("CashTotal", System.Data.OleDb.OleDbType.[Double], 0, "CashTotal"),
            New System.Data.OleDb.OleDbParameter("BoothIn", System.Data.OleDb.OleDbType.[Double], 0, "BoothIn"),
            New System.Data.OleDb.OleDbParameter("TotalIn", System.Data.OleDb.OleDbType.Currency, 0, "TotalIn"),
            New System.Data.OleDb.OleDbParameter("CcFee", System.Data.OleDb.OleDbType.Currency, 0, "CcFee")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("EodDate", System.Data.OleDb.OleDbType.[Date], 0, "EodDate"),
            New System.Data.OleDb.OleDbParameter("IsComplete", System.Data.OleDb.OleDbType.[Boolean], 0, "IsComplete"),
            New System.Data.OleDb.OleDbParameter("OpenAmount", System.Data.OleDb.OleDbType.[Double], 0, "OpenAmount"),
            New System.Data.OleDb.OleDbParameter("CashIn", System.Data.OleDb.OleDbType.[Double], 0, "CashIn"),
            New System.Data.OleDb.OleDbParameter("CcIn", System.Data.OleDb.OleDbType.[Double], 0, "CcIn"),
            New System.Data.OleDb.OleDbParameter("CheckIn", System.Data.OleDb.OleDbType.[Double], 0, "CheckIn"),
            New System.Data.OleDb.OleDbParameter("CreditCardIn", System.Data.OleDb.OleDbType.[Double], 0, "CreditCardIn"),
            New System.Data.OleDb.OleDbParameter("TipsIn", System.Data.OleDb.OleDbType.[Double], 0, "TipsIn"),
            New System.Data.OleDb.OleDbParameter("CcChk", System.Data.OleDb.OleDbType.[Double], 0, "CcChk"),
            New System.Data.OleDb.OleDbParameter("CcTotal", System.Data.OleDb.OleDbType.[Double], 0, "CcTotal"),
            New System.Data.OleDb.OleDbParameter("CashDrawerClose", System.Data.OleDb.OleDbType.[Double], 0, "CashDrawerClose"),
            New System.Data.OleDb.OleDbParameter("EndAmount", System.Data.OleDb.OleDbType.[Double], 0, "EndAmount"),
            New System.Data.OleDb.OleDbParameter("PettyCashOut", System.Data.OleDb.OleDbType.[Double], 0, "PettyCashOut"),
            New System.Data.OleDb.OleDbParameter("ChecksTotal", System.Data.OleDb.OleDbType.[Double], 0, "ChecksTotal"),
            New System.Data.OleDb.OleDbParameter("PettyCashIn", System.Data.OleDb.OleDbType.[Double], 0, "PettyCashIn"),
            New System.Data.OleDb.OleDbParameter("Tips", System.Data.OleDb.OleDbType.[Double], 0, "Tips"),
            New System.Data.OleDb.OleDbParameter("VendorSales", System.Data.OleDb.OleDbType.[Double], 0, "VendorSales"),
            New System.Data.OleDb.OleDbParameter("ServiceTax", System.Data.OleDb.OleDbType.[Double], 0, "ServiceTax"),
            New System.Data.OleDb.OleDbParameter("GiftCardsSold", System.Data.OleDb.OleDbType.[Double], 0, "GiftCardsSold"),
            New System.Data.OleDb.OleDbParameter("LoyCardsSold", System.Data.OleDb.OleDbType.[Double], 0, "LoyCardsSold"),
            New System.Data.OleDb.OleDbParameter("CertSales", System.Data.OleDb.OleDbType.[Double], 0, "CertSales"),
            New System.Data.OleDb.OleDbParameter("PointsIn", System.Data.OleDb.OleDbType.[Double], 0, "PointsIn"),
            New System.Data.OleDb.OleDbParameter("ServicesTotal", System.Data.OleDb.OleDbType.[Double], 0, "ServicesTotal"),
            New System.Data.OleDb.OleDbParameter("RetailsTotal", System.Data.OleDb.OleDbType.[Double], 0, "RetailsTotal"),
            New System.Data.OleDb.OleDbParameter("RetailTax", System.Data.OleDb.OleDbType.[Double], 0, "RetailTax"),
            New System.Data.OleDb.OleDbParameter("CashOut", System.Data.OleDb.OleDbType.[Double], 0, "CashOut"),
            New System.Data.OleDb.OleDbParameter("CheckOut", System.Data.OleDb.OleDbType.[Double], 0, "CheckOut"),
            New System.Data.OleDb.OleDbParameter("CashTotal", System.Data.OleDb.OleDbType.[Double], 0, "CashTotal"),
            New System.Data.OleDb.OleDbParameter("BoothIn", System.Data.OleDb.OleDbType.[Double], 0, "BoothIn"),
            New System.Data.OleDb.OleDbParameter("TotalIn", System.Data.OleDb.OleDbType.Currency, 0, "TotalIn"),
            New System.Data.OleDb.OleDbParameter("CcFee", System.Data.OleDb.OleDbType.Currency, 0, "CcFee"),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EodDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EodDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EodDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EodDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsComplete", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsComplete", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsComplete", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsComplete", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OpenAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "OpenAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OpenAmount", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OpenAmount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CheckIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreditCardIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreditCardIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreditCardIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreditCardIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TipsIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TipsIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TipsIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipsIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcChk", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcChk", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcChk", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcChk", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashDrawerClose", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashDrawerClose", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashDrawerClose", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashDrawerClose", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EndAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EndAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EndAmount", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EndAmount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PettyCashOut", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashOut", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PettyCashOut", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ChecksTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ChecksTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ChecksTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ChecksTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PettyCashIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PettyCashIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tips", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tips", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tips", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tips", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_VendorSales", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "VendorSales", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_VendorSales", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VendorSales", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServiceTax", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServiceTax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServiceTax", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceTax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCardsSold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GiftCardsSold", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCardsSold", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiftCardsSold", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LoyCardsSold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LoyCardsSold", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LoyCardsSold", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LoyCardsSold", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertSales", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CertSales", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertSales", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertSales", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PointsIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PointsIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PointsIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PointsIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServicesTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServicesTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServicesTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServicesTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailsTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RetailsTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailsTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailsTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailTax", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RetailTax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailTax", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailTax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashOut", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashOut", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashOut", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CheckOut", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckOut", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckOut", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoothIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoothIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TotalIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TotalIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TotalIn", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TotalIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcFee", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcFee", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcFee", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcFee", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EodDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EodDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EodDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EodDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsComplete", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsComplete", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsComplete", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsComplete", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OpenAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "OpenAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OpenAmount", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OpenAmount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CheckIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreditCardIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CreditCardIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CreditCardIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CreditCardIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TipsIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TipsIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TipsIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipsIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcChk", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcChk", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcChk", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcChk", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashDrawerClose", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashDrawerClose", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashDrawerClose", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashDrawerClose", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EndAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EndAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EndAmount", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EndAmount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PettyCashOut", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashOut", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PettyCashOut", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ChecksTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ChecksTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ChecksTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ChecksTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PettyCashIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PettyCashIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PettyCashIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tips", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tips", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tips", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tips", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_VendorSales", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "VendorSales", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_VendorSales", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VendorSales", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServiceTax", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServiceTax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServiceTax", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServiceTax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCardsSold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GiftCardsSold", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCardsSold", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiftCardsSold", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LoyCardsSold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LoyCardsSold", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LoyCardsSold", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LoyCardsSold", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertSales", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CertSales", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertSales", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertSales", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PointsIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PointsIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PointsIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PointsIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServicesTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ServicesTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ServicesTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ServicesTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailsTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RetailsTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailsTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailsTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailTax", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RetailTax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RetailTax", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RetailTax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashOut", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashOut", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashOut", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckOut", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CheckOut", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CheckOut", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CheckOut", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashTotal", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CashTotal", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CashTotal", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CashTotal", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BoothIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BoothIn", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BoothIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TotalIn", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TotalIn", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TotalIn", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TotalIn", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcFee", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CcFee", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CcFee", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CcFee", System.Data.DataRowVersion.Original, Nothing)})
        '
        'CashDrawerAdapter
        '
        Me.CashDrawerAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.CashDrawerAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.CashDrawerAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.CashDrawerAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CashDrawerMgt", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("ID", "ID"),
            New System.Data.Common.DataColumnMapping("EodDate", "EodDate"),
            New System.Data.Common.DataColumnMapping("IsComplete", "IsComplete"),
            New System.Data.Common.DataColumnMapping("OpenAmount", "OpenAmount"),
            New System.Data.Common.DataColumnMapping("CashIn", "CashIn"),
            New System.Data.Common.DataColumnMapping("CcIn", "CcIn"),
            New System.Data.Common.DataColumnMapping("CheckIn", "CheckIn"),
            New System.Data.Common.DataColumnMapping("CreditCardIn", "CreditCardIn"),
            New System.Data.Common.DataColumnMapping("TipsIn", "TipsIn"),
            New System.Data.Common.DataColumnMapping("CcChk", "CcChk"),
            New System.Data.Common.DataColumnMapping("CcTotal", "CcTotal"),
            New System.Data.Common.DataColumnMapping("CashDrawerClose", "CashDrawerClose"),
            New System.Data.Common.DataColumnMapping("EndAmount", "EndAmount"),
            New System.Data.Common.DataColumnMapping("PettyCashOut", "PettyCashOut"),
            New System.Data.Common.DataColumnMapping("ChecksTotal", "ChecksTotal"),
            New System.Data.Common.DataColumnMapping("PettyCashIn", "PettyCashIn"),
            New System.Data.Common.DataColumnMapping("Tips", "Tips"),
            New System.Data.Common.DataColumnMapping("VendorSales", "VendorSales"),
            New System.Data.Common.DataColumnMapping("ServiceTax", "ServiceTax"),
            New System.Data.Common.DataColumnMapping("GiftCardsSold", "GiftCardsSold"),
            New System.Data.Common.DataColumnMapping("LoyCardsSold", "LoyCardsSold"),
            New System.Data.Common.DataColumnMapping("CertSales", "CertSales"),
            New System.Data.Common.DataColumnMapping("PointsIn", "PointsIn"),
            New System.Data.Common.DataColumnMapping("ServicesTotal", "ServicesTotal"),
            New System.Data.Common.DataColumnMapping("RetailsTotal", "RetailsTotal"),
            New System.Data.Common.DataColumnMapping("RetailTax", "RetailTax"),
            New System.Data.Common.DataColumnMapping("CashOut", "CashOut"),
            New System.Data.Common.DataColumnMapping("CheckOut", "CheckOut"),
            New System.Data.Common.DataColumnMapping("CashTotal", "CashTotal"),
            New System.Data.Common.DataColumnMapping("BoothIn", "BoothIn"),
            New System.Data.Common.DataColumnMapping("TotalIn", "TotalIn"),
            New System.Data.Common.DataColumnMapping("CcFee", "CcFee")})})
        Me.CashDrawerAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'Difference
        '
        Me.Difference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Difference.Location = New System.Drawing.Point(524, 600)
        Me.Difference.Name = "Difference"
        Me.Difference.ReadOnly = True
        Me.Difference.Size = New System.Drawing.Size(100, 20)
        Me.Difference.TabIndex = 36
        Me.Difference.Text = "0.00"
        Me.Difference.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'closelbl
        '
        Me.closelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closelbl.ForeColor = System.Drawing.Color.Red
        Me.closelbl.Location = New System.Drawing.Point(227, 57)
        Me.closelbl.Name = "closelbl"
        Me.closelbl.Size = New System.Drawing.Size(177, 53)
        Me.closelbl.TabIndex = 39
        Me.closelbl.Text = "IsComplete"
        Me.closelbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.closelbl.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(99, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(473, 29)
        Me.DateTimePicker1.TabIndex = 40
        '
        'VendorOutTextBox
        '
        Me.VendorOutTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "VendorSales", True))
        Me.VendorOutTextBox.Location = New System.Drawing.Point(145, 172)
        Me.VendorOutTextBox.Name = "VendorOutTextBox"
        Me.VendorOutTextBox.ReadOnly = True
        Me.VendorOutTextBox.Size = New System.Drawing.Size(100, 20)
        Me.VendorOutTextBox.TabIndex = 41
        Me.VendorOutTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PettyCashOutTextBox
        '
        Me.PettyCashOutTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "Tips", True))
        Me.PettyCashOutTextBox.Location = New System.Drawing.Point(145, 142)
        Me.PettyCashOutTextBox.Name = "PettyCashOutTextBox"
        Me.PettyCashOutTextBox.ReadOnly = True
        Me.PettyCashOutTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PettyCashOutTextBox.TabIndex = 42
        Me.PettyCashOutTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PettyCashInTextBox
        '
        Me.PettyCashInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "PettyCashIn", True))
        Me.PettyCashInTextBox.Location = New System.Drawing.Point(145, 112)
        Me.PettyCashInTextBox.Name = "PettyCashInTextBox"
        Me.PettyCashInTextBox.ReadOnly = True
        Me.PettyCashInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PettyCashInTextBox.TabIndex = 43
        Me.PettyCashInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AddCashOutTextBox
        '
        Me.AddCashOutTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "GiftCardsSold", True))
        Me.AddCashOutTextBox.Location = New System.Drawing.Point(145, 82)
        Me.AddCashOutTextBox.Name = "AddCashOutTextBox"
        Me.AddCashOutTextBox.ReadOnly = True
        Me.AddCashOutTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AddCashOutTextBox.TabIndex = 44
        Me.AddCashOutTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AddCashInTextBox
        '
        Me.AddCashInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "ServiceTax", True))
        Me.AddCashInTextBox.Location = New System.Drawing.Point(145, 52)
        Me.AddCashInTextBox.Name = "AddCashInTextBox"
        Me.AddCashInTextBox.ReadOnly = True
        Me.AddCashInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AddCashInTextBox.TabIndex = 45
        Me.AddCashInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GiftInTextBox
        '
        Me.GiftInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CertSales", True))
        Me.GiftInTextBox.Location = New System.Drawing.Point(200, 172)
        Me.GiftInTextBox.Name = "GiftInTextBox"
        Me.GiftInTextBox.ReadOnly = True
        Me.GiftInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.GiftInTextBox.TabIndex = 46
        Me.GiftInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CouponInTextBox
        '
        Me.CouponInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "LoyCardsSold", True))
        Me.CouponInTextBox.Location = New System.Drawing.Point(200, 202)
        Me.CouponInTextBox.Name = "CouponInTextBox"
        Me.CouponInTextBox.ReadOnly = True
        Me.CouponInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CouponInTextBox.TabIndex = 47
        Me.CouponInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PointsInTextBox
        '
        Me.PointsInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "PointsIn", True))
        Me.PointsInTextBox.Location = New System.Drawing.Point(200, 232)
        Me.PointsInTextBox.Name = "PointsInTextBox"
        Me.PointsInTextBox.ReadOnly = True
        Me.PointsInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PointsInTextBox.TabIndex = 48
        Me.PointsInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServiceTotalTextBox
        '
        Me.ServiceTotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "ServicesTotal", True))
        Me.ServiceTotalTextBox.Location = New System.Drawing.Point(200, 22)
        Me.ServiceTotalTextBox.Name = "ServiceTotalTextBox"
        Me.ServiceTotalTextBox.ReadOnly = True
        Me.ServiceTotalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ServiceTotalTextBox.TabIndex = 49
        Me.ServiceTotalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RetailTotalTextBox
        '
        Me.RetailTotalTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "RetailsTotal", True))
        Me.RetailTotalTextBox.Location = New System.Drawing.Point(200, 52)
        Me.RetailTotalTextBox.Name = "RetailTotalTextBox"
        Me.RetailTotalTextBox.ReadOnly = True
        Me.RetailTotalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.RetailTotalTextBox.TabIndex = 50
        Me.RetailTotalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServiceTaxTextBox
        '
        Me.ServiceTaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "RetailTax", True))
        Me.ServiceTaxTextBox.Location = New System.Drawing.Point(200, 82)
        Me.ServiceTaxTextBox.Name = "ServiceTaxTextBox"
        Me.ServiceTaxTextBox.ReadOnly = True
        Me.ServiceTaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ServiceTaxTextBox.TabIndex = 51
        Me.ServiceTaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RetailTaxTextBox
        '
        Me.RetailTaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CashOut", True))
        Me.RetailTaxTextBox.Location = New System.Drawing.Point(200, 112)
        Me.RetailTaxTextBox.Name = "RetailTaxTextBox"
        Me.RetailTaxTextBox.ReadOnly = True
        Me.RetailTaxTextBox.Size = New System.Drawing.Size(100, 20)
        Me.RetailTaxTextBox.TabIndex = 52
        Me.RetailTaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CertSalesTextBox
        '
        Me.CertSalesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CheckOut", True))
        Me.CertSalesTextBox.Location = New System.Drawing.Point(200, 142)
        Me.CertSalesTextBox.Name = "CertSalesTextBox"
        Me.CertSalesTextBox.ReadOnly = True
        Me.CertSalesTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CertSalesTextBox.TabIndex = 53
        Me.CertSalesTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(LoyaltyCardsSoldLabel)
        Me.GroupBox1.Controls.Add(Me.CcFeeTextBox)
        Me.GroupBox1.Controls.Add(GiftCardsSoldLabel1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(RetailTaxLabel1)
        Me.GroupBox1.Controls.Add(Me.CertSalesTextBox)
        Me.GroupBox1.Controls.Add(RetailTaxLabel)
        Me.GroupBox1.Controls.Add(Me.RetailTaxTextBox)
        Me.GroupBox1.Controls.Add(ServiceTaxLabel1)
        Me.GroupBox1.Controls.Add(Me.ServiceTaxTextBox)
        Me.GroupBox1.Controls.Add(ServiceTaxLabel)
        Me.GroupBox1.Controls.Add(Me.RetailTotalTextBox)
        Me.GroupBox1.Controls.Add(RetailsTotalLabel1)
        Me.GroupBox1.Controls.Add(Me.ServiceTotalTextBox)
        Me.GroupBox1.Controls.Add(RetailsTotalLabel)
        Me.GroupBox1.Controls.Add(Me.PointsInTextBox)
        Me.GroupBox1.Controls.Add(ServicesTotalLabel1)
        Me.GroupBox1.Controls.Add(Me.CouponInTextBox)
        Me.GroupBox1.Controls.Add(ServicesTotalLabel)
        Me.GroupBox1.Controls.Add(Me.GiftInTextBox)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(34, 119)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 342)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ADD:"
        '
        'CcFeeTextBox
        '
        Me.CcFeeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "CcFee", True))
        Me.CcFeeTextBox.Location = New System.Drawing.Point(201, 297)
        Me.CcFeeTextBox.Name = "CcFeeTextBox"
        Me.CcFeeTextBox.ReadOnly = True
        Me.CcFeeTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CcFeeTextBox.TabIndex = 56
        Me.CcFeeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "TotalIn", True))
        Me.TextBox1.Location = New System.Drawing.Point(201, 264)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 55
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(GiftCardsSoldLabel)
        Me.GroupBox2.Controls.Add(Me.BoothInTextBox)
        Me.GroupBox2.Controls.Add(CashDrawerMgtLabel)
        Me.GroupBox2.Controls.Add(Me.AddCashInTextBox)
        Me.GroupBox2.Controls.Add(AmountLabel1)
        Me.GroupBox2.Controls.Add(Me.AddCashOutTextBox)
        Me.GroupBox2.Controls.Add(AmountLabel)
        Me.GroupBox2.Controls.Add(Me.PettyCashInTextBox)
        Me.GroupBox2.Controls.Add(CreditCardLabel1)
        Me.GroupBox2.Controls.Add(Me.PettyCashOutTextBox)
        Me.GroupBox2.Controls.Add(CreditCardLabel)
        Me.GroupBox2.Controls.Add(Me.VendorOutTextBox)
        Me.GroupBox2.Controls.Add(CloseAmtLabel)
        Me.GroupBox2.Controls.Add(Me.TipsInTextBox)
        Me.GroupBox2.Controls.Add(CheckinLabel)
        Me.GroupBox2.Controls.Add(Me.CashOutTextBox)
        Me.GroupBox2.Controls.Add(CashOutLabel)
        Me.GroupBox2.Controls.Add(Me.CashInTextBox)
        Me.GroupBox2.Controls.Add(CashInLabel)
        Me.GroupBox2.Controls.Add(Me.OpenAmountTextBox)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(410, 119)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(294, 317)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SUBTRACT:"
        '
        'BoothInTextBox
        '
        Me.BoothInTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CashDrawerMgtBindingSource, "BoothIn", True))
        Me.BoothInTextBox.Location = New System.Drawing.Point(145, 292)
        Me.BoothInTextBox.Name = "BoothInTextBox"
        Me.BoothInTextBox.ReadOnly = True
        Me.BoothInTextBox.Size = New System.Drawing.Size(100, 20)
        Me.BoothInTextBox.TabIndex = 46
        Me.BoothInTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EODBindingSource
        '
        Me.EODBindingSource.DataMember = "EOD"
        Me.EODBindingSource.DataSource = Me.SolvaRex
        '
        'CashDrawerCloseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(746, 646)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.closelbl)
        Me.Controls.Add(ChecksTotalLabel1)
        Me.Controls.Add(ChecksTotalLabel)
        Me.Controls.Add(Me.Difference)
        Me.Controls.Add(Me.CalcClose)
        Me.Controls.Add(Me.CCTotal)
        Me.Controls.Add(Me.CheckTotal)
        Me.Controls.Add(Me.CashTotal)
        Me.Controls.Add(CashTotalLabel1)
        Me.Controls.Add(Me.CashTotalTextBox)
        Me.Controls.Add(CashTotalLabel)
        Me.Controls.Add(Me.EndAmountTextBox)
        Me.Controls.Add(TipsInLabel)
        Me.Controls.Add(Me.CCInTextBox)
        Me.Controls.Add(CreditCardsInLabel)
        Me.Controls.Add(Me.CheckinTextBox)
        Me.Controls.Add(OpenLabel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCashDrawerMgt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Close Cash Drawer"
        CType(Me.CashDrawerMgtBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.EODBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EODBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OpenAmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CashInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CashOutTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CCInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TipsInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents EndAmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CashTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CashTotal As System.Windows.Forms.TextBox
    Friend WithEvents CheckTotal As System.Windows.Forms.TextBox
    Friend WithEvents CCTotal As System.Windows.Forms.TextBox
    Friend WithEvents CalcClose As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents CashDrawerAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents CashDrawerMgtBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Difference As System.Windows.Forms.TextBox
    Friend WithEvents closelbl As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents VendorOutTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PettyCashOutTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PettyCashInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddCashOutTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddCashInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GiftInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CouponInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PointsInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RetailTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceTaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RetailTaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CertSalesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BoothInTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CcFeeTextBox As System.Windows.Forms.TextBox

End Class
End Namespace
