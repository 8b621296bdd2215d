Namespace Checkout2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TenderForm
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
        Dim Label10 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TenderForm))
        Me.dbconn = New System.Data.OleDb.OleDbConnection()
        Me.txnlineAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand13 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand14 = New System.Data.OleDb.OleDbCommand()
        Me.TxnAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CertTranDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand19 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand20 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.AmountTextBox = New System.Windows.Forms.TextBox()
        Me.TxnBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.tbChange = New System.Windows.Forms.TextBox()
        Me.tbTendered = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CashTextBox = New System.Windows.Forms.TextBox()
        Me.CheckTextBox = New System.Windows.Forms.TextBox()
        Me.CCTextBox = New System.Windows.Forms.TextBox()
        Me.GiftTextBox = New System.Windows.Forms.TextBox()
        Me.CouponTextBox = New System.Windows.Forms.TextBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ptText = New System.Windows.Forms.TextBox()
        Me.ptLab = New System.Windows.Forms.Label()
        Me.AmtDuelbl = New System.Windows.Forms.Label()
        Me.ReceiptReport = New C1.C1Report.C1Report()
        Me.TxnLineBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.pos58receipt = New C1.C1Report.C1Report()
        Me.pos582receipt = New C1.C1Report.C1Report()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Cardname = New System.Windows.Forms.Label()
        Me.CardBal = New System.Windows.Forms.Label()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.ScanBox = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GiftBal = New System.Windows.Forms.Label()
        Me.giftlbl = New System.Windows.Forms.Label()
        Me.BtnScanLoyalty = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.AccountTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbCCPrepaid = New System.Windows.Forms.CheckBox()
        Label10 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxnLineBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos58receipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos582receipt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(484, 139)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(32, 13)
        Label10.TabIndex = 20
        Label10.Text = "Tip: "
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(463, 113)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(53, 13)
        Label9.TabIndex = 18
        Label9.Text = "PayType:"
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.Location = New System.Drawing.Point(24, 19)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(42, 20)
        Label35.TabIndex = 10
        Label35.Text = "Cash:"
        AddHandler Label35.Click, AddressOf Me.Label35_Click
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.Location = New System.Drawing.Point(-1, 77)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(74, 20)
        Label36.TabIndex = 46
        Label36.Text = "Change:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(22, 45)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(44, 20)
        Label11.TabIndex = 49
        Label11.Text = "Paid:"
        AddHandler Label11.Click, AddressOf Me.Label11_Click
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(61, 12)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(55, 20)
        Label1.TabIndex = 0
        Label1.Text = "Check:"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(16, 38)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(93, 47)
        Label12.TabIndex = 2
        Label12.Text = "Credit Card:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(11, 85)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(105, 20)
        Label6.TabIndex = 4
        Label6.Text = "GiftCodes"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(-2, 117)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(118, 42)
        Label7.TabIndex = 8
        Label7.Text = "Other F  or Pre Paid:"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label8.Location = New System.Drawing.Point(-1, 135)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(103, 16)
        Label8.TabIndex = 87
        Label8.Text = "Credit Card Type:"
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label34.Location = New System.Drawing.Point(25, 194)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(76, 16)
        Label34.TabIndex = 88
        Label34.Text = "expiration"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label13.Location = New System.Drawing.Point(6, 161)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(96, 16)
        Label13.TabIndex = 91
        Label13.Text = "CC ,LastFour"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label14.Location = New System.Drawing.Point(1, 227)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(100, 16)
        Label14.TabIndex = 93
        Label14.Text = "Account Number"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label15.Location = New System.Drawing.Point(19, 259)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(82, 16)
        Label15.TabIndex = 94
        Label15.Text = "CardHolder"
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'txnlineAdapter
        '
        Me.txnlineAdapter.DeleteCommand = Me.OleDbCommand10
        Me.txnlineAdapter.InsertCommand = Me.OleDbCommand12
        Me.txnlineAdapter.SelectCommand = Me.OleDbCommand13
        Me.txnlineAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TxnLine", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("TxnLineID", "TxnLineID"),
            New System.Data.Common.DataColumnMapping("TxnID", "TxnID"),
            New System.Data.Common.DataColumnMapping("ItemType", "ItemType"),
            New System.Data.Common.DataColumnMapping("Description", "Description"),
            New System.Data.Common.DataColumnMapping("Qty", "Qty"),
            New System.Data.Common.DataColumnMapping("ClientCode", "ClientCode"),
            New System.Data.Common.DataColumnMapping("NoTrack", "NoTrack"),
            New System.Data.Common.DataColumnMapping("TotalAmount", "TotalAmount"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("Rate", "Rate")})})
        Me.txnlineAdapter.UpdateCommand = Me.OleDbCommand14
        '
        'OleDbCommand10
        '
        Me.OleDbCommand10.CommandText = resources.GetString("OleDbCommand10.CommandText")
        Me.OleDbCommand10.Connection = Me.dbconn
        Me.OleDbCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_TxnLineID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnLineID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ItemType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ItemType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ItemType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ItemType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ClientCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NoTrack", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NoTrack", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NoTrack", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoTrack", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TotalAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TotalAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TotalAmount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TotalAmount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rate", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rate", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand12
        '
        Me.OleDbCommand12.CommandText = "INSERT INTO [TxnLine] ([TxnID], [ItemType], [Description], [Qty], [ClientCode], [NoTra" &
    "ck], [TotalAmount], [Amount], [Rate]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbCommand12.Connection = Me.dbconn
        Me.OleDbCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.[Integer], 0, "TxnID"),
            New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.[Integer], 0, "ItemType"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Integer], 0, "Qty"),
            New System.Data.OleDb.OleDbParameter("ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, "ClientCode"),
            New System.Data.OleDb.OleDbParameter("NoTrack", System.Data.OleDb.OleDbType.[Integer], 0, "NoTrack"),
            New System.Data.OleDb.OleDbParameter("TotalAmount", System.Data.OleDb.OleDbType.Currency, 0, "TotalAmount"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Rate", System.Data.OleDb.OleDbType.Currency, 0, "Rate")})
        '
        'OleDbCommand13
        '
        Me.OleDbCommand13.CommandText = "SELECT TxnLineID, TxnID, ItemType, Description, Qty, ClientCode, NoTrack, TotalAm" &
    "ount, Amount, Rate FROM TxnLine"
        Me.OleDbCommand13.Connection = Me.dbconn
        '
        'OleDbCommand14
        '
        Me.OleDbCommand14.CommandText = resources.GetString("OleDbCommand14.CommandText")
        Me.OleDbCommand14.Connection = Me.dbconn
        Me.OleDbCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.[Integer], 0, "TxnID"),
            New System.Data.OleDb.OleDbParameter("ItemType", System.Data.OleDb.OleDbType.[Integer], 0, "ItemType"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Integer], 0, "Qty"),
            New System.Data.OleDb.OleDbParameter("ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, "ClientCode"),
            New System.Data.OleDb.OleDbParameter("NoTrack", System.Data.OleDb.OleDbType.[Integer], 0, "NoTrack"),
            New System.Data.OleDb.OleDbParameter("TotalAmount", System.Data.OleDb.OleDbType.Currency, 0, "TotalAmount"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Rate", System.Data.OleDb.OleDbType.Currency, 0, "Rate"),
            New System.Data.OleDb.OleDbParameter("Original_TxnLineID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnLineID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ItemType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ItemType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ItemType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ItemType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ClientCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NoTrack", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NoTrack", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NoTrack", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoTrack", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TotalAmount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TotalAmount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TotalAmount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TotalAmount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rate", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rate", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TxnAdapter
        '
        Me.TxnAdapter.DeleteCommand = Me.OleDbCommand5
        Me.TxnAdapter.InsertCommand = Me.OleDbCommand6
        Me.TxnAdapter.SelectCommand = Me.OleDbCommand8
        Me.TxnAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Txn", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("TxnID", "TxnID"),
            New System.Data.Common.DataColumnMapping("Branch_ID", "Branch_ID"),
            New System.Data.Common.DataColumnMapping("TxnDate", "TxnDate"),
            New System.Data.Common.DataColumnMapping("CertID", "CertID"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("PrePaidAmt", "PrePaidAmt"),
            New System.Data.Common.DataColumnMapping("PCopy", "PCopy"),
            New System.Data.Common.DataColumnMapping("Tendered", "Tendered"),
            New System.Data.Common.DataColumnMapping("Change", "Change"),
            New System.Data.Common.DataColumnMapping("Cash", "Cash"),
            New System.Data.Common.DataColumnMapping("Check", "Check"),
            New System.Data.Common.DataColumnMapping("CC", "CC"),
            New System.Data.Common.DataColumnMapping("GiftCert", "GiftCert"),
            New System.Data.Common.DataColumnMapping("Coupon", "Coupon"),
            New System.Data.Common.DataColumnMapping("Account", "Account")})})
        Me.TxnAdapter.UpdateCommand = Me.OleDbCommand9
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.dbconn
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CertID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CertID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PrePaidAmt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PrePaidAmt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrePaidAmt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrePaidAmt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PCopy", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PCopy", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PCopy", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PCopy", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Tendered", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Tendered", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tendered", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tendered", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Change", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Change", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Cash", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cash", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Check", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Check", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CC", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CC", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_GiftCert", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Coupon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.dbconn
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Branch_ID"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("CertID", System.Data.OleDb.OleDbType.WChar, 50, "CertID"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("PrePaidAmt", System.Data.OleDb.OleDbType.[Integer], 0, "PrePaidAmt"),
            New System.Data.OleDb.OleDbParameter("PCopy", System.Data.OleDb.OleDbType.WChar, 50, "PCopy"),
            New System.Data.OleDb.OleDbParameter("Tendered", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Tendered", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Change", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Cash", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Check", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("CC", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Current, Nothing)})
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = resources.GetString("OleDbCommand8.CommandText")
        Me.OleDbCommand8.Connection = Me.dbconn
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = resources.GetString("OleDbCommand9.CommandText")
        Me.OleDbCommand9.Connection = Me.dbconn
        Me.OleDbCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Branch_ID"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("CertID", System.Data.OleDb.OleDbType.WChar, 50, "CertID"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("PrePaidAmt", System.Data.OleDb.OleDbType.[Integer], 0, "PrePaidAmt"),
            New System.Data.OleDb.OleDbParameter("PCopy", System.Data.OleDb.OleDbType.WChar, 50, "PCopy"),
            New System.Data.OleDb.OleDbParameter("Tendered", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Tendered", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Change", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Cash", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Check", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("CC", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Branch_ID1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertID", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CertID1", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrePaidAmt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrePaidAmt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrePaidAmt1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrePaidAmt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PCopy", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PCopy", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PCopy1", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PCopy", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tendered", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Tendered", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Tendered1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Tendered", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Change", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Change1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cash", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Cash1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Cash", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Check", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Check1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Check", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CC", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CC1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "CC", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCert1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Coupon1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnsave
        '
        Me.btnsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsave.BackColor = System.Drawing.SystemColors.Control
        Me.btnsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnsave.Location = New System.Drawing.Point(355, 512)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(137, 50)
        Me.btnsave.TabIndex = 10
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(498, 512)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 50)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "&Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CertTranDataAdapter
        '
        Me.CertTranDataAdapter.DeleteCommand = Me.OleDbCommand19
        Me.CertTranDataAdapter.InsertCommand = Me.OleDbCommand20
        Me.CertTranDataAdapter.SelectCommand = Me.OleDbCommand21
        Me.CertTranDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Transactions", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("CertTranID", "CertTranID"),
            New System.Data.Common.DataColumnMapping("Remarks", "Remarks"),
            New System.Data.Common.DataColumnMapping("Branch_ID", "Branch_ID"),
            New System.Data.Common.DataColumnMapping("TxnDate", "TxnDate"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("ClientCode", "ClientCode")})})
        Me.CertTranDataAdapter.UpdateCommand = Me.OleDbCommand22
        '
        'OleDbCommand19
        '
        Me.OleDbCommand19.CommandText = resources.GetString("OleDbCommand19.CommandText")
        Me.OleDbCommand19.Connection = Me.dbconn
        Me.OleDbCommand19.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_CertTranID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertTranID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Remarks", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Remarks", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Remarks", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Remarks", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ClientCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand20
        '
        Me.OleDbCommand20.CommandText = "INSERT INTO [CertTran] ([Remarks], [Branch_ID], [TxnDate], [Amount], [ClientCode" &
    "]) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbCommand20.Connection = Me.dbconn
        Me.OleDbCommand20.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Remarks", System.Data.OleDb.OleDbType.[Integer], 0, "Remarks"),
            New System.Data.OleDb.OleDbParameter("Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Branch_ID"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, "ClientCode")})
        '
        'OleDbCommand21
        '
        Me.OleDbCommand21.CommandText = "SELECT CertTranID, Remarks, Branch_ID, TxnDate, Amount, ClientCode FROM CertTran"
        Me.OleDbCommand21.Connection = Me.dbconn
        '
        'OleDbCommand22
        '
        Me.OleDbCommand22.CommandText = resources.GetString("OleDbCommand22.CommandText")
        Me.OleDbCommand22.Connection = Me.dbconn
        Me.OleDbCommand22.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Remarks", System.Data.OleDb.OleDbType.[Integer], 0, "Remarks"),
            New System.Data.OleDb.OleDbParameter("Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Branch_ID"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, "ClientCode"),
            New System.Data.OleDb.OleDbParameter("Original_CertTranID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertTranID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Remarks", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Remarks", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Remarks", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Remarks", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Branch_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Branch_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ClientCode", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ClientCode", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ClientCode", System.Data.DataRowVersion.Original, Nothing)})
        '
        'AmountTextBox
        '
        Me.AmountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Amount", True))
        Me.AmountTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountTextBox.Location = New System.Drawing.Point(86, 11)
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.ReadOnly = True
        Me.AmountTextBox.Size = New System.Drawing.Size(111, 26)
        Me.AmountTextBox.TabIndex = 11
        Me.AmountTextBox.TabStop = False
        Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxnBindingSource
        '
        Me.TxnBindingSource.DataMember = "Txn"
        Me.TxnBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "CertData"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tbChange
        '
        Me.tbChange.BackColor = System.Drawing.Color.ForestGreen
        Me.tbChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChange.ForeColor = System.Drawing.Color.White
        Me.tbChange.Location = New System.Drawing.Point(81, 73)
        Me.tbChange.Name = "tbChange"
        Me.tbChange.ReadOnly = True
        Me.tbChange.Size = New System.Drawing.Size(116, 29)
        Me.tbChange.TabIndex = 47
        Me.tbChange.TabStop = False
        Me.tbChange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbTendered
        '
        Me.tbTendered.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Tendered", True))
        Me.tbTendered.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTendered.Location = New System.Drawing.Point(86, 37)
        Me.tbTendered.Name = "tbTendered"
        Me.tbTendered.ReadOnly = True
        Me.tbTendered.Size = New System.Drawing.Size(112, 26)
        Me.tbTendered.TabIndex = 48
        Me.tbTendered.TabStop = False
        Me.tbTendered.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Label11)
        Me.Panel4.Controls.Add(Me.tbTendered)
        Me.Panel4.Controls.Add(Label36)
        Me.Panel4.Controls.Add(Me.tbChange)
        Me.Panel4.Controls.Add(Me.AmountTextBox)
        Me.Panel4.Controls.Add(Label35)
        Me.Panel4.Location = New System.Drawing.Point(365, 73)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(237, 111)
        Me.Panel4.TabIndex = 50
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(27, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(172, 1)
        Me.Panel1.TabIndex = 50
        '
        'CashTextBox
        '
        Me.CashTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Cash", True))
        Me.CashTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashTextBox.Location = New System.Drawing.Point(125, 6)
        Me.CashTextBox.Name = "CashTextBox"
        Me.CashTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CashTextBox.TabIndex = 1
        Me.CashTextBox.Text = "0"
        Me.CashTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckTextBox
        '
        Me.CheckTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Check", True))
        Me.CheckTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckTextBox.Location = New System.Drawing.Point(125, 46)
        Me.CheckTextBox.Name = "CheckTextBox"
        Me.CheckTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CheckTextBox.TabIndex = 2
        Me.CheckTextBox.Text = "0"
        Me.CheckTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CCTextBox
        '
        Me.CCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "CC", True))
        Me.CCTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCTextBox.Location = New System.Drawing.Point(125, 81)
        Me.CCTextBox.Name = "CCTextBox"
        Me.CCTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CCTextBox.TabIndex = 3
        Me.CCTextBox.Text = "0"
        Me.CCTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GiftTextBox
        '
        Me.GiftTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "GiftCert", True))
        Me.GiftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GiftTextBox.Location = New System.Drawing.Point(110, 218)
        Me.GiftTextBox.Name = "GiftTextBox"
        Me.GiftTextBox.Size = New System.Drawing.Size(122, 29)
        Me.GiftTextBox.TabIndex = 8
        Me.GiftTextBox.Text = "0"
        Me.GiftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CouponTextBox
        '
        Me.CouponTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Coupon", True))
        Me.CouponTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouponTextBox.Location = New System.Drawing.Point(125, 123)
        Me.CouponTextBox.Name = "CouponTextBox"
        Me.CouponTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CouponTextBox.TabIndex = 4
        Me.CouponTextBox.Text = "0"
        Me.CouponTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ptText
        '
        Me.ptText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "PrePaid", True))
        Me.ptText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ptText.Location = New System.Drawing.Point(124, 522)
        Me.ptText.Name = "ptText"
        Me.ptText.Size = New System.Drawing.Size(122, 29)
        Me.ptText.TabIndex = 8
        Me.ptText.Text = "0"
        Me.ptText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ptText.Visible = False
        '
        'ptLab
        '
        Me.ptLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ptLab.Location = New System.Drawing.Point(7, 509)
        Me.ptLab.Name = "ptLab"
        Me.ptLab.Size = New System.Drawing.Size(108, 45)
        Me.ptLab.TabIndex = 66
        Me.ptLab.Text = "Prepaid Use:"
        Me.ptLab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ptLab.Visible = False
        '
        'AmtDuelbl
        '
        Me.AmtDuelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmtDuelbl.ForeColor = System.Drawing.Color.Red
        Me.AmtDuelbl.Location = New System.Drawing.Point(361, 365)
        Me.AmtDuelbl.Name = "AmtDuelbl"
        Me.AmtDuelbl.Size = New System.Drawing.Size(241, 46)
        Me.AmtDuelbl.TabIndex = 67
        Me.AmtDuelbl.Text = "Check Information of Transaction!"
        Me.AmtDuelbl.Visible = False
        '
        'ReceiptReport
        '
        Me.ReceiptReport.DataSource.DataObject = Me.SolvaRex
        Me.ReceiptReport.ReportDefinition = resources.GetString("ReceiptReport.ReportDefinition")
        Me.ReceiptReport.ReportName = "ByCertStyle"
        '
        'TxnLineBindingSource
        '
        Me.TxnLineBindingSource.DataMember = "TxnLine"
        Me.TxnLineBindingSource.DataSource = Me.SolvaRex
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.SolvaRex
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'pos58receipt
        '
        Me.pos58receipt.DataSource.DataObject = Me.SolvaRex
        Me.pos58receipt.ReportDefinition = resources.GetString("pos58receipt.ReportDefinition")
        Me.pos58receipt.ReportName = "ByCertStyle"
        '
        'pos582receipt
        '
        Me.pos582receipt.DataSource.DataObject = Me.SolvaRex
        Me.pos582receipt.ReportDefinition = resources.GetString("pos582receipt.ReportDefinition")
        Me.pos582receipt.ReportName = "ByCertStyle"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Cardname)
        Me.GroupBox1.Controls.Add(Label15)
        Me.GroupBox1.Controls.Add(Label14)
        Me.GroupBox1.Controls.Add(Me.CardBal)
        Me.GroupBox1.Controls.Add(Label13)
        Me.GroupBox1.Controls.Add(Me.ApplyButton)
        Me.GroupBox1.Controls.Add(Me.ScanBox)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Label34)
        Me.GroupBox1.Controls.Add(Label8)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.GiftBal)
        Me.GroupBox1.Controls.Add(Me.giftlbl)
        Me.GroupBox1.Controls.Add(Me.GiftTextBox)
        Me.GroupBox1.Controls.Add(Me.BtnScanLoyalty)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(15, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 285)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Certificate"
        '
        'Cardname
        '
        Me.Cardname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cardname.Location = New System.Drawing.Point(107, 161)
        Me.Cardname.Name = "Cardname"
        Me.Cardname.Size = New System.Drawing.Size(199, 16)
        Me.Cardname.TabIndex = 95
        '
        'CardBal
        '
        Me.CardBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardBal.Location = New System.Drawing.Point(112, 187)
        Me.CardBal.Name = "CardBal"
        Me.CardBal.Size = New System.Drawing.Size(120, 28)
        Me.CardBal.TabIndex = 92
        Me.CardBal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ApplyButton
        '
        Me.ApplyButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.Location = New System.Drawing.Point(234, 95)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(83, 29)
        Me.ApplyButton.TabIndex = 90
        Me.ApplyButton.Text = "Apply"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'ScanBox
        '
        Me.ScanBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanBox.Location = New System.Drawing.Point(18, 95)
        Me.ScanBox.Name = "ScanBox"
        Me.ScanBox.Size = New System.Drawing.Size(210, 29)
        Me.ScanBox.TabIndex = 71
        Me.ScanBox.TabStop = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button3.Location = New System.Drawing.Point(236, 230)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 50)
        Me.Button3.TabIndex = 89
        Me.Button3.Text = "Max"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button2.Location = New System.Drawing.Point(157, 27)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 61)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Remove Gift Scan"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GiftBal
        '
        Me.GiftBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GiftBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GiftBal.Location = New System.Drawing.Point(110, 252)
        Me.GiftBal.Name = "GiftBal"
        Me.GiftBal.Size = New System.Drawing.Size(120, 28)
        Me.GiftBal.TabIndex = 85
        Me.GiftBal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'giftlbl
        '
        Me.giftlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftlbl.Location = New System.Drawing.Point(106, 135)
        Me.giftlbl.Name = "giftlbl"
        Me.giftlbl.Size = New System.Drawing.Size(179, 14)
        Me.giftlbl.TabIndex = 84
        '
        'BtnScanLoyalty
        '
        Me.BtnScanLoyalty.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnScanLoyalty.ForeColor = System.Drawing.Color.DarkGreen
        Me.BtnScanLoyalty.Location = New System.Drawing.Point(2, 25)
        Me.BtnScanLoyalty.Name = "BtnScanLoyalty"
        Me.BtnScanLoyalty.Size = New System.Drawing.Size(149, 63)
        Me.BtnScanLoyalty.TabIndex = 5
        Me.BtnScanLoyalty.Text = "Scan Gift"
        Me.BtnScanLoyalty.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 750
        '
        'AccountTextBox
        '
        Me.AccountTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Account", True))
        Me.AccountTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountTextBox.Location = New System.Drawing.Point(125, 171)
        Me.AccountTextBox.Name = "AccountTextBox"
        Me.AccountTextBox.Size = New System.Drawing.Size(122, 29)
        Me.AccountTextBox.TabIndex = 72
        Me.AccountTextBox.Text = "0"
        Me.AccountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AccountTextBox.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 164)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 54)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "Account After Screen:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(Global.App.Resources.AppResources.unique, System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(346, 187)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(256, 194)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 71
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(382, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(192, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 64
        Me.PictureBox1.TabStop = False
        '
        'cbCCPrepaid
        '
        Me.cbCCPrepaid.AutoSize = True
        Me.cbCCPrepaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCCPrepaid.ForeColor = System.Drawing.Color.Red
        Me.cbCCPrepaid.Location = New System.Drawing.Point(262, 89)
        Me.cbCCPrepaid.Name = "cbCCPrepaid"
        Me.cbCCPrepaid.Size = New System.Drawing.Size(70, 17)
        Me.cbCCPrepaid.TabIndex = 74
        Me.cbCCPrepaid.Text = "PrePaid"
        Me.cbCCPrepaid.UseVisualStyleBackColor = True
        Me.cbCCPrepaid.Visible = False
        '
        'TenderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(624, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbCCPrepaid)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.AccountTextBox)
        Me.Controls.Add(Me.AmtDuelbl)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ptLab)
        Me.Controls.Add(Me.ptText)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Me.CouponTextBox)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Me.CashTextBox)
        Me.Controls.Add(Me.CCTextBox)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.CheckTextBox)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TenderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Take Payment"
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxnLineBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos58receipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos582receipt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents TxnBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TxnLineBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents txnlineAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TxnAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CertTranDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tbChange As System.Windows.Forms.TextBox
    Friend WithEvents tbTendered As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CashTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CCTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GiftTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CouponTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ptText As System.Windows.Forms.TextBox
    Friend WithEvents ptLab As System.Windows.Forms.Label
    Friend WithEvents AmtDuelbl As System.Windows.Forms.Label
    Public WithEvents ReceiptReport As C1.C1Report.C1Report
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents pos58receipt As C1.C1Report.C1Report
    Public WithEvents pos582receipt As C1.C1Report.C1Report
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnScanLoyalty As System.Windows.Forms.Button
    Friend WithEvents ScanBox As System.Windows.Forms.TextBox
    Friend WithEvents giftlbl As System.Windows.Forms.Label
    Friend WithEvents GiftBal As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents Cardname As System.Windows.Forms.Label
    Friend WithEvents CardBal As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents AccountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbCCPrepaid As System.Windows.Forms.CheckBox
End Class
End Namespace
