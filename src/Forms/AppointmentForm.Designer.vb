Imports Localization

Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentForm))
        Dim Label1 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim lblDuration As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim lblApptType As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.ItemAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ServiceComboBox = New System.Windows.Forms.ComboBox()
        Me.EmployeeComboBox = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FullNameComboBox = New System.Windows.Forms.ComboBox()
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.ApptBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DurationTextBox = New System.Windows.Forms.TextBox()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.C1DateEdit2 = New C1.Win.C1Input.C1DateEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbWeeks = New System.Windows.Forms.ComboBox()
        Me.cbRecur = New System.Windows.Forms.CheckBox()
        Me.appttypePanel = New System.Windows.Forms.Panel()
        Me.rbWalkin = New System.Windows.Forms.RadioButton()
        Me.rbReferral = New System.Windows.Forms.RadioButton()
        Me.rbRequest = New System.Windows.Forms.RadioButton()
        Me.rbPreBook = New System.Windows.Forms.RadioButton()
        Me.cboDuration = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.FacilityBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NameComboBox = New System.Windows.Forms.ComboBox()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.FacilityAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.C1DateEdit1 = New C1.Win.C1Input.C1DateEdit()
        Me.ServiceC1FlexGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DescSearch = New System.Windows.Forms.TextBox()
        Me.SNSearch = New System.Windows.Forms.TextBox()
        Me.ServicePanel = New System.Windows.Forms.Panel()
        Me.ServiceWorkPanel = New System.Windows.Forms.Panel()
        Me.TabButtonServices = New Global.TextButtonControls.TextButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblService = New System.Windows.Forms.Label()
        Me.BtnCloseList = New System.Windows.Forms.Button()
        Me.mopix = New System.Windows.Forms.PictureBox()
        Me.slpix = New System.Windows.Forms.PictureBox()
        Me.DurationPanel = New System.Windows.Forms.Panel()
        Label1 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        lblDuration = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        lblApptType = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.C1DateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.appttypePanel.SuspendLayout()
        CType(Me.FacilityBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceC1FlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ServicePanel.SuspendLayout()
        Me.ServiceWorkPanel.SuspendLayout()
        CType(Me.mopix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slpix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DurationPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(12, 62)
        Label1.Name = ResourceStrings.GetString(17516)
        Label1.Size = New System.Drawing.Size(89, 16)
        Label1.TabIndex = 20
        Label1.Text = "Emp Assigned:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(327, 46)
        Label5.Name = ResourceStrings.GetString(17566)
        Label5.Size = New System.Drawing.Size(96, 20)
        Label5.TabIndex = 22
        Label5.Text = "Start Time:"
        '
        'lblDuration
        '
        lblDuration.AutoSize = True
        lblDuration.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDuration.Location = New System.Drawing.Point(37, 20)
        lblDuration.Name = ResourceStrings.GetString(17620)
        lblDuration.Size = New System.Drawing.Size(54, 16)
        lblDuration.TabIndex = 27
        lblDuration.Text = "Client:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(35, 15)
        Label8.Name = ResourceStrings.GetString(17668)
        Label8.Size = New System.Drawing.Size(83, 20)
        Label8.TabIndex = 28
        Label8.Text = "Service:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(71, 263)
        Label11.Name = ResourceStrings.GetString(17720)
        Label11.Size = New System.Drawing.Size(61, 20)
        Label11.TabIndex = 29
        Label11.Text = "Notes:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(184, 15)
        Label9.Name = ResourceStrings.GetString(604)
        Label9.Size = New System.Drawing.Size(65, 20)
        Label9.TabIndex = 32
        Label9.Text = "Duration"
        '
        'lblApptType
        '
        lblApptType.AutoSize = True
        lblApptType.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblApptType.ForeColor = System.Drawing.Color.Red
        lblApptType.Location = New System.Drawing.Point(110, 6)
        lblApptType.Name = ResourceStrings.GetString(1296)
        lblApptType.Size = New System.Drawing.Size(210, 20)
        lblApptType.TabIndex = 23
        lblApptType.Text = "Assign Appointment Type"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(63, 356)
        Label10.Name = ResourceStrings.GetString(17828)
        Label10.Size = New System.Drawing.Size(70, 20)
        Label10.TabIndex = 38
        Label10.Text = "Room #:"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(655, 560)
        Me.Button1.Name = ResourceStrings.GetString(1250)
        Me.Button1.Size = New System.Drawing.Size(101, 40)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Book"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(762, 560)
        Me.Button2.Name = ResourceStrings.GetString(15948)
        Me.Button2.Size = New System.Drawing.Size(101, 40)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = ResourceStrings.GetString(756)
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.AllowNew = False
        Me.EmployeeBindingSource.DataMember = ResourceStrings.GetString(17884)
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.AllowNew = False
        Me.ServiceBindingSource.DataMember = ResourceStrings.GetString(17904)
        Me.ServiceBindingSource.DataSource = Me.SolvaRex
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.GetString(2978), ResourceStrings.GetString(17884), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(17922), ResourceStrings.GetString(17922)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(17938), ResourceStrings.GetString(17938)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(17950), ResourceStrings.GetString(17950))})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = ResourceStrings.GetString(17972)
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = ResourceStrings.GetString(18254)
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = ResourceStrings.GetString(3234)
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = ResourceStrings.GetString(18478)
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(17938), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(17938)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18164), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17922), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, Nothing)})
        '
        'ItemAdapter
        '
        Me.ItemAdapter.DeleteCommand = Me.OleDbDeleteCommand
        Me.ItemAdapter.InsertCommand = Me.OleDbInsertCommand
        Me.ItemAdapter.SelectCommand = Me.OleDbCommand7
        Me.ItemAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.GetString(2978), ResourceStrings.GetString(17904), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18690), ResourceStrings.GetString(18690)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18714), ResourceStrings.GetString(18714)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(2392), ResourceStrings.GetString(2392)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18746), ResourceStrings.GetString(18746)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18758), ResourceStrings.GetString(18758)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18778), ResourceStrings.GetString(18778)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18792), ResourceStrings.GetString(18792)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(18810), ResourceStrings.GetString(18810))})})
        Me.ItemAdapter.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = resources.GetString(ResourceStrings.GetString(18832))
        Me.OleDbDeleteCommand.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18896), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18690), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18938), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18714), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18984), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18714), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(4048), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(2392), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(4088), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(2392), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19034), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18746), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19060), System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18746), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19090), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18758), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19124), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18758), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19162), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18778), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19190), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18778), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19222), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18792), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19254), System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18792), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19290), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18810), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19326), System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18810), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = ResourceStrings.GetString(19366)
        Me.OleDbInsertCommand.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18714), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(18714)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(2392), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(2392)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18746), System.Data.OleDb.OleDbType.[Currency], 0, ResourceStrings.GetString(18746)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18758), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.GetString(18758)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18778), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.GetString(18778)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18792), System.Data.OleDb.OleDbType.[Boolean], 0, ResourceStrings.GetString(18792)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18810), System.Data.OleDb.OleDbType.[Boolean], 0, ResourceStrings.GetString(18810))})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = ResourceStrings.GetString(19644)
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = resources.GetString(ResourceStrings.GetString(19934))
        Me.OleDbUpdateCommand.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18714), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(18714)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(2392), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(2392)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18746), System.Data.OleDb.OleDbType.[Currency], 0, ResourceStrings.GetString(18746)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18758), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.GetString(18758)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18778), System.Data.OleDb.OleDbType.[Integer], 0, ResourceStrings.GetString(18778)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18792), System.Data.OleDb.OleDbType.[Boolean], 0, ResourceStrings.GetString(18792)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18810), System.Data.OleDb.OleDbType.[Boolean], 0, ResourceStrings.GetString(18810)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18896), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18690), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18938), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18714), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18984), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18714), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(4048), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(2392), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(4088), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(2392), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19034), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18746), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19060), System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18746), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19090), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18758), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19124), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18758), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19162), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18778), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19190), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18778), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19222), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18792), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19254), System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18792), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19290), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18810), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(19326), System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(18810), System.Data.DataRowVersion.Original, Nothing)})
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = ResourceStrings.GetString(19998)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(-100, 96)
        Me.DateTimePicker1.Name = ResourceStrings.GetString(20018)
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(75, 20)
        Me.DateTimePicker1.TabIndex = 26
        '
        'ServiceComboBox
        '
        Me.ServiceComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ServiceComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ServiceComboBox.DataSource = Me.ServiceBindingSource
        Me.ServiceComboBox.DisplayMember = ResourceStrings.GetString(2392)
        Me.ServiceComboBox.DropDownHeight = 400
        Me.ServiceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServiceComboBox.IntegralHeight = False
        Me.ServiceComboBox.Location = New System.Drawing.Point(63, 168)
        Me.ServiceComboBox.MaxDropDownItems = 24
        Me.ServiceComboBox.Name = ResourceStrings.GetString(20052)
        Me.ServiceComboBox.Size = New System.Drawing.Size(188, 21)
        Me.ServiceComboBox.TabIndex = 25
        Me.ServiceComboBox.ValueMember = ResourceStrings.GetString(18690)
        '
        'EmployeeComboBox
        '
        Me.EmployeeComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.EmployeeComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EmployeeComboBox.DataSource = Me.EmployeeBindingSource
        Me.EmployeeComboBox.DisplayMember = ResourceStrings.GetString(17938)
        Me.EmployeeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeeComboBox.Location = New System.Drawing.Point(103, 59)
        Me.EmployeeComboBox.Name = ResourceStrings.GetString(20086)
        Me.EmployeeComboBox.Size = New System.Drawing.Size(188, 21)
        Me.EmployeeComboBox.TabIndex = 24
        Me.EmployeeComboBox.ValueMember = ResourceStrings.GetString(17922)
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(553, 70)
        Me.ComboBox1.Name = ResourceStrings.GetString(20122)
        Me.ComboBox1.Size = New System.Drawing.Size(106, 21)
        Me.ComboBox1.TabIndex = 27
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = ResourceStrings.GetString(782)
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'FullNameComboBox
        '
        Me.FullNameComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FullNameComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FullNameComboBox.DataSource = Me.ClientBindingSource
        Me.FullNameComboBox.DisplayMember = ResourceStrings.GetString(20144)
        Me.FullNameComboBox.DropDownHeight = 400
        Me.FullNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FullNameComboBox.FormattingEnabled = True
        Me.FullNameComboBox.IntegralHeight = False
        Me.FullNameComboBox.Location = New System.Drawing.Point(103, 17)
        Me.FullNameComboBox.MaxDropDownItems = 24
        Me.FullNameComboBox.Name = ResourceStrings.GetString(20164)
        Me.FullNameComboBox.Size = New System.Drawing.Size(188, 21)
        Me.FullNameComboBox.TabIndex = 28
        Me.FullNameComboBox.ValueMember = ResourceStrings.GetString(3024)
        '
        'ClientAdapter
        '
        Me.ClientAdapter.DeleteCommand = Me.OleDbCommand3
        Me.ClientAdapter.InsertCommand = Me.OleDbCommand6
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand8
        Me.ClientAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.GetString(2978), ResourceStrings.GetString(782), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(3024), ResourceStrings.GetString(3024)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(20144), ResourceStrings.GetString(20144))})})
        Me.ClientAdapter.UpdateCommand = Me.OleDbCommand9
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = ResourceStrings.GetString(20200)
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        Me.OleDbCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(3876), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(3024), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = ResourceStrings.GetString(20296)
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = ResourceStrings.GetString(20370)
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = ResourceStrings.GetString(20642)
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        Me.OleDbCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(3876), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(3024), System.Data.DataRowVersion.Original, Nothing)})
        '
        'ApptBindingSource
        '
        Me.ApptBindingSource.DataMember = ResourceStrings.GetString(20728)
        Me.ApptBindingSource.DataSource = Me.SolvaRex
        '
        'DurationTextBox
        '
        Me.DurationTextBox.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DurationTextBox.Location = New System.Drawing.Point(123, 12)
        Me.DurationTextBox.Name = ResourceStrings.GetString(20740)
        Me.DurationTextBox.Size = New System.Drawing.Size(55, 26)
        Me.DurationTextBox.TabIndex = 29
        Me.DurationTextBox.Text = ResourceStrings.GetString(20774)
        Me.DurationTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NotesTextBox
        '
        Me.NotesTextBox.DataBindings.Add(New System.Windows.Forms.Binding(ResourceStrings.GetString(798), Me.ApptBindingSource, ResourceStrings.GetString(20782), True))
        Me.NotesTextBox.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesTextBox.Location = New System.Drawing.Point(137, 263)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = ResourceStrings.GetString(20796)
        Me.NotesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.NotesTextBox.Size = New System.Drawing.Size(314, 72)
        Me.NotesTextBox.TabIndex = 30
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Navy
        Me.Button3.Location = New System.Drawing.Point(434, 7)
        Me.Button3.Name = ResourceStrings.GetString(15918)
        Me.Button3.Size = New System.Drawing.Size(113, 36)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "Client Card"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Navy
        Me.Button4.Location = New System.Drawing.Point(550, 8)
        Me.Button4.Name = ResourceStrings.GetString(15524)
        Me.Button4.Size = New System.Drawing.Size(113, 36)
        Me.Button4.TabIndex = 33
        Me.Button4.Text = "Client Appts"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.C1DateEdit2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbWeeks)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(95, 428)
        Me.GroupBox1.Name = ResourceStrings.GetString(8552)
        Me.GroupBox1.Size = New System.Drawing.Size(360, 78)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        '
        'C1DateEdit2
        '
        Me.C1DateEdit2.Calendar.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.C1DateEdit2.Calendar.CurrentMonthDisplayOffset = 2
        Me.C1DateEdit2.Calendar.DayNameLength = 1
        Me.C1DateEdit2.Calendar.ShowClearButton = False
        Me.C1DateEdit2.Calendar.ShowTodayButton = False
        Me.C1DateEdit2.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1DateEdit2.FormatType = CType(16, C1.Win.C1Input.FormatTypeEnum)
        Me.C1DateEdit2.Location = New System.Drawing.Point(93, 51)
        Me.C1DateEdit2.Name = ResourceStrings.GetString(20900)
        Me.C1DateEdit2.Size = New System.Drawing.Size(217, 20)
        Me.C1DateEdit2.TabIndex = 69
        Me.C1DateEdit2.Tag = Nothing
        Me.C1DateEdit2.Value = New Date(2012, 1, 31, 0, 0, 0, 0)
        Me.C1DateEdit2.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(48, 54)
        Me.Label4.Name = ResourceStrings.GetString(716)
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Until"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(155, 19)
        Me.Label3.Name = ResourceStrings.GetString(978)
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "weeks."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 19)
        Me.Label2.Name = ResourceStrings.GetString(650)
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Recur every"
        '
        'cbWeeks
        '
        Me.cbWeeks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWeeks.FormattingEnabled = True
        Me.cbWeeks.Items.AddRange(New Object() {ResourceStrings.GetString(12050), ResourceStrings.GetString(20990), ResourceStrings.GetString(20996), ResourceStrings.GetString(21002), ResourceStrings.GetString(11878), ResourceStrings.GetString(21008), ResourceStrings.GetString(21014), ResourceStrings.GetString(21020), ResourceStrings.GetString(21026), ResourceStrings.GetString(11884), ResourceStrings.GetString(21032), ResourceStrings.GetString(21040)})
        Me.cbWeeks.Location = New System.Drawing.Point(93, 16)
        Me.cbWeeks.Name = ResourceStrings.GetString(21048)
        Me.cbWeeks.Size = New System.Drawing.Size(54, 21)
        Me.cbWeeks.TabIndex = 0
        '
        'cbRecur
        '
        Me.cbRecur.AutoSize = True
        Me.cbRecur.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRecur.ForeColor = System.Drawing.Color.Red
        Me.cbRecur.Location = New System.Drawing.Point(95, 414)
        Me.cbRecur.Name = ResourceStrings.GetString(21066)
        Me.cbRecur.Size = New System.Drawing.Size(187, 20)
        Me.cbRecur.TabIndex = 35
        Me.cbRecur.Text = "Recurring Appointment?"
        Me.cbRecur.UseVisualStyleBackColor = True
        '
        'appttypePanel
        '
        Me.appttypePanel.Controls.Add(lblApptType)
        Me.appttypePanel.Controls.Add(Me.rbWalkin)
        Me.appttypePanel.Controls.Add(Me.rbReferral)
        Me.appttypePanel.Controls.Add(Me.rbRequest)
        Me.appttypePanel.Controls.Add(Me.rbPreBook)
        Me.appttypePanel.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appttypePanel.Location = New System.Drawing.Point(227, 97)
        Me.appttypePanel.Name = ResourceStrings.GetString(21130)
        Me.appttypePanel.Size = New System.Drawing.Size(458, 61)
        Me.appttypePanel.TabIndex = 36
        Me.appttypePanel.Visible = False
        '
        'rbWalkin
        '
        Me.rbWalkin.AutoSize = True
        Me.rbWalkin.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbWalkin.ForeColor = System.Drawing.Color.Blue
        Me.rbWalkin.Location = New System.Drawing.Point(352, 29)
        Me.rbWalkin.Name = ResourceStrings.GetString(21160)
        Me.rbWalkin.Size = New System.Drawing.Size(103, 20)
        Me.rbWalkin.TabIndex = 3
        Me.rbWalkin.TabStop = True
        Me.rbWalkin.Text = "Walk in Appt"
        Me.rbWalkin.UseVisualStyleBackColor = True
        '
        'rbReferral
        '
        Me.rbReferral.AutoSize = True
        Me.rbReferral.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReferral.ForeColor = System.Drawing.Color.Blue
        Me.rbReferral.Location = New System.Drawing.Point(243, 29)
        Me.rbReferral.Name = ResourceStrings.GetString(21208)
        Me.rbReferral.Size = New System.Drawing.Size(103, 20)
        Me.rbReferral.TabIndex = 2
        Me.rbReferral.TabStop = True
        Me.rbReferral.Text = "Referral Only"
        Me.rbReferral.UseVisualStyleBackColor = True
        '
        'rbRequest
        '
        Me.rbRequest.AutoSize = True
        Me.rbRequest.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRequest.ForeColor = System.Drawing.Color.Blue
        Me.rbRequest.Location = New System.Drawing.Point(129, 29)
        Me.rbRequest.Name = ResourceStrings.GetString(21262)
        Me.rbRequest.Size = New System.Drawing.Size(108, 20)
        Me.rbRequest.TabIndex = 1
        Me.rbRequest.TabStop = True
        Me.rbRequest.Text = "By Request Only"
        Me.rbRequest.UseVisualStyleBackColor = True
        '
        'rbPreBook
        '
        Me.rbPreBook.AutoSize = True
        Me.rbPreBook.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPreBook.ForeColor = System.Drawing.Color.Blue
        Me.rbPreBook.Location = New System.Drawing.Point(11, 29)
        Me.rbPreBook.Name = ResourceStrings.GetString(21312)
        Me.rbPreBook.Size = New System.Drawing.Size(112, 20)
        Me.rbPreBook.TabIndex = 0
        Me.rbPreBook.TabStop = True
        Me.rbPreBook.Text = "Prebook Only"
        Me.rbPreBook.UseVisualStyleBackColor = True
        '
        'cboDuration
        '
        Me.cboDuration.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDuration.FormattingEnabled = True
        Me.cboDuration.Location = New System.Drawing.Point(119, 12)
        Me.cboDuration.Name = ResourceStrings.GetString(21364)
        Me.cboDuration.Size = New System.Drawing.Size(59, 28)
        Me.cboDuration.Sorted = True
        Me.cboDuration.TabIndex = 37
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button5.Location = New System.Drawing.Point(315, 7)
        Me.Button5.Name = ResourceStrings.GetString(15474)
        Me.Button5.Size = New System.Drawing.Size(113, 36)
        Me.Button5.TabIndex = 38
        Me.Button5.Text = "New Client"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'FacilityBindingSource
        '
        Me.FacilityBindingSource.DataMember = ResourceStrings.GetString(21406)
        Me.FacilityBindingSource.DataSource = Me.SolvaRex
        '
        'NameComboBox
        '
        Me.NameComboBox.DataSource = Me.FacilityBindingSource
        Me.NameComboBox.DisplayMember = ResourceStrings.GetString(17938)
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(157, 353)
        Me.NameComboBox.Name = ResourceStrings.GetString(21426)
        Me.NameComboBox.Size = New System.Drawing.Size(233, 28)
        Me.NameComboBox.TabIndex = 39
        Me.NameComboBox.ValueMember = ResourceStrings.GetString(21454)
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = ResourceStrings.GetString(21480)
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = ResourceStrings.GetString(21628)
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(17938), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(17938))})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = ResourceStrings.GetString(21716)
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(17938), System.Data.OleDb.OleDbType.VarWChar, 0, ResourceStrings.GetString(17938)), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(21938), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(21454), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = ResourceStrings.GetString(21982)
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(21938), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(21454), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18198), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(ResourceStrings.GetString(18224), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), ResourceStrings.GetString(17938), System.Data.DataRowVersion.Original, Nothing)})
        '
        'FacilityAdapter
        '
        Me.FacilityAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.FacilityAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.FacilityAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.FacilityAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(ResourceStrings.GetString(2978), ResourceStrings.GetString(21406), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(21454), ResourceStrings.GetString(21454)), New System.Data.Common.DataColumnMapping(ResourceStrings.GetString(17938), ResourceStrings.GetString(17938))})})
        Me.FacilityAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'C1DateEdit1
        '
        Me.C1DateEdit1.Calendar.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.C1DateEdit1.Calendar.CurrentMonthDisplayOffset = 2
        Me.C1DateEdit1.Calendar.DayNameLength = 1
        Me.C1DateEdit1.Calendar.ShowClearButton = False
        Me.C1DateEdit1.Calendar.ShowTodayButton = False
        Me.C1DateEdit1.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1DateEdit1.FormatType = CType(16, C1.Win.C1Input.FormatTypeEnum)
        Me.C1DateEdit1.Location = New System.Drawing.Point(331, 71)
        Me.C1DateEdit1.Name = ResourceStrings.GetString(22184)
        Me.C1DateEdit1.Size = New System.Drawing.Size(216, 20)
        Me.C1DateEdit1.TabIndex = 69
        Me.C1DateEdit1.Tag = Nothing
        Me.C1DateEdit1.Value = New Date(2012, 1, 31, 0, 0, 0, 0)
        Me.C1DateEdit1.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        '
        'ServiceC1FlexGrid
        '
        Me.ServiceC1FlexGrid.AutoGenerateColumns = False
        Me.ServiceC1FlexGrid.ColumnInfo = resources.GetString(ResourceStrings.GetString(22210))
        Me.ServiceC1FlexGrid.DataSource = Me.ServiceBindingSource
        Me.ServiceC1FlexGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceC1FlexGrid.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceC1FlexGrid.Location = New System.Drawing.Point(0, 32)
        Me.ServiceC1FlexGrid.Name = ResourceStrings.GetString(22270)
        Me.ServiceC1FlexGrid.Rows.Count = 1
        Me.ServiceC1FlexGrid.Rows.DefaultSize = 34
        Me.ServiceC1FlexGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.ServiceC1FlexGrid.Size = New System.Drawing.Size(800, 333)
        Me.ServiceC1FlexGrid.StyleInfo = resources.GetString(ResourceStrings.GetString(22308))
        Me.ServiceC1FlexGrid.TabIndex = 72
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 3)
        Me.Label6.Name = ResourceStrings.GetString(6272)
        Me.Label6.Size = New System.Drawing.Size(135, 20)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "Service Number"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(257, 3)
        Me.Label7.Name = ResourceStrings.GetString(14810)
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 73
        Me.Label7.Text = "Description"
        '
        'DescSearch
        '
        Me.DescSearch.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescSearch.Location = New System.Drawing.Point(363, 0)
        Me.DescSearch.Name = ResourceStrings.GetString(22398)
        Me.DescSearch.Size = New System.Drawing.Size(190, 26)
        Me.DescSearch.TabIndex = 0
        '
        'SNSearch
        '
        Me.SNSearch.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SNSearch.Location = New System.Drawing.Point(159, 0)
        Me.SNSearch.Name = ResourceStrings.GetString(22422)
        Me.SNSearch.Size = New System.Drawing.Size(92, 26)
        Me.SNSearch.TabIndex = 70
        '
        'ServicePanel
        '
        Me.ServicePanel.Controls.Add(Me.ServiceC1FlexGrid)
        Me.ServicePanel.Controls.Add(Me.ServiceWorkPanel)
        Me.ServicePanel.Location = New System.Drawing.Point(381, 210)
        Me.ServicePanel.Name = ResourceStrings.GetString(22442)
        Me.ServicePanel.Size = New System.Drawing.Size(800, 365)
        Me.ServicePanel.TabIndex = 75
        Me.ServicePanel.Visible = False
        '
        'ServiceWorkPanel
        '
        Me.ServiceWorkPanel.Controls.Add(Me.Label6)
        Me.ServiceWorkPanel.Controls.Add(Me.Label7)
        Me.ServiceWorkPanel.Controls.Add(Me.DescSearch)
        Me.ServiceWorkPanel.Controls.Add(Me.SNSearch)
        Me.ServiceWorkPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ServiceWorkPanel.Location = New System.Drawing.Point(0, 0)
        Me.ServiceWorkPanel.Name = ResourceStrings.GetString(22470)
        Me.ServiceWorkPanel.Size = New System.Drawing.Size(800, 32)
        Me.ServiceWorkPanel.TabIndex = 75
        '
        'TabButtonServices
        '
        Me.TabButtonServices.BackColor = System.Drawing.Color.Blue
        Me.TabButtonServices.SetFontSize(20.25!)
        Me.TabButtonServices.Location = New System.Drawing.Point(15, 103)
        Me.TabButtonServices.Name = ResourceStrings.GetString(22506)
        Me.TabButtonServices.Size = New System.Drawing.Size(206, 45)
        Me.TabButtonServices.TabIndex = 76
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lblService
        '
        Me.lblService.BackColor = System.Drawing.Color.White
        Me.lblService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblService.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblService.Location = New System.Drawing.Point(15, 164)
        Me.lblService.Name = ResourceStrings.GetString(22544)
        Me.lblService.Size = New System.Drawing.Size(599, 25)
        Me.lblService.TabIndex = 77
        '
        'BtnCloseList
        '
        Me.BtnCloseList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseList.AutoSize = True
        Me.BtnCloseList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnCloseList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseList.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseList.ForeColor = System.Drawing.Color.Green
        Me.BtnCloseList.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.BtnCloseList.Location = New System.Drawing.Point(201, 568)
        Me.BtnCloseList.Name = ResourceStrings.GetString(22568)
        Me.BtnCloseList.Size = New System.Drawing.Size(100, 32)
        Me.BtnCloseList.TabIndex = 79
        Me.BtnCloseList.Text = "Close"
        Me.BtnCloseList.UseVisualStyleBackColor = True
        Me.BtnCloseList.Visible = False
        '
        'mopix
        '
        Me.mopix.Image = CType(resources.GetObject(ResourceStrings.GetString(22620)), System.Drawing.Image)
        Me.mopix.Location = New System.Drawing.Point(12, 100)
        Me.mopix.Name = ResourceStrings.GetString(22646)
        Me.mopix.Size = New System.Drawing.Size(212, 50)
        Me.mopix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.mopix.TabIndex = 80
        Me.mopix.TabStop = False
        '
        'slpix
        '
        Me.slpix.Image = CType(resources.GetObject(ResourceStrings.GetString(22660)), System.Drawing.Image)
        Me.slpix.Location = New System.Drawing.Point(12, 100)
        Me.slpix.Name = ResourceStrings.GetString(22686)
        Me.slpix.Size = New System.Drawing.Size(212, 50)
        Me.slpix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.slpix.TabIndex = 81
        Me.slpix.TabStop = False
        Me.slpix.Visible = False
        '
        'DurationPanel
        '
        Me.DurationPanel.Controls.Add(Me.cboDuration)
        Me.DurationPanel.Controls.Add(Label9)
        Me.DurationPanel.Controls.Add(Label8)
        Me.DurationPanel.Controls.Add(Me.DurationTextBox)
        Me.DurationPanel.Location = New System.Drawing.Point(56, 198)
        Me.DurationPanel.Name = ResourceStrings.GetString(22700)
        Me.DurationPanel.Size = New System.Drawing.Size(275, 53)
        Me.DurationPanel.TabIndex = 82
        '
        'AppointmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(883, 612)
        Me.Controls.Add(Me.slpix)
        Me.Controls.Add(Me.mopix)
        Me.Controls.Add(Me.BtnCloseList)
        Me.Controls.Add(Me.lblService)
        Me.Controls.Add(Me.TabButtonServices)
        Me.Controls.Add(Me.ServicePanel)
        Me.Controls.Add(Me.C1DateEdit1)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.NameComboBox)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.appttypePanel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbRecur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(lblDuration)
        Me.Controls.Add(Me.FullNameComboBox)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.ServiceComboBox)
        Me.Controls.Add(Me.EmployeeComboBox)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.DurationPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ResourceStrings.GetString(22730)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assign Service"
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.C1DateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.appttypePanel.ResumeLayout(False)
        Me.appttypePanel.PerformLayout()
        CType(Me.FacilityBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceC1FlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ServicePanel.ResumeLayout(False)
        Me.ServiceWorkPanel.ResumeLayout(False)
        Me.ServiceWorkPanel.PerformLayout()
        CType(Me.mopix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slpix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DurationPanel.ResumeLayout(False)
        Me.DurationPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ServiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ItemAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ServiceComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EmployeeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FullNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ApptBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DurationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbWeeks As System.Windows.Forms.ComboBox
    Friend WithEvents cbRecur As System.Windows.Forms.CheckBox
    Friend WithEvents appttypePanel As System.Windows.Forms.Panel
    Friend WithEvents rbWalkin As System.Windows.Forms.RadioButton
    Friend WithEvents rbReferral As System.Windows.Forms.RadioButton
    Friend WithEvents rbRequest As System.Windows.Forms.RadioButton
    Friend WithEvents rbPreBook As System.Windows.Forms.RadioButton
    Friend WithEvents cboDuration As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents FacilityBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents FacilityAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents C1DateEdit2 As C1.Win.C1Input.C1DateEdit
    Friend WithEvents C1DateEdit1 As C1.Win.C1Input.C1DateEdit
    Friend WithEvents ServiceC1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DescSearch As System.Windows.Forms.TextBox
    Friend WithEvents SNSearch As System.Windows.Forms.TextBox
    Friend WithEvents ServicePanel As System.Windows.Forms.Panel
    Friend WithEvents ServiceWorkPanel As System.Windows.Forms.Panel
    Friend WithEvents TabButtonServices As Global.TextButtonControls.TextButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblService As System.Windows.Forms.Label
    Friend WithEvents BtnCloseList As System.Windows.Forms.Button
    Friend WithEvents mopix As System.Windows.Forms.PictureBox
    Friend WithEvents slpix As System.Windows.Forms.PictureBox
    Friend WithEvents DurationPanel As System.Windows.Forms.Panel
End Class
End Namespace
