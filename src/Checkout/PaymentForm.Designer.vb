Namespace Checkout
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PaymentForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Label7, UserLabel, Label8, Label16, Label6, Label2, Label17, Label5, Label3, Label22, PwdLabel, Label14, Label4, Label1 As System.Windows.Forms.Label
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentForm))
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.AccountTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Label3 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        PwdLabel = New System.Windows.Forms.Label()
        UserLabel = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxnLineBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos58receipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos582receipt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(484, 139)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(32, 13)
        Label3.TabIndex = 20
        Label3.Text = "Tip: "
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(463, 113)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(53, 13)
        Label22.TabIndex = 18
        Label22.Text = "Discount: "
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(24, 19)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(42, 20)
        Label7.TabIndex = 10
        Label7.Text = "Tran"
        Label7.Visible = False
        AddHandler Label7.Click, AddressOf Me.Label7_Click
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(-1, 77)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(74, 20)
        Label14.TabIndex = 46
        Label14.Text = "Check"
        Label14.Visible = False
        '
        'PwdLabel
        '
        PwdLabel.AutoSize = True
        PwdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PwdLabel.Location = New System.Drawing.Point(38, 213)
        PwdLabel.Name = "PwdLabel"
        PwdLabel.Size = New System.Drawing.Size(94, 20)
        PwdLabel.TabIndex = 49
        PwdLabel.Text = "Totals: "
        AddHandler PwdLabel.Click, AddressOf Me.PwdLabel_Click
        '
        'UserLabel
        '
        UserLabel.AutoSize = True
        UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UserLabel.Location = New System.Drawing.Point(77, 94)
        UserLabel.Name = "UserLabel"
        UserLabel.Size = New System.Drawing.Size(55, 20)
        UserLabel.TabIndex = 0
        UserLabel.Text = "Cash: "
        UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(68, 130)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(64, 20)
        Label16.TabIndex = 2
        Label16.Text = "Check: "
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(27, 167)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(105, 20)
        Label8.TabIndex = 4
        Label8.Text = "Credit Card: "
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(3, 15)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(118, 42)
        Label6.TabIndex = 8
        Label6.Text = "Discount 2: "
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label2.Location = New System.Drawing.Point(1, 126)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(103, 16)
        Label2.TabIndex = 87
        Label2.Text = "Profit Percent: "
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label17.Location = New System.Drawing.Point(28, 181)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(76, 16)
        Label17.TabIndex = 88
        Label17.Text = "Profit Amt: "
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label5.Location = New System.Drawing.Point(8, 151)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(96, 16)
        Label5.TabIndex = 91
        Label5.Text = "Serial Number: "
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label4.Location = New System.Drawing.Point(4, 214)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(100, 16)
        Label4.TabIndex = 93
        Label4.Text = "Unit Measure: "
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label1.Location = New System.Drawing.Point(22, 246)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(82, 16)
        Label1.TabIndex = 94
        Label1.Text = "Warehouse: "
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
            New System.Data.Common.DataColumnMapping("Description", "Description"),
            New System.Data.Common.DataColumnMapping("PackageID", "PackageID"),
            New System.Data.Common.DataColumnMapping("Qty", "Qty"),
            New System.Data.Common.DataColumnMapping("EmpID", "EmpID"),
            New System.Data.Common.DataColumnMapping("AdjID", "AdjID"),
            New System.Data.Common.DataColumnMapping("ItemID", "ItemID"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("Disc1", "Disc1")})})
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
            New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PackageID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PackageID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PackageID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_AdjID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AdjID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AdjID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AdjID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ItemID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ItemID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ItemID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ItemID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Disc1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Disc1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Disc1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Disc1", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand12
        '
        Me.OleDbCommand12.CommandText = "INSERT INTO TxnLine (TxnID, Description, PackageID, Qty, EmpID, AdjID, ItemID, Am" &
"ount, Disc1) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?); SELECT TxnLineID, TxnID, ItemID, Descripti" &
"on, PackageID, EmpID, Qty, AdjID, Discount2, Discount4, " &
"Discount, OrigPrice, Amount, D" &
"isc1 from TxnLine where TxnLineID = @@IDENTITY"
        Me.OleDbCommand12.Connection = Me.dbconn
        Me.OleDbCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.[Integer], 0, "TxnID"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"),
            New System.Data.OleDb.OleDbParameter("PackageID", System.Data.OleDb.OleDbType.VarWChar, 0, "PackageID"),
            New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Integer], 0, "Qty"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("AdjID", System.Data.OleDb.OleDbType.[Integer], 0, "AdjID"),
            New System.Data.OleDb.OleDbParameter("ItemID", System.Data.OleDb.OleDbType.Currency, 0, "ItemID"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Disc1", System.Data.OleDb.OleDbType.Currency, 0, "Disc1")})
        '
        'OleDbCommand13
        '
        Me.OleDbCommand13.CommandText = "SELECT TxnLineID, TxnID, ItemID, Description, PackageID, EmpID, Qty, Ad" &
"jID, Discount2, Discount4, Discount, OrigPrice, " &
"Amount, Disc1 from TxnLine where TxnI" &
"D = ?"
        Me.OleDbCommand13.Connection = Me.dbconn
        '
        'OleDbCommand14
        '
        Me.OleDbCommand14.CommandText = resources.GetString("OleDbCommand14.CommandText")
        Me.OleDbCommand14.Connection = Me.dbconn
        Me.OleDbCommand14.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("TxnID", System.Data.OleDb.OleDbType.[Integer], 0, "TxnID"),
            New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.[Integer], 0, "Description"),
            New System.Data.OleDb.OleDbParameter("PackageID", System.Data.OleDb.OleDbType.VarWChar, 0, "PackageID"),
            New System.Data.OleDb.OleDbParameter("Qty", System.Data.OleDb.OleDbType.[Integer], 0, "Qty"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("AdjID", System.Data.OleDb.OleDbType.[Integer], 0, "AdjID"),
            New System.Data.OleDb.OleDbParameter("ItemID", System.Data.OleDb.OleDbType.Currency, 0, "ItemID"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("Disc1", System.Data.OleDb.OleDbType.Currency, 0, "Disc1"),
            New System.Data.OleDb.OleDbParameter("Original_TxnLineID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnLineID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PackageID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PackageID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PackageID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PackageID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Qty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Qty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_AdjID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AdjID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AdjID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AdjID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ItemID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ItemID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ItemID", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ItemID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Disc1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Disc1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Disc1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Disc1", System.Data.DataRowVersion.Original, Nothing)})
        '
        'TxnAdapter
        '
        Me.TxnAdapter.DeleteCommand = Me.OleDbCommand5
        Me.TxnAdapter.InsertCommand = Me.OleDbCommand6
        Me.TxnAdapter.SelectCommand = Me.OleDbCommand8
        Me.TxnAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Txn", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("TxnID", "TxnID"),
            New System.Data.Common.DataColumnMapping("Total", "Total"),
            New System.Data.Common.DataColumnMapping("TxnDate", "TxnDate"),
            New System.Data.Common.DataColumnMapping("TenderType", "TenderType"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("Change", "Change"),
            New System.Data.Common.DataColumnMapping("UpdateTime", "UpdateTime"),
            New System.Data.Common.DataColumnMapping("Category", "Category"),
            New System.Data.Common.DataColumnMapping("GiftCert", "GiftCert"),
            New System.Data.Common.DataColumnMapping("Coupon", "Coupon"),
            New System.Data.Common.DataColumnMapping("Discount", "Discount"),
            New System.Data.Common.DataColumnMapping("Disc4", "Disc4"),
            New System.Data.Common.DataColumnMapping("Surcharge", "Surcharge"),
            New System.Data.Common.DataColumnMapping("PrepayUsed", "PrepayUsed"),
            New System.Data.Common.DataColumnMapping("CustID", "CustID")})})
        Me.TxnAdapter.UpdateCommand = Me.OleDbCommand9
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.dbconn
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TenderType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TenderType", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TenderType", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TenderType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Change", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Change", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_UpdateTime", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UpdateTime", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UpdateTime", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UpdateTime", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Category", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Category", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Category", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_GiftCert", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Coupon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Discount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Discount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Discount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Discount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Disc4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Disc4", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Disc4", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Disc4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surcharge", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surcharge", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PrepayUsed", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PrepayUsed", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrepayUsed", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrepayUsed", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.dbconn
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Total", System.Data.OleDb.OleDbType.[Integer], 0, "Total"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("TenderType", System.Data.OleDb.OleDbType.WChar, 50, "TenderType"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Change", System.Data.OleDb.OleDbType.[Integer], 0, "Change"),
            New System.Data.OleDb.OleDbParameter("UpdateTime", System.Data.OleDb.OleDbType.WChar, 50, "UpdateTime"),
            New System.Data.OleDb.OleDbParameter("Category", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Category", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Discount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Discount", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Disc4", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Disc4", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Surcharge", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("PrepayUsed", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PrepayUsed", System.Data.DataRowVersion.Current, Nothing)})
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
            New System.Data.OleDb.OleDbParameter("Total", System.Data.OleDb.OleDbType.[Integer], 0, "Total"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("TenderType", System.Data.OleDb.OleDbType.WChar, 50, "TenderType"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Change", System.Data.OleDb.OleDbType.[Integer], 0, "Change"),
            New System.Data.OleDb.OleDbParameter("UpdateTime", System.Data.OleDb.OleDbType.WChar, 50, "UpdateTime"),
            New System.Data.OleDb.OleDbParameter("Category", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Category", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Discount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Discount", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Disc4", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Disc4", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Surcharge", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("PrepayUsed", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PrepayUsed", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Total1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate1", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TenderType", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TenderType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TenderType1", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TenderType", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Change", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Change1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Change", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UpdateTime", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UpdateTime", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UpdateTime1", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UpdateTime", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Category", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Category1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Category", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCert", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GiftCert1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "GiftCert", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Coupon", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Coupon1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Coupon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Discount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Discount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Discount1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Discount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Disc4", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Disc4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Disc41", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Disc4", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surcharge", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surcharge1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "Surcharge", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrepayUsed", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PrepayUsed", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrepayUsed1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "PrepayUsed", System.Data.DataRowVersion.Original, Nothing)})
        '
        'btnsave
        '
        Me.btnsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsave.BackColor = System.Drawing.SystemColors.Control
        Me.btnsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnsave.Location = New System.Drawing.Point(346, 291)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(137, 50)
        Me.btnsave.TabIndex = 10
        Me.btnsave.Text = "SAVE"
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(498, 291)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 50)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CertTranDataAdapter
        '
        Me.CertTranDataAdapter.DeleteCommand = Me.OleDbCommand19
        Me.CertTranDataAdapter.InsertCommand = Me.OleDbCommand20
        Me.CertTranDataAdapter.SelectCommand = Me.OleDbCommand21
        Me.CertTranDataAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CertTran", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("CertTranID", "CertTranID"),
            New System.Data.Common.DataColumnMapping("TypeID", "TypeID"),
            New System.Data.Common.DataColumnMapping("Total", "Total"),
            New System.Data.Common.DataColumnMapping("TxnDate", "TxnDate"),
            New System.Data.Common.DataColumnMapping("Amount", "Amount"),
            New System.Data.Common.DataColumnMapping("EmpID", "EmpID")})})
        Me.CertTranDataAdapter.UpdateCommand = Me.OleDbCommand22
        '
        'OleDbCommand19
        '
        Me.OleDbCommand19.CommandText = resources.GetString("OleDbCommand19.CommandText")
        Me.OleDbCommand19.Connection = Me.dbconn
        Me.OleDbCommand19.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_CertTranID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertTranID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TypeID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TypeID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand20
        '
        Me.OleDbCommand20.CommandText = "INSERT INTO CertTran (TypeID, TxnID, TxnDate, Amount, EmpID) VALUES (?, ?, ?, ?," &
" ?)"
        Me.OleDbCommand20.Connection = Me.dbconn
        Me.OleDbCommand20.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("TypeID", System.Data.OleDb.OleDbType.[Integer], 0, "TypeID"),
            New System.Data.OleDb.OleDbParameter("Total", System.Data.OleDb.OleDbType.[Integer], 0, "Total"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpID")})
        '
        'OleDbCommand21
        '
        Me.OleDbCommand21.CommandText = "SELECT        CertTranID, TypeID, TxnID, TxnDate, Amount, EmpID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            CertT" &
"ran" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (TxnID = 2)"
        Me.OleDbCommand21.Connection = Me.dbconn
        '
        'OleDbCommand22
        '
        Me.OleDbCommand22.CommandText = resources.GetString("OleDbCommand22.CommandText")
        Me.OleDbCommand22.Connection = Me.dbconn
        Me.OleDbCommand22.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("TypeID", System.Data.OleDb.OleDbType.[Integer], 0, "TypeID"),
            New System.Data.OleDb.OleDbParameter("Total", System.Data.OleDb.OleDbType.[Integer], 0, "Total"),
            New System.Data.OleDb.OleDbParameter("TxnDate", System.Data.OleDb.OleDbType.[Date], 0, "TxnDate"),
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Currency, 0, "Amount"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("Original_CertTranID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CertTranID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TypeID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TypeID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TypeID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Total", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Total", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_TxnDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TxnDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TxnDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Amount", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Amount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'AmountTextBox
        '
        Me.AmountTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountTextBox.Location = New System.Drawing.Point(86, 11)
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.ReadOnly = True
        Me.AmountTextBox.Size = New System.Drawing.Size(111, 26)
        Me.AmountTextBox.TabIndex = 11
        Me.AmountTextBox.TabStop = False
        Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmountTextBox.Visible = False
        '
        'TxnBindingSource
        '
        Me.TxnBindingSource.DataMember = "Txn"
        Me.TxnBindingSource.DataSource = Me.SolvaRex
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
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
        Me.tbChange.Visible = False
        '
        'tbTendered
        '
        Me.tbTendered.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTendered.Location = New System.Drawing.Point(141, 210)
        Me.tbTendered.Name = "tbTendered"
        Me.tbTendered.ReadOnly = True
        Me.tbTendered.Size = New System.Drawing.Size(122, 26)
        Me.tbTendered.TabIndex = 48
        Me.tbTendered.TabStop = False
        Me.tbTendered.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Label14)
        Me.Panel4.Controls.Add(Me.tbChange)
        Me.Panel4.Controls.Add(Me.AmountTextBox)
        Me.Panel4.Controls.Add(Label7)
        Me.Panel4.Location = New System.Drawing.Point(35, 319)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(267, 111)
        Me.Panel4.TabIndex = 50
        Me.Panel4.Visible = False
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
        Me.CashTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashTextBox.Location = New System.Drawing.Point(141, 88)
        Me.CashTextBox.Name = "CashTextBox"
        Me.CashTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CashTextBox.TabIndex = 1
        Me.CashTextBox.Text = "0"
        Me.CashTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckTextBox
        '
        Me.CheckTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckTextBox.Location = New System.Drawing.Point(141, 128)
        Me.CheckTextBox.Name = "CheckTextBox"
        Me.CheckTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CheckTextBox.TabIndex = 2
        Me.CheckTextBox.Text = "0"
        Me.CheckTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CCTextBox
        '
        Me.CCTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCTextBox.Location = New System.Drawing.Point(141, 163)
        Me.CCTextBox.Name = "CCTextBox"
        Me.CCTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CCTextBox.TabIndex = 3
        Me.CCTextBox.Text = "0"
        Me.CCTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GiftTextBox
        '
        Me.GiftTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TxnBindingSource, "Surcharge", True))
        Me.GiftTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GiftTextBox.Location = New System.Drawing.Point(113, 205)
        Me.GiftTextBox.Name = "GiftTextBox"
        Me.GiftTextBox.Size = New System.Drawing.Size(122, 29)
        Me.GiftTextBox.TabIndex = 8
        Me.GiftTextBox.Text = "0"
        Me.GiftTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CouponTextBox
        '
        Me.CouponTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouponTextBox.Location = New System.Drawing.Point(130, 21)
        Me.CouponTextBox.Name = "CouponTextBox"
        Me.CouponTextBox.Size = New System.Drawing.Size(122, 29)
        Me.CouponTextBox.TabIndex = 4
        Me.CouponTextBox.Text = "0"
        Me.CouponTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'ptText
        '
        Me.ptText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ptText.Location = New System.Drawing.Point(115, 291)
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
        Me.ptLab.Location = New System.Drawing.Point(-2, 278)
        Me.ptLab.Name = "ptLab"
        Me.ptLab.Size = New System.Drawing.Size(108, 45)
        Me.ptLab.TabIndex = 66
        Me.ptLab.Text = "Use Layaway:"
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
        Me.AmtDuelbl.Text = "Amount Due" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "With Coupons"
        Me.AmtDuelbl.Visible = False
        '
        'ReceiptReport
        '
        Me.ReceiptReport.DataSource.DataObject = Me.SolvaRex
        Me.ReceiptReport.ReportDefinition = resources.GetString("ReceiptReport.ReportDefinition")
        Me.ReceiptReport.ReportName = "Report1"
        '
        'TxnLineBindingSource
        '
        Me.TxnLineBindingSource.DataMember = "TxnLine"
        Me.TxnLineBindingSource.DataSource = Me.SolvaRex
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "CertTran"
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
        Me.pos58receipt.ReportName = "Report1"
        '
        'pos582receipt
        '
        Me.pos582receipt.DataSource.DataObject = Me.SolvaRex
        Me.pos582receipt.ReportDefinition = resources.GetString("pos582receipt.ReportDefinition")
        Me.pos582receipt.ReportName = "Report1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Cardname)
        Me.GroupBox1.Controls.Add(Label1)
        Me.GroupBox1.Controls.Add(Label4)
        Me.GroupBox1.Controls.Add(Me.CardBal)
        Me.GroupBox1.Controls.Add(Label5)
        Me.GroupBox1.Controls.Add(Me.ptLab)
        Me.GroupBox1.Controls.Add(Me.ApplyButton)
        Me.GroupBox1.Controls.Add(Me.ptText)
        Me.GroupBox1.Controls.Add(Me.ScanBox)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Label17)
        Me.GroupBox1.Controls.Add(Label2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.GiftBal)
        Me.GroupBox1.Controls.Add(Me.giftlbl)
        Me.GroupBox1.Controls.Add(Me.GiftTextBox)
        Me.GroupBox1.Controls.Add(Me.BtnScanLoyalty)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(12, 474)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 381)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Loyalty Barcode"
        Me.GroupBox1.Visible = False
        '
        'Cardname
        '
        Me.Cardname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cardname.Location = New System.Drawing.Point(110, 136)
        Me.Cardname.Name = "Cardname"
        Me.Cardname.Size = New System.Drawing.Size(199, 16)
        Me.Cardname.TabIndex = 95
        '
        'CardBal
        '
        Me.CardBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardBal.Location = New System.Drawing.Point(115, 174)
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
        Me.Button3.Location = New System.Drawing.Point(239, 217)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 50)
        Me.Button3.TabIndex = 89
        Me.Button3.Text = "REMOVE"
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
        Me.Button2.Text = "ADD GIFT CARD"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GiftBal
        '
        Me.GiftBal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GiftBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GiftBal.Location = New System.Drawing.Point(113, 239)
        Me.GiftBal.Name = "GiftBal"
        Me.GiftBal.Size = New System.Drawing.Size(120, 28)
        Me.GiftBal.TabIndex = 85
        Me.GiftBal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'giftlbl
        '
        Me.giftlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.giftlbl.Location = New System.Drawing.Point(110, 111)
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
        Me.BtnScanLoyalty.Text = "SCAN LOYALTY CARD"
        Me.BtnScanLoyalty.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 750
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.App.Resources.AppResources.unique
        Me.PictureBox2.Location = New System.Drawing.Point(346, 66)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(256, 194)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 71
        Me.PictureBox2.TabStop = False
        '
        'AccountTextBox
        '
        Me.AccountTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountTextBox.Location = New System.Drawing.Point(130, 69)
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
        Me.Label10.Location = New System.Drawing.Point(13, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 54)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "Account:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Label6)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.CouponTextBox)
        Me.Panel2.Controls.Add(Me.AccountTextBox)
        Me.Panel2.Location = New System.Drawing.Point(28, 343)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(264, 113)
        Me.Panel2.TabIndex = 74
        Me.Panel2.Visible = False
        '
        'PaymentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(624, 351)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(PwdLabel)
        Me.Controls.Add(Me.AmtDuelbl)
        Me.Controls.Add(Me.tbTendered)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.CashTextBox)
        Me.Controls.Add(Me.CCTextBox)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Me.CheckTextBox)
        Me.Controls.Add(Label22)
        Me.Controls.Add(UserLabel)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaymentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment Entry"
        CType(Me.TxnBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxnLineBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos58receipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos582receipt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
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
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
