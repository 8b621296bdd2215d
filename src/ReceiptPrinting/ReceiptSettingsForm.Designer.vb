Namespace ReceiptPrinting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReceiptSettingsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReceiptSettingsForm))
        Dim MySettings1 As My.MySettings = New My.MySettings()
        Dim asdfdd1tyyy As System.Windows.Forms.Label
        Dim asdfg As System.Windows.Forms.Label
        Dim asdgg As System.Windows.Forms.Label
        Dim asdgg2 As System.Windows.Forms.Label
        Dim asdgg3 As System.Windows.Forms.Label
        Dim asdgg4 As System.Windows.Forms.Label
        Dim PrintSizeLabel As System.Windows.Forms.Label
        Dim asdfdd1tyyyy As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.PrinterPrefsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrinterNameTextBox = New System.Windows.Forms.TextBox()
        Me.HasCashDrawerCheckBox = New System.Windows.Forms.CheckBox()
        Me.SequenceTextBox = New System.Windows.Forms.TextBox()
        Me.AutoPrintCheckBox = New System.Windows.Forms.CheckBox()
        Me.HeaderTextBox = New System.Windows.Forms.TextBox()
        Me.FooterTextBox = New System.Windows.Forms.TextBox()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.PPAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.rbStart = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OffsetY = New System.Windows.Forms.NumericUpDown()
        Me.OffsetX = New System.Windows.Forms.NumericUpDown()
        Me.NextApptCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApptHeadTextBox = New System.Windows.Forms.TextBox()
        Me.ApptFootTextBox = New System.Windows.Forms.TextBox()
        Me.demolabel = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.printerpanel = New System.Windows.Forms.Panel()
        Me.POS582RadioButton = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ForcePageCheckBox = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.usbDrawer = New System.Windows.Forms.CheckBox()
        Me.HasPrinterCheckBox = New System.Windows.Forms.CheckBox()
        Me.ComPortComboBox = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LogoPixPictureBox = New System.Windows.Forms.PictureBox()
        Me.logocenter = New System.Windows.Forms.RadioButton()
        Me.logoleft = New System.Windows.Forms.RadioButton()
        Me.LogoHeightTextBox = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PrintLogoCheckBox = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CopiesNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.ReceiptReport = New C1.C1Report.C1Report()
        Me.pos58receipt = New C1.C1Report.C1Report()
        Me.pos582receipt = New C1.C1Report.C1Report()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ShowCompanyNameCheckBox = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.C1PreviewPane1 = New C1.Win.C1Preview.C1PreviewPane()
        asdfdd1tyyy = New System.Windows.Forms.Label()
        asdfg = New System.Windows.Forms.Label()
        asdgg = New System.Windows.Forms.Label()
        asdgg2 = New System.Windows.Forms.Label()
        asdgg3 = New System.Windows.Forms.Label()
        asdgg4 = New System.Windows.Forms.Label()
        PrintSizeLabel = New System.Windows.Forms.Label()
        asdfdd1tyyyy = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        CType(Me.PrinterPrefsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.printerpanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoPixPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopiesNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos58receipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos582receipt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.C1PreviewPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'asdfdd1tyyy
        '
        asdfdd1tyyy.AutoSize = True
        asdfdd1tyyy.Location = New System.Drawing.Point(3, 0)
        asdfdd1tyyy.Name = "asdfdd1tyyy"
        asdfdd1tyyy.Size = New System.Drawing.Size(71, 13)
        asdfdd1tyyy.TabIndex = 3
        asdfdd1tyyy.Text = "Printer Name"
        '
        'asdfg
        '
        asdfg.AutoSize = True
        asdfg.Location = New System.Drawing.Point(21, 198)
        asdfg.Name = "asdfg"
        asdfg.Size = New System.Drawing.Size(85, 13)
        asdfg.TabIndex = 13
        asdfg.Text = "Receipt Header"
        '
        'asdgg
        '
        asdgg.AutoSize = True
        asdgg.Location = New System.Drawing.Point(11, 376)
        asdgg.Name = "asdgg"
        asdgg.Size = New System.Drawing.Size(100, 13)
        asdgg.TabIndex = 28
        asdgg.Text = "Next Appointment:"
        '
        'asdgg2
        '
        asdgg2.AutoSize = True
        asdgg2.Location = New System.Drawing.Point(21, 272)
        asdgg2.Name = "asdgg2"
        asdgg2.Size = New System.Drawing.Size(80, 13)
        asdgg2.TabIndex = 30
        asdgg2.Text = "Receipt Footer"
        '
        'asdgg3
        '
        asdgg3.AutoSize = True
        asdgg3.Location = New System.Drawing.Point(11, 409)
        asdgg3.Name = "asdgg3"
        asdgg3.Size = New System.Drawing.Size(95, 13)
        asdgg3.TabIndex = 32
        asdgg3.Text = "Footer Message:"
        '
        'asdgg4
        '
        asdgg4.AutoSize = True
        asdgg4.Location = New System.Drawing.Point(164, 122)
        asdgg4.Name = "asdgg4"
        asdgg4.Size = New System.Drawing.Size(53, 13)
        asdgg4.TabIndex = 37
        asdgg4.Text = "Sequence"
        '
        'PrintSizeLabel
        '
        PrintSizeLabel.AutoSize = True
        PrintSizeLabel.Location = New System.Drawing.Point(9, 40)
        PrintSizeLabel.Name = "label1"
        PrintSizeLabel.Size = New System.Drawing.Size(109, 13)
        PrintSizeLabel.TabIndex = 4
        PrintSizeLabel.Text = "Preferred Print Size"
        '
        'asdfdd1tyyyy
        '
        asdfdd1tyyyy.AutoSize = True
        asdfdd1tyyyy.Location = New System.Drawing.Point(218, 24)
        asdfdd1tyyyy.Name = "label1"
        asdfdd1tyyyy.Size = New System.Drawing.Size(83, 13)
        asdfdd1tyyyy.TabIndex = 8
        asdfdd1tyyyy.Text = "Paper Position"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(233, 347)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(82, 13)
        Label4.TabIndex = 34
        Label4.Text = "Number of Copies"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "uCerts"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PrinterPrefsBindingSource
        '
        Me.PrinterPrefsBindingSource.DataMember = "PrinterPrefs"
        Me.PrinterPrefsBindingSource.DataSource = Me.SolvaRex
        '
        'PrinterNameTextBox
        '
        Me.PrinterNameTextBox.Location = New System.Drawing.Point(27, 16)
        Me.PrinterNameTextBox.Name = "PrinterNameTextBox"
        Me.PrinterNameTextBox.ReadOnly = True
        Me.PrinterNameTextBox.Size = New System.Drawing.Size(245, 20)
        Me.PrinterNameTextBox.TabIndex = 2
        '
        'HasCashDrawerCheckBox
        '
        Me.HasCashDrawerCheckBox.AutoSize = True
        Me.HasCashDrawerCheckBox.Location = New System.Drawing.Point(6, 72)
        Me.HasCashDrawerCheckBox.Name = "HasCashDrawerCheckBox"
        Me.HasCashDrawerCheckBox.Size = New System.Drawing.Size(136, 17)
        Me.HasCashDrawerCheckBox.TabIndex = 5
        Me.HasCashDrawerCheckBox.Text = "Has Cash Drawer(Serial)"
        '
        'SequenceTextBox
        '
        Me.SequenceTextBox.Location = New System.Drawing.Point(-641, 496)
        Me.SequenceTextBox.Name = "SequenceTextBox"
        Me.SequenceTextBox.Size = New System.Drawing.Size(104, 20)
        Me.SequenceTextBox.TabIndex = 10
        '
        'AutoPrintCheckBox
        '
        Me.AutoPrintCheckBox.AutoSize = True
        Me.AutoPrintCheckBox.Location = New System.Drawing.Point(147, 72)
        Me.AutoPrintCheckBox.Name = "AutoPrintCheckBox"
        Me.AutoPrintCheckBox.Size = New System.Drawing.Size(149, 17)
        Me.AutoPrintCheckBox.TabIndex = 6
        Me.AutoPrintCheckBox.Text = "Auto-Print after transaction?"
        '
        'HeaderTextBox
        '
        Me.HeaderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrinterPrefsBindingSource, "ReceiptHeader", True))
        Me.HeaderTextBox.Location = New System.Drawing.Point(60, 214)
        Me.HeaderTextBox.Multiline = True
        Me.HeaderTextBox.Name = "HeaderTextBox"
        Me.HeaderTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HeaderTextBox.Size = New System.Drawing.Size(365, 55)
        Me.HeaderTextBox.TabIndex = 7
        '
        'FooterTextBox
        '
        Me.FooterTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrinterPrefsBindingSource, "ReceiptFooter", True))
        Me.FooterTextBox.Location = New System.Drawing.Point(60, 288)
        Me.FooterTextBox.Multiline = True
        Me.FooterTextBox.Name = "FooterTextBox"
        Me.FooterTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FooterTextBox.Size = New System.Drawing.Size(365, 34)
        Me.FooterTextBox.TabIndex = 8
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.MySettings.Default.uniquegiftConnectionString
        '
        'PPAdapter
        '
        Me.PPAdapter.DeleteCommand = Me.OleDbCommand1
        Me.PPAdapter.InsertCommand = Me.OleDbCommand2
        Me.PPAdapter.SelectCommand = Me.OleDbCommand3
        Me.PPAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PrinterPrefs", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("ConnectionID", "ConnectionID"),
            New System.Data.Common.DataColumnMapping("ComputerName", "ComputerName"),
            New System.Data.Common.DataColumnMapping("HasDrawer", "HasDrawer"),
            New System.Data.Common.DataColumnMapping("HasPrinter", "HasPrinter"),
            New System.Data.Common.DataColumnMapping("Sequence", "Sequence"),
            New System.Data.Common.DataColumnMapping("AutoPrint", "AutoPrint"),
            New System.Data.Common.DataColumnMapping("ShowNextAppt", "ShowNextAppt"),
            New System.Data.Common.DataColumnMapping("NextApptHeader", "NextApptHeader"),
            New System.Data.Common.DataColumnMapping("NextApptFooter", "NextApptFooter"),
            New System.Data.Common.DataColumnMapping("ReceiptHeader", "ReceiptHeader"),
            New System.Data.Common.DataColumnMapping("ReceiptFooter", "ReceiptFooter"),
            New System.Data.Common.DataColumnMapping("ReceiptFooterMessage", "ReceiptFooterMessage"),
            New System.Data.Common.DataColumnMapping("HasSerialCash", "HasSerialCash"),
            New System.Data.Common.DataColumnMapping("ComPort", "ComPort"),
            New System.Data.Common.DataColumnMapping("PrintLogo", "PrintLogo"),
            New System.Data.Common.DataColumnMapping("LogoWidth", "LogoWidth"),
            New System.Data.Common.DataColumnMapping("LogoAlign", "LogoAlign"),
            New System.Data.Common.DataColumnMapping("LogoHeight", "LogoHeight"),
            New System.Data.Common.DataColumnMapping("CopyCount", "CopyCount"),
            New System.Data.Common.DataColumnMapping("ForcePage", "ForcePage"),
            New System.Data.Common.DataColumnMapping("IsPos58", "IsPos58"),
            New System.Data.Common.DataColumnMapping("ReceiptWidth", "ReceiptWidth"),
            New System.Data.Common.DataColumnMapping("CreditReceiptFooter", "CreditReceiptFooter"),
            New System.Data.Common.DataColumnMapping("ShowCompanyName", "ShowCompanyName")})})
        Me.PPAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ConnectionID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ConnectionID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ComputerName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ComputerName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ComputerName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ComputerName", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HasDrawer", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HasDrawer", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HasDrawer", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HasDrawer", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HasPrinter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HasPrinter", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HasPrinter", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HasPrinter", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Sequence", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Sequence", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_AutoPrint", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AutoPrint", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AutoPrint", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AutoPrint", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ShowNextAppt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ShowNextAppt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ShowNextAppt", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ShowNextAppt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NextApptHeader", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NextApptHeader", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NextApptHeader", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NextApptHeader", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NextApptFooter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NextApptFooter", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NextApptFooter", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NextApptFooter", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HasSerialCash", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HasSerialCash", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HasSerialCash", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HasSerialCash", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ComPort", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ComPort", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ComPort", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ComPort", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PrintLogo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PrintLogo", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrintLogo", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrintLogo", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LogoWidth", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LogoWidth", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LogoWidth", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogoWidth", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LogoAlign", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LogoAlign", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LogoAlign", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogoAlign", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LogoHeight", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LogoHeight", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LogoHeight", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogoHeight", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CopyCount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CopyCount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CopyCount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CopyCount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ForcePage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ForcePage", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ForcePage", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ForcePage", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IsPos58", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsPos58", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsPos58", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsPos58", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ReceiptWidth", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReceiptWidth", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ReceiptWidth", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReceiptWidth", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ShowCompanyName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ShowCompanyName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ShowCompanyName", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ShowCompanyName", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ComputerName", System.Data.OleDb.OleDbType.VarWChar, 0, "ComputerName"),
            New System.Data.OleDb.OleDbParameter("HasDrawer", System.Data.OleDb.OleDbType.[Boolean], 0, "HasDrawer"),
            New System.Data.OleDb.OleDbParameter("HasPrinter", System.Data.OleDb.OleDbType.[Boolean], 0, "HasPrinter"),
            New System.Data.OleDb.OleDbParameter("Sequence", System.Data.OleDb.OleDbType.VarWChar, 0, "Sequence"),
            New System.Data.OleDb.OleDbParameter("AutoPrint", System.Data.OleDb.OleDbType.[Boolean], 0, "AutoPrint"),
            New System.Data.OleDb.OleDbParameter("ShowNextAppt", System.Data.OleDb.OleDbType.[Boolean], 0, "ShowNextAppt"),
            New System.Data.OleDb.OleDbParameter("NextApptHeader", System.Data.OleDb.OleDbType.VarWChar, 0, "NextApptHeader"),
            New System.Data.OleDb.OleDbParameter("NextApptFooter", System.Data.OleDb.OleDbType.VarWChar, 0, "NextApptFooter"),
            New System.Data.OleDb.OleDbParameter("ReceiptHeader", System.Data.OleDb.OleDbType.LongVarWChar, 0, "ReceiptHeader"),
            New System.Data.OleDb.OleDbParameter("ReceiptFooter", System.Data.OleDb.OleDbType.LongVarWChar, 0, "ReceiptFooter"),
            New System.Data.OleDb.OleDbParameter("ReceiptFooterMessage", System.Data.OleDb.OleDbType.LongVarWChar, 0, "ReceiptFooterMessage"),
            New System.Data.OleDb.OleDbParameter("HasSerialCash", System.Data.OleDb.OleDbType.[Boolean], 0, "HasSerialCash"),
            New System.Data.OleDb.OleDbParameter("ComPort", System.Data.OleDb.OleDbType.VarWChar, 0, "ComPort"),
            New System.Data.OleDb.OleDbParameter("PrintLogo", System.Data.OleDb.OleDbType.[Boolean], 0, "PrintLogo"),
            New System.Data.OleDb.OleDbParameter("LogoWidth", System.Data.OleDb.OleDbType.VarWChar, 0, "LogoWidth"),
            New System.Data.OleDb.OleDbParameter("LogoAlign", System.Data.OleDb.OleDbType.[Integer], 0, "LogoAlign"),
            New System.Data.OleDb.OleDbParameter("LogoHeight", System.Data.OleDb.OleDbType.[Double], 0, "LogoHeight"),
            New System.Data.OleDb.OleDbParameter("CopyCount", System.Data.OleDb.OleDbType.[Integer], 0, "CopyCount"),
            New System.Data.OleDb.OleDbParameter("ForcePage", System.Data.OleDb.OleDbType.[Boolean], 0, "ForcePage"),
            New System.Data.OleDb.OleDbParameter("IsPos58", System.Data.OleDb.OleDbType.[Boolean], 0, "IsPos58"),
            New System.Data.OleDb.OleDbParameter("ReceiptWidth", System.Data.OleDb.OleDbType.[Boolean], 0, "ReceiptWidth"),
            New System.Data.OleDb.OleDbParameter("CreditReceiptFooter", System.Data.OleDb.OleDbType.LongVarBinary, 0, "CreditReceiptFooter"),
            New System.Data.OleDb.OleDbParameter("ShowCompanyName", System.Data.OleDb.OleDbType.[Boolean], 0, "ShowCompanyName")})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ComputerName", System.Data.OleDb.OleDbType.VarWChar, 0, "ComputerName"),
            New System.Data.OleDb.OleDbParameter("HasDrawer", System.Data.OleDb.OleDbType.[Boolean], 0, "HasDrawer"),
            New System.Data.OleDb.OleDbParameter("HasPrinter", System.Data.OleDb.OleDbType.[Boolean], 0, "HasPrinter"),
            New System.Data.OleDb.OleDbParameter("Sequence", System.Data.OleDb.OleDbType.VarWChar, 0, "Sequence"),
            New System.Data.OleDb.OleDbParameter("AutoPrint", System.Data.OleDb.OleDbType.[Boolean], 0, "AutoPrint"),
            New System.Data.OleDb.OleDbParameter("ShowNextAppt", System.Data.OleDb.OleDbType.[Boolean], 0, "ShowNextAppt"),
            New System.Data.OleDb.OleDbParameter("NextApptHeader", System.Data.OleDb.OleDbType.VarWChar, 0, "NextApptHeader"),
            New System.Data.OleDb.OleDbParameter("NextApptFooter", System.Data.OleDb.OleDbType.VarWChar, 0, "NextApptFooter"),
            New System.Data.OleDb.OleDbParameter("ReceiptHeader", System.Data.OleDb.OleDbType.LongVarWChar, 0, "ReceiptHeader"),
            New System.Data.OleDb.OleDbParameter("ReceiptFooter", System.Data.OleDb.OleDbType.LongVarWChar, 0, "ReceiptFooter"),
            New System.Data.OleDb.OleDbParameter("ReceiptFooterMessage", System.Data.OleDb.OleDbType.LongVarWChar, 0, "ReceiptFooterMessage"),
            New System.Data.OleDb.OleDbParameter("HasSerialCash", System.Data.OleDb.OleDbType.[Boolean], 0, "HasSerialCash"),
            New System.Data.OleDb.OleDbParameter("ComPort", System.Data.OleDb.OleDbType.VarWChar, 0, "ComPort"),
            New System.Data.OleDb.OleDbParameter("PrintLogo", System.Data.OleDb.OleDbType.[Boolean], 0, "PrintLogo"),
            New System.Data.OleDb.OleDbParameter("LogoWidth", System.Data.OleDb.OleDbType.VarWChar, 0, "LogoWidth"),
            New System.Data.OleDb.OleDbParameter("LogoAlign", System.Data.OleDb.OleDbType.[Integer], 0, "LogoAlign"),
            New System.Data.OleDb.OleDbParameter("LogoHeight", System.Data.OleDb.OleDbType.[Double], 0, "LogoHeight"),
            New System.Data.OleDb.OleDbParameter("CopyCount", System.Data.OleDb.OleDbType.[Integer], 0, "CopyCount"),
            New System.Data.OleDb.OleDbParameter("ForcePage", System.Data.OleDb.OleDbType.[Boolean], 0, "ForcePage"),
            New System.Data.OleDb.OleDbParameter("IsPos58", System.Data.OleDb.OleDbType.[Boolean], 0, "IsPos58"),
            New System.Data.OleDb.OleDbParameter("ReceiptWidth", System.Data.OleDb.OleDbType.[Boolean], 0, "ReceiptWidth"),
            New System.Data.OleDb.OleDbParameter("CreditReceiptFooter", System.Data.OleDb.OleDbType.LongVarBinary, 0, "CreditReceiptFooter"),
            New System.Data.OleDb.OleDbParameter("ShowCompanyName", System.Data.OleDb.OleDbType.[Boolean], 0, "ShowCompanyName"),
            New System.Data.OleDb.OleDbParameter("Original_ConnectionID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ConnectionID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ComputerName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ComputerName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ComputerName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ComputerName", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HasDrawer", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HasDrawer", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HasDrawer", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HasDrawer", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HasPrinter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HasPrinter", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HasPrinter", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HasPrinter", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Sequence", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Sequence", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sequence", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_AutoPrint", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AutoPrint", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AutoPrint", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AutoPrint", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ShowNextAppt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ShowNextAppt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ShowNextAppt", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ShowNextAppt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NextApptHeader", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NextApptHeader", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NextApptHeader", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NextApptHeader", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NextApptFooter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NextApptFooter", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NextApptFooter", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NextApptFooter", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HasSerialCash", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HasSerialCash", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HasSerialCash", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HasSerialCash", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ComPort", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ComPort", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ComPort", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ComPort", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PrintLogo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PrintLogo", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PrintLogo", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrintLogo", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LogoWidth", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LogoWidth", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LogoWidth", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogoWidth", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LogoAlign", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LogoAlign", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LogoAlign", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogoAlign", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LogoHeight", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LogoHeight", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LogoHeight", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LogoHeight", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CopyCount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CopyCount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CopyCount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CopyCount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ForcePage", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ForcePage", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ForcePage", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ForcePage", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IsPos58", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsPos58", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IsPos58", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IsPos58", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ReceiptWidth", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ReceiptWidth", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ReceiptWidth", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ReceiptWidth", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_ShowCompanyName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ShowCompanyName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ShowCompanyName", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ShowCompanyName", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(268, 615)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 30)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Commit Change"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.CausesValidation = False
        Me.Button2.Location = New System.Drawing.Point(376, 615)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 30)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(291, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(101, 26)
        Me.Button3.TabIndex = 21
        Me.Button3.TabStop = False
        Me.Button3.Text = "Browse >>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'rbStart
        '
        Me.rbStart.AutoSize = True
        Me.rbStart.Location = New System.Drawing.Point(203, 42)
        Me.rbStart.Name = "rbStart"
        Me.rbStart.Size = New System.Drawing.Size(77, 17)
        Me.rbStart.TabIndex = 3
        Me.rbStart.Text = "Page Start"
        Me.rbStart.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(299, 42)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(88, 17)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.Text = "Page Finish"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(21, 615)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(182, 30)
        Me.Button4.TabIndex = 24
        Me.Button4.TabStop = False
        Me.Button4.Text = "Preview Receipt"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(255, 585)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Adjust for Vertical Position"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 585)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Adjust for Horizontal Position"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 563)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(467, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Advance settings. USE CAUTION. Setting all of these values to 0 resets to default" &
    " position."
        '
        'OffsetY
        '
        Me.OffsetY.DecimalPlaces = 2
        Me.OffsetY.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.OffsetY.Location = New System.Drawing.Point(399, 581)
        Me.OffsetY.Name = "OffsetY"
        Me.OffsetY.Size = New System.Drawing.Size(58, 20)
        Me.OffsetY.TabIndex = 13
        Me.OffsetY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MySettings1
        '
        MySettings1.AutoPrint = False
        MySettings1.barcodeOffsetX = New Decimal(New Integer() {25, 0, 0, 131072})
        MySettings1.barcodeOffsetY = New Decimal(New Integer() {5, 0, 0, 65536})
        MySettings1.ComPort = ""
        MySettings1.Copies = 1
        MySettings1.ForcePage = False
        MySettings1.HasCashDrawer = False
        MySettings1.HasPrinter = False
        MySettings1.HasSerialCash = False
        MySettings1.LabelOffsetX = New Decimal(New Integer() {25, 0, 0, 131072})
        MySettings1.LabelOffsetY = New Decimal(New Integer() {5, 0, 0, 65536})
        MySettings1.Pos58 = False
        MySettings1.Pos582 = False
        MySettings1.PrinterName = ""
        MySettings1.PrintLogo = False
        MySettings1.ReceiptOffsetX = New Decimal(New Integer() {0, 0, 0, 0})
        MySettings1.ReceiptOffsetY = New Decimal(New Integer() {0, 0, 0, 0})
        MySettings1.Sequence = ""
        MySettings1.SettingsKey = ""
        MySettings1.SkinActive = False
        MySettings1.SkinFile = ""
        MySettings1.uniquegiftConnectionString = My.MySettings.Default.uniquegiftConnectionString
        MySettings1.uniquegiftConnectionString1 = ""
        MySettings1.XChargePath = My.MySettings.Default.XChargePath
        '
        'OffsetX
        '
        Me.OffsetX.DataBindings.Add(New System.Windows.Forms.Binding("Value", MySettings1, "ReceiptOffsetX", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OffsetX.DecimalPlaces = 2
        Me.OffsetX.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.OffsetX.Location = New System.Drawing.Point(156, 583)
        Me.OffsetX.Name = "OffsetX"
        Me.OffsetX.Size = New System.Drawing.Size(58, 20)
        Me.OffsetX.TabIndex = 12
        Me.OffsetX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NextApptCheckBox
        '
        Me.NextApptCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PrinterPrefsBindingSource, "ShowNextAppt", True))
        Me.NextApptCheckBox.Location = New System.Drawing.Point(11, 342)
        Me.NextApptCheckBox.Name = "NextApptCheckBox"
        Me.NextApptCheckBox.Size = New System.Drawing.Size(214, 24)
        Me.NextApptCheckBox.TabIndex = 9
        Me.NextApptCheckBox.Text = "Show next scheduled appointment?"
        '
        'ApptHeadTextBox
        '
        Me.ApptHeadTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrinterPrefsBindingSource, "NextApptHeader", True))
        Me.ApptHeadTextBox.Location = New System.Drawing.Point(117, 373)
        Me.ApptHeadTextBox.Name = "ApptHeadTextBox"
        Me.ApptHeadTextBox.Size = New System.Drawing.Size(351, 20)
        Me.ApptHeadTextBox.TabIndex = 10
        Me.ApptHeadTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ApptFootTextBox
        '
        Me.ApptFootTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrinterPrefsBindingSource, "NextApptFooter", True))
        Me.ApptFootTextBox.Location = New System.Drawing.Point(117, 406)
        Me.ApptFootTextBox.Name = "ApptFootTextBox"
        Me.ApptFootTextBox.Size = New System.Drawing.Size(351, 20)
        Me.ApptFootTextBox.TabIndex = 11
        Me.ApptFootTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'demolabel
        '
        Me.demolabel.AutoSize = True
        Me.demolabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.demolabel.ForeColor = System.Drawing.Color.Red
        Me.demolabel.Location = New System.Drawing.Point(16, 317)
        Me.demolabel.Name = "demolabel"
        Me.demolabel.Size = New System.Drawing.Size(469, 25)
        Me.demolabel.TabIndex = 33
        Me.demolabel.Text = "DEMO MODE RECEIPT SAVING DISABLED"
        Me.demolabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.demolabel.Visible = False
        '
        'printerpanel
        '
        Me.printerpanel.Controls.Add(Me.POS582RadioButton)
        Me.printerpanel.Controls.Add(Me.RadioButton2)
        Me.printerpanel.Controls.Add(Me.ForcePageCheckBox)
        Me.printerpanel.Controls.Add(Me.Button3)
        Me.printerpanel.Controls.Add(Me.RadioButton1)
        Me.printerpanel.Controls.Add(Me.PrinterNameTextBox)
        Me.printerpanel.Controls.Add(Me.rbStart)
        Me.printerpanel.Controls.Add(asdfdd1tyyy)
        Me.printerpanel.Controls.Add(Me.HasCashDrawerCheckBox)
        Me.printerpanel.Controls.Add(Me.AutoPrintCheckBox)
        Me.printerpanel.Location = New System.Drawing.Point(20, 21)
        Me.printerpanel.Name = "printerpanel"
        Me.printerpanel.Size = New System.Drawing.Size(435, 109)
        Me.printerpanel.TabIndex = 34
        '
        'POS582RadioButton
        '
        Me.POS582RadioButton.AutoSize = True
        Me.POS582RadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PrinterPrefsBindingSource, "ReceiptWidth", True))
        Me.POS582RadioButton.Location = New System.Drawing.Point(103, 42)
        Me.POS582RadioButton.Name = "POS582RadioButton"
        Me.POS582RadioButton.Size = New System.Drawing.Size(89, 17)
        Me.POS582RadioButton.TabIndex = 25
        Me.POS582RadioButton.TabStop = True
        Me.POS582RadioButton.Text = "Pos582 Width"
        Me.POS582RadioButton.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(21, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton2.TabIndex = 24
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Pos58 Width"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'ForcePageCheckBox
        '
        Me.ForcePageCheckBox.Location = New System.Drawing.Point(302, 72)
        Me.ForcePageCheckBox.Name = "ForcePageCheckBox"
        Me.ForcePageCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.ForcePageCheckBox.TabIndex = 23
        Me.ForcePageCheckBox.Text = "Don't Page Cut"
        Me.ForcePageCheckBox.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.usbDrawer)
        Me.Panel2.Controls.Add(Me.HasPrinterCheckBox)
        Me.Panel2.Controls.Add(asdgg4)
        Me.Panel2.Controls.Add(Me.ComPortComboBox)
        Me.Panel2.Controls.Add(Me.printerpanel)
        Me.Panel2.Location = New System.Drawing.Point(11, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(483, 157)
        Me.Panel2.TabIndex = 22
        '
        'usbDrawer
        '
        Me.usbDrawer.AutoSize = True
        Me.usbDrawer.Location = New System.Drawing.Point(22, 121)
        Me.usbDrawer.Name = "usbDrawer"
        Me.usbDrawer.Size = New System.Drawing.Size(136, 17)
        Me.usbDrawer.TabIndex = 40
        Me.usbDrawer.Text = "Has Cash Drawer (USB)"
        '
        'HasPrinterCheckBox
        '
        Me.HasPrinterCheckBox.Location = New System.Drawing.Point(15, -2)
        Me.HasPrinterCheckBox.Name = "HasPrinterCheckBox"
        Me.HasPrinterCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.HasPrinterCheckBox.TabIndex = 39
        Me.HasPrinterCheckBox.Text = "Has printer?"
        '
        'ComPortComboBox
        '
        Me.ComPortComboBox.FormattingEnabled = True
        Me.ComPortComboBox.Location = New System.Drawing.Point(223, 119)
        Me.ComPortComboBox.Name = "ComPortComboBox"
        Me.ComPortComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ComPortComboBox.TabIndex = 38
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LogoPixPictureBox)
        Me.Panel1.Controls.Add(asdfdd1tyyyy)
        Me.Panel1.Controls.Add(Me.logocenter)
        Me.Panel1.Controls.Add(Me.logoleft)
        Me.Panel1.Controls.Add(PrintSizeLabel)
        Me.Panel1.Controls.Add(Me.LogoHeightTextBox)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.PrintLogoCheckBox)
        Me.Panel1.Location = New System.Drawing.Point(4, 450)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(490, 100)
        Me.Panel1.TabIndex = 34
        '
        'LogoPixPictureBox
        '
        Me.LogoPixPictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Image", Me.PrinterPrefsBindingSource, "LogoPix", True))
        Me.LogoPixPictureBox.Location = New System.Drawing.Point(379, 5)
        Me.LogoPixPictureBox.Name = "LogoPixPictureBox"
        Me.LogoPixPictureBox.Size = New System.Drawing.Size(85, 85)
        Me.LogoPixPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoPixPictureBox.TabIndex = 36
        Me.LogoPixPictureBox.TabStop = False
        '
        'logocenter
        '
        Me.logocenter.AutoSize = True
        Me.logocenter.Checked = True
        Me.logocenter.Location = New System.Drawing.Point(283, 40)
        Me.logocenter.Name = "logocenter"
        Me.logocenter.Size = New System.Drawing.Size(56, 17)
        Me.logocenter.TabIndex = 7
        Me.logocenter.TabStop = True
        Me.logocenter.Text = "Center"
        Me.logocenter.UseVisualStyleBackColor = True
        '
        'logoleft
        '
        Me.logoleft.AutoSize = True
        Me.logoleft.Location = New System.Drawing.Point(218, 40)
        Me.logoleft.Name = "logoleft"
        Me.logoleft.Size = New System.Drawing.Size(43, 17)
        Me.logoleft.TabIndex = 6
        Me.logoleft.Text = "Left"
        Me.logoleft.UseVisualStyleBackColor = True
        '
        'LogoHeightTextBox
        '
        Me.LogoHeightTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PrinterPrefsBindingSource, "LogoHeight", True))
        Me.LogoHeightTextBox.Location = New System.Drawing.Point(128, 37)
        Me.LogoHeightTextBox.Name = "LogoHeightTextBox"
        Me.LogoHeightTextBox.Size = New System.Drawing.Size(58, 20)
        Me.LogoHeightTextBox.TabIndex = 5
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(232, 69)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(126, 23)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Browse For Logo"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'PrintLogoCheckBox
        '
        Me.PrintLogoCheckBox.AutoSize = True
        Me.PrintLogoCheckBox.Location = New System.Drawing.Point(10, 7)
        Me.PrintLogoCheckBox.Name = "PrintLogoCheckBox"
        Me.PrintLogoCheckBox.Size = New System.Drawing.Size(77, 17)
        Me.PrintLogoCheckBox.TabIndex = 1
        Me.PrintLogoCheckBox.Text = "Print Logo"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "JPG files (*.jpg)|*.jpg|GIF files(*.gif)|*.gif|Bitmap files(*.bmp)|*.bmp|PNG files" &
    "(*.png)|*.png"
        Me.OpenFileDialog1.Title = "Select A Logo File (pref jpg or gif)"
        '
        'CopiesNumericUpDown
        '
        Me.CopiesNumericUpDown.Location = New System.Drawing.Point(321, 345)
        Me.CopiesNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.CopiesNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CopiesNumericUpDown.Name = "CopiesNumericUpDown"
        Me.CopiesNumericUpDown.Size = New System.Drawing.Size(48, 20)
        Me.CopiesNumericUpDown.TabIndex = 35
        Me.CopiesNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CopiesNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ReceiptReport
        '
        Me.ReceiptReport.DataSource.DataObject = Me.SolvaRex
        Me.ReceiptReport.ReportDefinition = resources.GetString("ReceiptReport.ReportDefinition")
        Me.ReceiptReport.ReportName = "Receipt"
        '
        'pos58receipt
        '
        Me.pos58receipt.ReportDefinition = resources.GetString("pos58receipt.ReportDefinition")
        Me.pos58receipt.ReportName = "Receipt"
        '
        'pos582receipt
        '
        Me.pos582receipt.ReportDefinition = resources.GetString("pos582receipt.ReportDefinition")
        Me.pos582receipt.ReportName = "Receipt"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.ShowCompanyNameCheckBox)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.C1PreviewPane1)
        Me.Panel3.Controls.Add(Me.demolabel)
        Me.Panel3.Controls.Add(Me.CopiesNumericUpDown)
        Me.Panel3.Controls.Add(Label4)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.OffsetY)
        Me.Panel3.Controls.Add(Me.OffsetX)
        Me.Panel3.Controls.Add(asdgg3)
        Me.Panel3.Controls.Add(asdfg)
        Me.Panel3.Controls.Add(Me.ApptFootTextBox)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(asdgg2)
        Me.Panel3.Controls.Add(Me.HeaderTextBox)
        Me.Panel3.Controls.Add(asdgg)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.ApptHeadTextBox)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.NextApptCheckBox)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.FooterTextBox)
        Me.Panel3.Location = New System.Drawing.Point(2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(796, 665)
        Me.Panel3.TabIndex = 36
        '
        'ShowCompanyNameCheckBox
        '
        Me.ShowCompanyNameCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.PrinterPrefsBindingSource, "ShowCompanyName", True))
        Me.ShowCompanyNameCheckBox.Location = New System.Drawing.Point(14, 171)
        Me.ShowCompanyNameCheckBox.Name = "ShowCompanyNameCheckBox"
        Me.ShowCompanyNameCheckBox.Size = New System.Drawing.Size(315, 24)
        Me.ShowCompanyNameCheckBox.TabIndex = 38
        Me.ShowCompanyNameCheckBox.Text = "Show Company Name on Receipt?"
        Me.ShowCompanyNameCheckBox.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(535, 585)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(215, 31)
        Me.Button6.TabIndex = 37
        Me.Button6.Text = "Apply Vertical and Horizontal Offsets"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'C1PreviewPane1
        '
        Me.C1PreviewPane1.Document = Me.ReceiptReport
        Me.C1PreviewPane1.Location = New System.Drawing.Point(500, 10)
        Me.C1PreviewPane1.Name = "C1PreviewPane1"
        Me.C1PreviewPane1.ShowRulers = CType(0, C1.Win.C1Preview.ShowRulersFlags)
        Me.C1PreviewPane1.Size = New System.Drawing.Size(276, 569)
        Me.C1PreviewPane1.TabIndex = 36
        Me.C1PreviewPane1.ZoomFactor = 0.75R
        Me.C1PreviewPane1.ZoomMode = CType(4, C1.Win.C1Preview.ZoomModeEnum)
        '
        'ReceiptSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(800, 669)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.SequenceTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrinterPrefUtility"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printing Preference Utility"
        CType(Me.PrinterPrefsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.printerpanel.ResumeLayout(False)
        Me.printerpanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.LogoPixPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopiesNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos58receipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos582receipt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.C1PreviewPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents PrinterPrefsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrinterNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HasCashDrawerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SequenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AutoPrintCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents HeaderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FooterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents PPAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents rbStart As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OffsetY As System.Windows.Forms.NumericUpDown
    Friend WithEvents OffsetX As System.Windows.Forms.NumericUpDown
    Friend WithEvents NextApptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApptHeadTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApptFootTextBox As System.Windows.Forms.TextBox
    Friend WithEvents demolabel As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents printerpanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComPortComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PrintLogoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents logocenter As System.Windows.Forms.RadioButton
    Friend WithEvents logoleft As System.Windows.Forms.RadioButton
    Friend WithEvents LogoHeightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HasPrinterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents usbDrawer As System.Windows.Forms.CheckBox
    Friend WithEvents CopiesNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ForcePageCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Public WithEvents ReceiptReport As C1.C1Report.C1Report
    Public WithEvents pos58receipt As C1.C1Report.C1Report
    Friend WithEvents POS582RadioButton As System.Windows.Forms.RadioButton
    Public WithEvents pos582receipt As C1.C1Report.C1Report
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LogoPixPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents C1PreviewPane1 As C1.Win.C1Preview.C1PreviewPane
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ShowCompanyNameCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
