Namespace ClientManagement2
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ClientEditForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal e As Boolean)
        Try
            If e Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(e)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PhonePanel As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbphone3 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbarea3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbarea1 As System.Windows.Forms.TextBox
    Friend WithEvents tbphone2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbphone1 As System.Windows.Forms.TextBox
    Friend WithEvents tbarea2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbFname As System.Windows.Forms.TextBox
    Friend WithEvents tblname As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbaddress As System.Windows.Forms.TextBox
    Friend WithEvents dpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbcity As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbstate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbzip As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents LoyaltyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdGetIdentity As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmployeeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EmpAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientEditForm))
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PhonePanel = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbarea1 = New System.Windows.Forms.TextBox()
        Me.tbphone3 = New System.Windows.Forms.TextBox()
        Me.tbphone2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbphone1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbarea2 = New System.Windows.Forms.TextBox()
        Me.tbarea3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tbNotes = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbFname = New System.Windows.Forms.TextBox()
        Me.tblname = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbaddress = New System.Windows.Forms.TextBox()
        Me.dpDOB = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbcity = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbstate = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbzip = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.LoyaltyTextBox = New System.Windows.Forms.TextBox()
        Me.cmdGetIdentity = New System.Data.OleDb.OleDbCommand()
        Me.EmployeeComboBox = New System.Windows.Forms.ComboBox()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PhonePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.Location = New System.Drawing.Point(316, 205)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(63, 13)
        Label13.TabIndex = 56
        Label13.Text = "Loyalty SL#"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(7, 56)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(69, 13)
        Label14.TabIndex = 58
        Label14.Text = "Stylist"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(387, 402)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 16
        Me.OK_Button.Text = "Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 17
        Me.Cancel_Button.Text = "Cancel"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataMember = "Client"
        Me.ClientBindingSource.DataSource = Me.SolvaRex
        '
        'PhonePanel
        '
        Me.PhonePanel.Controls.Add(Me.Label18)
        Me.PhonePanel.Controls.Add(Me.Label17)
        Me.PhonePanel.Controls.Add(Me.Label16)
        Me.PhonePanel.Controls.Add(Me.Label30)
        Me.PhonePanel.Controls.Add(Me.Label29)
        Me.PhonePanel.Controls.Add(Me.Label11)
        Me.PhonePanel.Controls.Add(Me.Label9)
        Me.PhonePanel.Controls.Add(Me.tbarea1)
        Me.PhonePanel.Controls.Add(Me.tbphone3)
        Me.PhonePanel.Controls.Add(Me.tbphone2)
        Me.PhonePanel.Controls.Add(Me.Label7)
        Me.PhonePanel.Controls.Add(Me.Label10)
        Me.PhonePanel.Controls.Add(Me.tbphone1)
        Me.PhonePanel.Controls.Add(Me.Label12)
        Me.PhonePanel.Controls.Add(Me.tbarea2)
        Me.PhonePanel.Controls.Add(Me.tbarea3)
        Me.PhonePanel.Controls.Add(Me.Label8)
        Me.PhonePanel.Location = New System.Drawing.Point(81, 80)
        Me.PhonePanel.Name = "PhonePanel"
        Me.PhonePanel.Size = New System.Drawing.Size(380, 105)
        Me.PhonePanel.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "Work Phone"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(2, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Past Present"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(2, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Future Present"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(274, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 13)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "Reminder By"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(160, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "Text"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(194, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Reminder"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(194, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Reminder"
        '
        'tbarea1
        '
        Me.tbarea1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "PastPhoneAc", True))
        Me.tbarea1.Location = New System.Drawing.Point(153, 50)
        Me.tbarea1.MaxLength = 3
        Me.tbarea1.Name = "tbarea1"
        Me.tbarea1.Size = New System.Drawing.Size(38, 20)
        Me.tbarea1.TabIndex = 6
        '
        'tbphone3
        '
        Me.tbphone3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "WorkphonePre", True))
        Me.tbphone3.Location = New System.Drawing.Point(250, 24)
        Me.tbphone3.MaxLength = 8
        Me.tbphone3.Name = "tbphone3"
        Me.tbphone3.Size = New System.Drawing.Size(118, 20)
        Me.tbphone3.TabIndex = 5
        '
        'tbphone2
        '
        Me.tbphone2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "FuturePhone", True))
        Me.tbphone2.Location = New System.Drawing.Point(250, 75)
        Me.tbphone2.MaxLength = 8
        Me.tbphone2.Name = "tbphone2"
        Me.tbphone2.Size = New System.Drawing.Size(118, 20)
        Me.tbphone2.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(81, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Area Code"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(81, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Area Code"
        '
        'tbphone1
        '
        Me.tbphone1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "PastPhone", True))
        Me.tbphone1.Location = New System.Drawing.Point(250, 50)
        Me.tbphone1.MaxLength = 8
        Me.tbphone1.Name = "tbphone1"
        Me.tbphone1.Size = New System.Drawing.Size(118, 20)
        Me.tbphone1.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(81, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Area Code"
        '
        'tbarea2
        '
        Me.tbarea2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "FuturePhoneAc", True))
        Me.tbarea2.Location = New System.Drawing.Point(153, 77)
        Me.tbarea2.MaxLength = 3
        Me.tbarea2.Name = "tbarea2"
        Me.tbarea2.Size = New System.Drawing.Size(38, 20)
        Me.tbarea2.TabIndex = 8
        '
        'tbarea3
        '
        Me.tbarea3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "WorkphonePreAc", True))
        Me.tbarea3.Location = New System.Drawing.Point(153, 24)
        Me.tbarea3.MaxLength = 3
        Me.tbarea3.Name = "tbarea3"
        Me.tbarea3.Size = New System.Drawing.Size(38, 20)
        Me.tbarea3.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(194, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Reminder"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 305)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 13)
        Me.Label21.TabIndex = 56
        Me.Label21.Text = "Special Remarks"
        '
        'tbNotes
        '
        Me.tbNotes.AcceptsReturn = True
        Me.tbNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "SpecialRemarks", True))
        Me.tbNotes.Location = New System.Drawing.Point(12, 321)
        Me.tbNotes.Multiline = True
        Me.tbNotes.Name = "tbNotes"
        Me.tbNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbNotes.Size = New System.Drawing.Size(490, 62)
        Me.tbNotes.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(37, 267)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 13)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "Email"
        '
        'tbEmail
        '
        Me.tbEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Email", True))
        Me.tbEmail.Location = New System.Drawing.Point(80, 264)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(160, 20)
        Me.tbEmail.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "First Name"
        '
        'tbFname
        '
        Me.tbFname.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbFname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "FirstName", True))
        Me.tbFname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFname.Location = New System.Drawing.Point(80, 10)
        Me.tbFname.Name = "tbFname"
        Me.tbFname.Size = New System.Drawing.Size(175, 26)
        Me.tbFname.TabIndex = 1
        '
        'tblname
        '
        Me.tblname.BackColor = System.Drawing.Color.LemonChiffon
        Me.tblname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "LastName", True))
        Me.tblname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblname.Location = New System.Drawing.Point(327, 10)
        Me.tblname.Name = "tblname"
        Me.tblname.Size = New System.Drawing.Size(175, 26)
        Me.tblname.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(268, 267)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Birthday"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(254, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Last Name"
        '
        'tbaddress
        '
        Me.tbaddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "address", True))
        Me.tbaddress.Location = New System.Drawing.Point(80, 203)
        Me.tbaddress.Name = "tbaddress"
        Me.tbaddress.Size = New System.Drawing.Size(175, 20)
        Me.tbaddress.TabIndex = 10
        '
        'dpDOB
        '
        Me.dpDOB.CustomFormat = "MMMM dd, yyyy"
        Me.dpDOB.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ClientBindingSource, "dpDOB", True))
        Me.dpDOB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpDOB.Location = New System.Drawing.Point(340, 261)
        Me.dpDOB.Name = "dpDOB"
        Me.dpDOB.Size = New System.Drawing.Size(114, 20)
        Me.dpDOB.TabIndex = 16
        Me.dpDOB.Value = New Date(2009, 4, 3, 10, 58, 6, 0)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "address"
        '
        'tbcity
        '
        Me.tbcity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "City", True))
        Me.tbcity.Location = New System.Drawing.Point(80, 235)
        Me.tbcity.Name = "tbcity"
        Me.tbcity.Size = New System.Drawing.Size(175, 20)
        Me.tbcity.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(46, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "City"
        '
        'tbstate
        '
        Me.tbstate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "state", True))
        Me.tbstate.Location = New System.Drawing.Point(302, 235)
        Me.tbstate.Name = "tbstate"
        Me.tbstate.Size = New System.Drawing.Size(33, 20)
        Me.tbstate.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(264, 239)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "state"
        '
        'tbzip
        '
        Me.tbzip.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "zip", True))
        Me.tbzip.Location = New System.Drawing.Point(387, 235)
        Me.tbzip.Name = "tbzip"
        Me.tbzip.Size = New System.Drawing.Size(98, 20)
        Me.tbzip.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(359, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "zip"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'ClientAdapter
        '
        Me.ClientAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.ClientAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.ClientAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.ClientAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Client", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Client Sl#", "Client Sl#"),
            New System.Data.Common.DataColumnMapping("FirstName", "FirstName"),
            New System.Data.Common.DataColumnMapping("LastName", "LastName"),
            New System.Data.Common.DataColumnMapping("address", "address"),
            New System.Data.Common.DataColumnMapping("City", "City"),
            New System.Data.Common.DataColumnMapping("state", "state"),
            New System.Data.Common.DataColumnMapping("zip", "zip"),
            New System.Data.Common.DataColumnMapping("PastPhoneAc", "PastPhoneAc"),
            New System.Data.Common.DataColumnMapping("PastPhone", "PastPhone"),
            New System.Data.Common.DataColumnMapping("FuturePhoneAc", "FuturePhoneAc"),
            New System.Data.Common.DataColumnMapping("FuturePhone", "FuturePhone"),
            New System.Data.Common.DataColumnMapping("WorkphonePreAc", "WorkphonePreAc"),
            New System.Data.Common.DataColumnMapping("WorkphonePre", "WorkphonePre"),
            New System.Data.Common.DataColumnMapping("WorkPhoneAc", "WorkPhoneAc"),
            New System.Data.Common.DataColumnMapping("WorkPhone", "WorkPhone"),
            New System.Data.Common.DataColumnMapping("dpDOB", "dpDOB"),
            New System.Data.Common.DataColumnMapping("Firstname", "Firstname"),
            New System.Data.Common.DataColumnMapping("Email", "Email"),
            New System.Data.Common.DataColumnMapping("EmpID", "EmpID"),
            New System.Data.Common.DataColumnMapping("SpecialRemarks", "SpecialRemarks"),
            New System.Data.Common.DataColumnMapping("Loyalty", "Loyalty"),
            New System.Data.Common.DataColumnMapping("Loyalty_Master", "Loyalty_Master"),
            New System.Data.Common.DataColumnMapping("Reg_Discount", "Reg_Discount"),
            New System.Data.Common.DataColumnMapping("Promo_Disc", "Promo_Disc"),
            New System.Data.Common.DataColumnMapping("Min_Disc", "Min_Disc")})})
        Me.ClientAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_ClientSlNo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client Sl#", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FirstName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FirstName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_address", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_address", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "address", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_City", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_state", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "state", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_state", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "state", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_zip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "zip", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_zip", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zip", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PastPhoneAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PastPhoneAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PastPhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PastPhoneAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PastPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PastPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PastPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PastPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FuturePhoneAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FuturePhoneAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FuturePhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FuturePhoneAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FuturePhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FuturePhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FuturePhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FuturePhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkphonePreAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkphonePreAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkphonePreAc", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkphonePreAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkphonePre", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkphonePre", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkphonePre", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkphonePre", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkPhoneAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkPhoneAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkPhoneAc", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkPhoneAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkPhone", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_dpDOB", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dpDOB", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_dpDOB", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dpDOB", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_empid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Loyalty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Loyalty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Loyalty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Loyalty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Loyalty_Master", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Loyalty_Master", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Loyalty_Master", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Loyalty_Master", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Reg_Discount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reg_Discount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reg_Discount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reg_Discount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Disc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min_Disc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Disc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min_Disc", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("FirstName", System.Data.OleDb.OleDbType.VarWChar, 0, "FirstName"),
            New System.Data.OleDb.OleDbParameter("LastName", System.Data.OleDb.OleDbType.VarWChar, 0, "LastName"),
            New System.Data.OleDb.OleDbParameter("address", System.Data.OleDb.OleDbType.VarWChar, 0, "address"),
            New System.Data.OleDb.OleDbParameter("City", System.Data.OleDb.OleDbType.VarWChar, 0, "City"),
            New System.Data.OleDb.OleDbParameter("state", System.Data.OleDb.OleDbType.VarWChar, 0, "state"),
            New System.Data.OleDb.OleDbParameter("zip", System.Data.OleDb.OleDbType.VarWChar, 0, "zip"),
            New System.Data.OleDb.OleDbParameter("PastPhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, "PastPhoneAc"),
            New System.Data.OleDb.OleDbParameter("PastPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "PastPhone"),
            New System.Data.OleDb.OleDbParameter("FuturePhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, "FuturePhoneAc"),
            New System.Data.OleDb.OleDbParameter("FuturePhone", System.Data.OleDb.OleDbType.VarWChar, 0, "FuturePhone"),
            New System.Data.OleDb.OleDbParameter("WorkphonePreAc", System.Data.OleDb.OleDbType.VarWChar, 0, "WorkphonePreAc"),
            New System.Data.OleDb.OleDbParameter("WorkphonePre", System.Data.OleDb.OleDbType.VarWChar, 0, "WorkphonePre"),
            New System.Data.OleDb.OleDbParameter("WorkPhoneAc", System.Data.OleDb.OleDbType.[Date], 0, "WorkPhoneAc"),
            New System.Data.OleDb.OleDbParameter("WorkPhone", System.Data.OleDb.OleDbType.[Date], 0, "WorkPhone"),
            New System.Data.OleDb.OleDbParameter("dpDOB", System.Data.OleDb.OleDbType.[Date], 0, "dpDOB"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.[Integer], 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("SpecialRemarks", System.Data.OleDb.OleDbType.LongVarWChar, 0, "SpecialRemarks"),
            New System.Data.OleDb.OleDbParameter("Loyalty", System.Data.OleDb.OleDbType.[Integer], 0, "Loyalty"),
            New System.Data.OleDb.OleDbParameter("Loyalty_Master", System.Data.OleDb.OleDbType.VarWChar, 0, "Loyalty_Master"),
            New System.Data.OleDb.OleDbParameter("Reg_Discount", System.Data.OleDb.OleDbType.[Integer], 0, "Reg_Discount"),
            New System.Data.OleDb.OleDbParameter("Promo_Disc", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Promo_Disc"),
            New System.Data.OleDb.OleDbParameter("Min_Disc", System.Data.OleDb.OleDbType.[Integer], 0, "Min_Disc")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("FirstName", System.Data.OleDb.OleDbType.VarWChar, 0, "FirstName"),
            New System.Data.OleDb.OleDbParameter("LastName", System.Data.OleDb.OleDbType.VarWChar, 0, "LastName"),
            New System.Data.OleDb.OleDbParameter("address", System.Data.OleDb.OleDbType.VarWChar, 0, "address"),
            New System.Data.OleDb.OleDbParameter("City", System.Data.OleDb.OleDbType.VarWChar, 0, "City"),
            New System.Data.OleDb.OleDbParameter("state", System.Data.OleDb.OleDbType.VarWChar, 0, "state"),
            New System.Data.OleDb.OleDbParameter("zip", System.Data.OleDb.OleDbType.VarWChar, 0, "zip"),
            New System.Data.OleDb.OleDbParameter("PastPhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, "PastPhoneAc"),
            New System.Data.OleDb.OleDbParameter("PastPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "PastPhone"),
            New System.Data.OleDb.OleDbParameter("FuturePhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, "FuturePhoneAc"),
            New System.Data.OleDb.OleDbParameter("FuturePhone", System.Data.OleDb.OleDbType.VarWChar, 0, "FuturePhone"),
            New System.Data.OleDb.OleDbParameter("WorkphonePreAc", System.Data.OleDb.OleDbType.VarWChar, 0, "WorkphonePreAc"),
            New System.Data.OleDb.OleDbParameter("WorkphonePre", System.Data.OleDb.OleDbType.VarWChar, 0, "WorkphonePre"),
            New System.Data.OleDb.OleDbParameter("WorkPhoneAc", System.Data.OleDb.OleDbType.[Date], 0, "WorkPhoneAc"),
            New System.Data.OleDb.OleDbParameter("WorkPhone", System.Data.OleDb.OleDbType.[Date], 0, "WorkPhone"),
            New System.Data.OleDb.OleDbParameter("dpDOB", System.Data.OleDb.OleDbType.[Date], 0, "dpDOB"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.[Integer], 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("SpecialRemarks", System.Data.OleDb.OleDbType.LongVarWChar, 0, "SpecialRemarks"),
            New System.Data.OleDb.OleDbParameter("Loyalty", System.Data.OleDb.OleDbType.[Integer], 0, "Loyalty"),
            New System.Data.OleDb.OleDbParameter("Loyalty_Master", System.Data.OleDb.OleDbType.VarWChar, 0, "Loyalty_Master"),
            New System.Data.OleDb.OleDbParameter("Reg_Discount", System.Data.OleDb.OleDbType.[Integer], 0, "Reg_Discount"),
            New System.Data.OleDb.OleDbParameter("Promo_Disc", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Promo_Disc"),
            New System.Data.OleDb.OleDbParameter("Min_Disc", System.Data.OleDb.OleDbType.[Integer], 0, "Min_Disc"),
            New System.Data.OleDb.OleDbParameter("Original_ClientSlNo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client Sl#", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FirstName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FirstName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastName", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastName", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_address", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "address", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_address", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "address", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_City", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_state", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "state", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_state", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "state", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_zip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "zip", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_zip", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zip", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PastPhoneAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PastPhoneAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PastPhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PastPhoneAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_PastPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PastPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_PastPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PastPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FuturePhoneAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FuturePhoneAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FuturePhoneAc", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FuturePhoneAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FuturePhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FuturePhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FuturePhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FuturePhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkphonePreAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkphonePreAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkphonePreAc", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkphonePreAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkphonePre", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkphonePre", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkphonePre", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkphonePre", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkPhoneAc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkPhoneAc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkPhoneAc", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkPhoneAc", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkPhone", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_dpDOB", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dpDOB", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_dpDOB", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dpDOB", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_empid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Loyalty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Loyalty", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Loyalty", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Loyalty", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Loyalty_Master", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Loyalty_Master", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Loyalty_Master", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Loyalty_Master", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Reg_Discount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reg_Discount", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reg_Discount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reg_Discount", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Disc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min_Disc", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Disc", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min_Disc", System.Data.DataRowVersion.Original, Nothing)})
        '
        'LoyaltyTextBox
        '
        Me.LoyaltyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClientBindingSource, "Loyalty_Master", True))
        Me.LoyaltyTextBox.Location = New System.Drawing.Point(385, 202)
        Me.LoyaltyTextBox.Name = "LoyaltyTextBox"
        Me.LoyaltyTextBox.Size = New System.Drawing.Size(100, 20)
        Me.LoyaltyTextBox.TabIndex = 11
        '
        'cmdGetIdentity
        '
        Me.cmdGetIdentity.CommandText = "SELECT @@Identity"
        Me.cmdGetIdentity.Connection = Me.OleDbConnection1
        '
        'EmployeeComboBox
        '
        Me.EmployeeComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.EmployeeComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EmployeeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ClientBindingSource, "EmpID", True))
        Me.EmployeeComboBox.DataSource = Me.SolvaRex
        Me.EmployeeComboBox.DisplayMember = "Employees.Firstname"
        Me.EmployeeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeeComboBox.Location = New System.Drawing.Point(80, 53)
        Me.EmployeeComboBox.Name = "EmployeeComboBox"
        Me.EmployeeComboBox.Size = New System.Drawing.Size(188, 21)
        Me.EmployeeComboBox.TabIndex = 3
        Me.EmployeeComboBox.ValueMember = "EmpID"
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand4
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Employees", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EmpID", "EmpID"), New System.Data.Common.DataColumnMapping("Firstname", "Firstname"), New System.Data.Common.DataColumnMapping("Lastname", "Lastname")})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand5
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM Employees WHERE (empid = ?)"
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_empid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Firstname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Firstname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Firstname", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Firstname", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "SELECT empid, Firstname, Lastname FROM Employees"
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "UPDATE Employees SET Firstname = ?, Lastname = ? WHERE (empid = ?)"
        Me.OleDbCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Firstname", System.Data.OleDb.OleDbType.VarWChar, 0, "Firstname"),
            New System.Data.OleDb.OleDbParameter("Original_empid", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Firstname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Firstname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Firstname", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Firstname", System.Data.DataRowVersion.Original, Nothing)})
        '
        'ClientEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(545, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.EmployeeComboBox)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.LoyaltyTextBox)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.tbNotes)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.tbEmail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbFname)
        Me.Controls.Add(Me.tblname)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbaddress)
        Me.Controls.Add(Me.dpDOB)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbcity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbstate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbzip)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PhonePanel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClientEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add New Client"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PhonePanel.ResumeLayout(False)
        Me.PhonePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
