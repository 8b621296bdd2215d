Namespace Dialogs6
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailSenderForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailSenderForm))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbMessage = New System.Windows.Forms.TextBox()
        Me.tbSubject = New System.Windows.Forms.TextBox()
        Me.tbSendTo = New System.Windows.Forms.TextBox()
        Me.SolvaRex1 = New SolvaRex.SolvaRexDataSet()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.EmailSettingsAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.cbTexting = New System.Windows.Forms.CheckBox()
        Me.CharCountLabel = New System.Windows.Forms.Label()
        Me.cloudlabel = New System.Windows.Forms.Label()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(445, 341)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 30)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(364, 341)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 30)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "&Send"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Message:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(33, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Subject:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Send To:"
        '
        'tbMessage
        '
        Me.tbMessage.Location = New System.Drawing.Point(12, 106)
        Me.tbMessage.Multiline = True
        Me.tbMessage.Name = "tbMessage"
        Me.tbMessage.Size = New System.Drawing.Size(508, 202)
        Me.tbMessage.TabIndex = 12
        '
        'tbSubject
        '
        Me.tbSubject.Location = New System.Drawing.Point(90, 51)
        Me.tbSubject.Name = "tbSubject"
        Me.tbSubject.Size = New System.Drawing.Size(239, 20)
        Me.tbSubject.TabIndex = 11
        '
        'tbSendTo
        '
        Me.tbSendTo.Location = New System.Drawing.Point(90, 15)
        Me.tbSendTo.Name = "tbSendTo"
        Me.tbSendTo.Size = New System.Drawing.Size(239, 20)
        Me.tbSendTo.TabIndex = 10
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "SolvaRex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmailSettingsAdapter
        '
        Me.EmailSettingsAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmailSettingsAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmailSettingsAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmailSettingsAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "EmailSettings", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("OwnerID", "OwnerID"), New System.Data.Common.DataColumnMapping("Email", "Email"), New System.Data.Common.DataColumnMapping("SmtpUser", "SmtpUser"), New System.Data.Common.DataColumnMapping("SmtpPass", "SmtpPass"), New System.Data.Common.DataColumnMapping("AuthHost", "AuthHost"), New System.Data.Common.DataColumnMapping("Fax", "Fax"), New System.Data.Common.DataColumnMapping("FaxSvr", "FaxSvr"), New System.Data.Common.DataColumnMapping("FaxPass", "FaxPass"), New System.Data.Common.DataColumnMapping("LastMail", "LastMail"), New System.Data.Common.DataColumnMapping("FaxSub", "FaxSub"), New System.Data.Common.DataColumnMapping("FaxMsg", "FaxMsg"), New System.Data.Common.DataColumnMapping("DefaultFax", "DefaultFax"), New System.Data.Common.DataColumnMapping("AuthLogin", "AuthLogin"), New System.Data.Common.DataColumnMapping("UsePlain", "UsePlain")})})
        Me.EmailSettingsAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OwnerID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "OwnerID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SmtpUser", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SmtpPass", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AuthHost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SmtpUser", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fax", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SmtpUser", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxSvr", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SmtpPass", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxPass", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SmtpPass", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastMail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AuthHost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxSub", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuthHost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxMsg", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DefaultFax", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AuthLogin", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FaxSvr", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UsePlain", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FaxSvr", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Encrypted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FaxPass", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OrigMsg", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FaxPass", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ShowSample", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastMail", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxAfter", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastMail", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SendAfter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FaxMsg", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BalancePrint", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FaxMsg", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AppColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DefaultFax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ForceCert", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DefaultFax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SmtpInfo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AuthLogin", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MessagesFax", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuthLogin", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SendAlerts", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UsePlain", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GotFax", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UsePlain", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"),
            New System.Data.OleDb.OleDbParameter("OwnerID", System.Data.OleDb.OleDbType.VarWChar, 0, "OwnerID"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("SmtpUser", System.Data.OleDb.OleDbType.VarWChar, 0, "SmtpUser"),
            New System.Data.OleDb.OleDbParameter("SmtpPass", System.Data.OleDb.OleDbType.VarWChar, 0, "SmtpPass"),
            New System.Data.OleDb.OleDbParameter("AuthHost", System.Data.OleDb.OleDbType.VarWChar, 0, "AuthHost"),
            New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"),
            New System.Data.OleDb.OleDbParameter("FaxSvr", System.Data.OleDb.OleDbType.VarWChar, 0, "FaxSvr"),
            New System.Data.OleDb.OleDbParameter("FaxPass", System.Data.OleDb.OleDbType.Boolean, 0, "FaxPass"),
            New System.Data.OleDb.OleDbParameter("LastMail", System.Data.OleDb.OleDbType.Boolean, 0, "LastMail"),
            New System.Data.OleDb.OleDbParameter("FaxSub", System.Data.OleDb.OleDbType.LongVarWChar, 0, "FaxSub"),
            New System.Data.OleDb.OleDbParameter("FaxMsg", System.Data.OleDb.OleDbType.VarWChar, 0, "FaxMsg"),
            New System.Data.OleDb.OleDbParameter("DefaultFax", System.Data.OleDb.OleDbType.Boolean, 0, "DefaultFax"),
            New System.Data.OleDb.OleDbParameter("AuthLogin", System.Data.OleDb.OleDbType.Boolean, 0, "AuthLogin"),
            New System.Data.OleDb.OleDbParameter("UsePlain", System.Data.OleDb.OleDbType.Boolean, 0, "UsePlain")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, OwnerID, Email, SmtpUser, SmtpPass, AuthHost, Fax, FaxSvr, FaxPass, La" &
    "stMail, FaxSub, FaxMsg, DefaultFax, AuthLogin, UsePlain, smtp, port, [user], pwd FROM EmailSettings"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"),
            New System.Data.OleDb.OleDbParameter("OwnerID", System.Data.OleDb.OleDbType.VarWChar, 0, "OwnerID"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("SmtpUser", System.Data.OleDb.OleDbType.VarWChar, 0, "SmtpUser"),
            New System.Data.OleDb.OleDbParameter("SmtpPass", System.Data.OleDb.OleDbType.VarWChar, 0, "SmtpPass"),
            New System.Data.OleDb.OleDbParameter("AuthHost", System.Data.OleDb.OleDbType.VarWChar, 0, "AuthHost"),
            New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"),
            New System.Data.OleDb.OleDbParameter("FaxSvr", System.Data.OleDb.OleDbType.VarWChar, 0, "FaxSvr"),
            New System.Data.OleDb.OleDbParameter("FaxPass", System.Data.OleDb.OleDbType.Boolean, 0, "FaxPass"),
            New System.Data.OleDb.OleDbParameter("LastMail", System.Data.OleDb.OleDbType.Boolean, 0, "LastMail"),
            New System.Data.OleDb.OleDbParameter("FaxSub", System.Data.OleDb.OleDbType.LongVarWChar, 0, "FaxSub"),
            New System.Data.OleDb.OleDbParameter("FaxMsg", System.Data.OleDb.OleDbType.VarWChar, 0, "FaxMsg"),
            New System.Data.OleDb.OleDbParameter("DefaultFax", System.Data.OleDb.OleDbType.Boolean, 0, "DefaultFax"),
            New System.Data.OleDb.OleDbParameter("AuthLogin", System.Data.OleDb.OleDbType.Boolean, 0, "AuthLogin"),
            New System.Data.OleDb.OleDbParameter("UsePlain", System.Data.OleDb.OleDbType.Boolean, 0, "UsePlain"),
            New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OwnerID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "OwnerID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "OwnerID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SmtpUser", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SmtpPass", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AuthHost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SmtpUser", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fax", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SmtpUser", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxSvr", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SmtpPass", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxPass", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SmtpPass", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastMail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AuthHost", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxSub", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuthHost", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxMsg", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DefaultFax", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AuthLogin", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FaxSvr", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_UsePlain", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FaxSvr", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Encrypted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FaxPass", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_OrigMsg", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FaxPass", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ShowSample", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastMail", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FaxAfter", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastMail", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SendAfter", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FaxMsg", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BalancePrint", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FaxMsg", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_AppColor", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DefaultFax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_ForceCert", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DefaultFax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SmtpInfo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AuthLogin", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_MessagesFax", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AuthLogin", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SendAlerts", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UsePlain", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_GotFax", System.Data.OleDb.OleDbType.Boolean, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UsePlain", System.Data.DataRowVersion.Original, Nothing)})
        '
        'cbTexting
        '
        Me.cbTexting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTexting.Location = New System.Drawing.Point(346, 18)
        Me.cbTexting.Name = "cbTexting"
        Me.cbTexting.Size = New System.Drawing.Size(177, 17)
        Me.cbTexting.TabIndex = 16
        Me.cbTexting.Text = "Texting Mode"
        Me.cbTexting.UseVisualStyleBackColor = True
        Me.cbTexting.Visible = False
        '
        'CharCountLabel
        '
        Me.CharCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CharCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CharCountLabel.Location = New System.Drawing.Point(12, 350)
        Me.CharCountLabel.Name = "CharCountLabel"
        Me.CharCountLabel.Size = New System.Drawing.Size(317, 16)
        Me.CharCountLabel.TabIndex = 17
        '
        'cloudlabel
        '
        Me.cloudlabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cloudlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cloudlabel.Location = New System.Drawing.Point(12, 315)
        Me.cloudlabel.Name = "cloudlabel"
        Me.cloudlabel.Size = New System.Drawing.Size(349, 30)
        Me.cloudlabel.TabIndex = 18
        Me.cloudlabel.Text = "This Email will also be forwarded to the DradaVel Cloud Service..."
        Me.cloudlabel.Visible = False
        '
        'EmailSenderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(532, 383)
        Me.ControlBox = False
        Me.Controls.Add(Me.cloudlabel)
        Me.Controls.Add(Me.CharCountLabel)
        Me.Controls.Add(Me.cbTexting)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbMessage)
        Me.Controls.Add(Me.tbSubject)
        Me.Controls.Add(Me.tbSendTo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "EmailSenderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter Your Message Below"
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbMessage As System.Windows.Forms.TextBox
    Friend WithEvents tbSubject As System.Windows.Forms.TextBox
    Friend WithEvents tbSendTo As System.Windows.Forms.TextBox
    Friend WithEvents SolvaRex1 As SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents EmailSettingsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cbTexting As System.Windows.Forms.CheckBox
    Friend WithEvents CharCountLabel As System.Windows.Forms.Label
    Friend WithEvents cloudlabel As Label
End Class
End Namespace
