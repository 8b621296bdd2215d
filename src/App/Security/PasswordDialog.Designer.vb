Namespace App.Security
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordDialog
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
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordDialog))
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.PasswordTextBox = New System.Windows.Forms.TextBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.pwdAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.SystemValues = New SolvaRex.SolvaRexDataSet
        Me.Label1 = New System.Windows.Forms.Label
        Me.ScreenDesc = New System.Windows.Forms.Label
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemValues, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(165, 193)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.PasswordLabel.Location = New System.Drawing.Point(171, 97)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "Enter Admin or Supervisor Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(171, 123)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(220, 20)
        Me.PasswordTextBox.TabIndex = 3
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(197, 161)
        Me.OkButton.Name = "OK"
        Me.OkButton.Size = New System.Drawing.Size(94, 23)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "OK"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(300, 161)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(94, 23)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "Cancel"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT UID, Keyword, Reg, PW, Mgr, Sup, QickStart, EnableNwStart, EnableDspcZero, Enab" & _
            "lNonDspchCmmsions, EnableFixMerch, EnaEmpCashAdvs, EnaEmpHourChg, ModRcptAmtDay," & _
            " ModRectAmt, StartDate, AllDataToBU, Time1, Time2, Time3, Time4, Time5, Time6, T" & _
            "ime7, Time8, Time9, TrkTipsWthCCs, STrRecDistrDate, EndDate, AllowZero, Email, Cl" & _
            "oserPW, DefCC FROM SysVals"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.MySettings.Default.uniquegiftConnectionString
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Keyword", System.Data.OleDb.OleDbType.VarWChar, 0, "Keyword"),
            New System.Data.OleDb.OleDbParameter("Reg", System.Data.OleDb.OleDbType.VarWChar, 0, "Reg"),
            New System.Data.OleDb.OleDbParameter("PW", System.Data.OleDb.OleDbType.VarWChar, 0, "PW"),
            New System.Data.OleDb.OleDbParameter("Mgr", System.Data.OleDb.OleDbType.VarWChar, 0, "Mgr"),
            New System.Data.OleDb.OleDbParameter("Sup", System.Data.OleDb.OleDbType.VarWChar, 0, "Sup"),
            New System.Data.OleDb.OleDbParameter("QickStart", System.Data.OleDb.OleDbType.VarWChar, 0, "QickStart"),
            New System.Data.OleDb.OleDbParameter("EnableNwStart", System.Data.OleDb.OleDbType.Integer, 0, "EnableNwStart"),
            New System.Data.OleDb.OleDbParameter("EnableDspcZero", System.Data.OleDb.OleDbType.VarWChar, 0, "EnableDspcZero"),
            New System.Data.OleDb.OleDbParameter("EnableNonDspchCmmsions", System.Data.OleDb.OleDbType.VarWChar, 0, "EnableNonDspchCmmsions"),
            New System.Data.OleDb.OleDbParameter("EnableFixMerch", System.Data.OleDb.OleDbType.VarWChar, 0, "EnableFixMerch"),
            New System.Data.OleDb.OleDbParameter("EnaEmpCashAdvs", System.Data.OleDb.OleDbType.VarWChar, 0, "EnaEmpCashAdvs"),
            New System.Data.OleDb.OleDbParameter("EnaEmpHourChg", System.Data.OleDb.OleDbType.VarWChar, 0, "EnaEmpHourChg"),
            New System.Data.OleDb.OleDbParameter("SysOption1", System.Data.OleDb.OleDbType.VarWChar, 0, "SysOption1"),
            New System.Data.OleDb.OleDbParameter("SysOption2", System.Data.OleDb.OleDbType.VarWChar, 0, "SysOption2"),
            New System.Data.OleDb.OleDbParameter("SysOption3", System.Data.OleDb.OleDbType.VarWChar, 0, "SysOption3"),
            New System.Data.OleDb.OleDbParameter("ModRcptAmtDay", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRcptAmtDay", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("ModRectAmt", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRectAmt", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.Integer, 0, "StartDate"),
            New System.Data.OleDb.OleDbParameter("AllDataToBU", System.Data.OleDb.OleDbType.Integer, 0, "AllDataToBU"),
            New System.Data.OleDb.OleDbParameter("TrkTipsWthCCs", System.Data.OleDb.OleDbType.Boolean, 0, "TrkTipsWthCCs"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("CloserPW", System.Data.OleDb.OleDbType.VarWChar, 0, "CloserPW"),
            New System.Data.OleDb.OleDbParameter("DefCC", System.Data.OleDb.OleDbType.VarWChar, 0, "DefCC")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Keyword", System.Data.OleDb.OleDbType.VarWChar, 0, "Keyword"),
            New System.Data.OleDb.OleDbParameter("Reg", System.Data.OleDb.OleDbType.VarWChar, 0, "Reg"),
            New System.Data.OleDb.OleDbParameter("PW", System.Data.OleDb.OleDbType.VarWChar, 0, "PW"),
            New System.Data.OleDb.OleDbParameter("Mgr", System.Data.OleDb.OleDbType.VarWChar, 0, "Mgr"),
            New System.Data.OleDb.OleDbParameter("Sup", System.Data.OleDb.OleDbType.VarWChar, 0, "Sup"),
            New System.Data.OleDb.OleDbParameter("QickStart", System.Data.OleDb.OleDbType.VarWChar, 0, "QickStart"),
            New System.Data.OleDb.OleDbParameter("EnableNwStart", System.Data.OleDb.OleDbType.Integer, 0, "EnableNwStart"),
            New System.Data.OleDb.OleDbParameter("EnableDspcZero", System.Data.OleDb.OleDbType.VarWChar, 0, "EnableDspcZero"),
            New System.Data.OleDb.OleDbParameter("EnableNonDspchCmmsions", System.Data.OleDb.OleDbType.VarWChar, 0, "EnableNonDspchCmmsions"),
            New System.Data.OleDb.OleDbParameter("EnableFixMerch", System.Data.OleDb.OleDbType.VarWChar, 0, "EnableFixMerch"),
            New System.Data.OleDb.OleDbParameter("EnaEmpCashAdvs", System.Data.OleDb.OleDbType.VarWChar, 0, "EnaEmpCashAdvs"),
            New System.Data.OleDb.OleDbParameter("EnaEmpHourChg", System.Data.OleDb.OleDbType.VarWChar, 0, "EnaEmpHourChg"),
            New System.Data.OleDb.OleDbParameter("SysOption1", System.Data.OleDb.OleDbType.VarWChar, 0, "SysOption1"),
            New System.Data.OleDb.OleDbParameter("SysOption2", System.Data.OleDb.OleDbType.VarWChar, 0, "SysOption2"),
            New System.Data.OleDb.OleDbParameter("SysOption3", System.Data.OleDb.OleDbType.VarWChar, 0, "SysOption3"),
            New System.Data.OleDb.OleDbParameter("ModRcptAmtDay", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRcptAmtDay", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("ModRectAmt", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRectAmt", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.Integer, 0, "StartDate"),
            New System.Data.OleDb.OleDbParameter("AllDataToBU", System.Data.OleDb.OleDbType.Integer, 0, "AllDataToBU"),
            New System.Data.OleDb.OleDbParameter("TrkTipsWthCCs", System.Data.OleDb.OleDbType.Boolean, 0, "TrkTipsWthCCs"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("CloserPW", System.Data.OleDb.OleDbType.VarWChar, 0, "CloserPW"),
            New System.Data.OleDb.OleDbParameter("DefCC", System.Data.OleDb.OleDbType.VarWChar, 0, "DefCC"),
            New System.Data.OleDb.OleDbParameter("Original_UID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Keyword", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Keyword", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Keyword1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Keyword", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reg", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reg", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reg1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reg", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PW", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PW", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PW1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PW", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mgr", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mgr", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mgr1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mgr", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Sup", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Sup", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Sup1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sup", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QickStart", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QickStart", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QickStart1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QickStart", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNwStart", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableNwStart", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNwStart1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableNwStart", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableDspcZero", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableDspcZero", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableDspcZero1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableDspcZero", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNonDspchCmmsions", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableNonDspchCmmsions", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNonDspchCmmsions1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableNonDspchCmmsions", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableFixMerch", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableFixMerch", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableFixMerch1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableFixMerch", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpCashAdvs", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnaEmpCashAdvs", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpCashAdvs1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnaEmpCashAdvs", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpHourChg", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnaEmpHourChg", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpHourChg1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnaEmpHourChg", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SysOption1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption11", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SysOption1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption2", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SysOption2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption21", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SysOption2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption3", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SysOption3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption31", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SysOption3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRcptAmtDay", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ModRcptAmtDay", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRcptAmtDay1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRcptAmtDay", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRectAmt", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ModRectAmt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRectAmt1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRectAmt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_StartDate", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_StartDate1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AllDataToBU", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AllDataToBU", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AllDataToBU1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllDataToBU", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TrkTipsWthCCs", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TrkTipsWthCCs", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TrkTipsWthCCs1", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TrkTipsWthCCs", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CloserPW", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CloserPW", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CloserPW1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CloserPW", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DefCC", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DefCC", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DefCC1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DefCC", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_UID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Keyword", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Keyword", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Keyword1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Keyword", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reg", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reg", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reg1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reg", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PW", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PW", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PW1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PW", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mgr", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mgr", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mgr1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mgr", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Sup", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Sup", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Sup1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Sup", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QickStart", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QickStart", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_QickStart1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QickStart", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNwStart", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableNwStart", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNwStart1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableNwStart", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableDspcZero", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableDspcZero", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableDspcZero1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableDspcZero", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNonDspchCmmsions", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableNonDspchCmmsions", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableNonDspchCmmsions1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableNonDspchCmmsions", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableFixMerch", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnableFixMerch", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnableFixMerch1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnableFixMerch", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpCashAdvs", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnaEmpCashAdvs", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpCashAdvs1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnaEmpCashAdvs", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpHourChg", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EnaEmpHourChg", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EnaEmpHourChg1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EnaEmpHourChg", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SysOption1", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption11", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SysOption1", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption2", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SysOption2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption21", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SysOption2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption3", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SysOption3", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SysOption31", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SysOption3", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRcptAmtDay", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ModRcptAmtDay", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRcptAmtDay1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRcptAmtDay", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRectAmt", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ModRectAmt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ModRectAmt1", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "ModRectAmt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_StartDate", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_StartDate1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AllDataToBU", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AllDataToBU", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AllDataToBU1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AllDataToBU", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TrkTipsWthCCs", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TrkTipsWthCCs", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_TrkTipsWthCCs1", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TrkTipsWthCCs", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CloserPW", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CloserPW", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CloserPW1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CloserPW", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DefCC", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DefCC", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DefCC1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DefCC", System.Data.DataRowVersion.Original, Nothing)})
        '
        'pwdAdapter
        '
        Me.pwdAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.pwdAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.pwdAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.pwdAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "SysVals", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("UID", "UID"),
            New System.Data.Common.DataColumnMapping("Keyword", "Keyword"),
            New System.Data.Common.DataColumnMapping("Reg", "Reg"),
            New System.Data.Common.DataColumnMapping("PW", "PW"),
            New System.Data.Common.DataColumnMapping("Mgr", "Mgr"),
            New System.Data.Common.DataColumnMapping("Sup", "Sup"),
            New System.Data.Common.DataColumnMapping("QickStart", "QickStart"),
            New System.Data.Common.DataColumnMapping("EnableNwStart", "EnableNwStart"),
            New System.Data.Common.DataColumnMapping("EnableDspcZero", "EnableDspcZero"),
            New System.Data.Common.DataColumnMapping("EnableNonDspchCmmsions", "EnableNonDspchCmmsions"),
            New System.Data.Common.DataColumnMapping("EnableFixMerch", "EnableFixMerch"),
            New System.Data.Common.DataColumnMapping("EnaEmpCashAdvs", "EnaEmpCashAdvs"),
            New System.Data.Common.DataColumnMapping("EnaEmpHourChg", "EnaEmpHourChg"),
            New System.Data.Common.DataColumnMapping("SysOption1", "SysOption1"),
            New System.Data.Common.DataColumnMapping("SysOption2", "SysOption2"),
            New System.Data.Common.DataColumnMapping("SysOption3", "SysOption3"),
            New System.Data.Common.DataColumnMapping("ModRcptAmtDay", "ModRcptAmtDay"),
            New System.Data.Common.DataColumnMapping("ModRectAmt", "ModRectAmt"),
            New System.Data.Common.DataColumnMapping("StartDate", "StartDate"),
            New System.Data.Common.DataColumnMapping("AllDataToBU", "AllDataToBU"),
            New System.Data.Common.DataColumnMapping("TrkTipsWthCCs", "TrkTipsWthCCs"),
            New System.Data.Common.DataColumnMapping("Email", "Email"),
            New System.Data.Common.DataColumnMapping("CloserPW", "CloserPW"),
            New System.Data.Common.DataColumnMapping("DefCC", "DefCC")})})
        Me.pwdAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'SystemValues
        '
        Me.SystemValues.DataSetName = "Uds"
        Me.SystemValues.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(174, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 63)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Depending on level chosen, grants, both the ability enter, and view pertinent inf" & _
            "ormation."
        '
        'ScreenDesc
        '
        Me.ScreenDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScreenDesc.Location = New System.Drawing.Point(171, 9)
        Me.ScreenDesc.Name = "ScreenDesc"
        Me.ScreenDesc.Size = New System.Drawing.Size(220, 19)
        Me.ScreenDesc.TabIndex = 7
        '
        'PasswordDialog
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(401, 192)
        Me.Controls.Add(Me.ScreenDesc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordDialog"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Security Credentials"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemValues, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents pwdAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents SystemValues As SolvaRex.SolvaRexDataSet
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ScreenDesc As System.Windows.Forms.Label
End Class
End Namespace
