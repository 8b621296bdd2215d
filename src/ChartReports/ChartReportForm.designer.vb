Imports Localization

Namespace ChartReports
Partial Class ChartReportForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private grpLabels As System.Windows.Forms.GroupBox
    Private grpDataLabels As System.Windows.Forms.GroupBox
    Private grpOutlines As System.Windows.Forms.GroupBox
    Private grpStartAngle As System.Windows.Forms.GroupBox
    Private lblStartAngle As System.Windows.Forms.Label
    Private WithEvents txtStartAngle As System.Windows.Forms.TextBox
    Private WithEvents radioLabelsOn As System.Windows.Forms.RadioButton
    Private WithEvents radioLabelsOff As System.Windows.Forms.RadioButton
    Private WithEvents radioDataLabOn As System.Windows.Forms.RadioButton
    Private WithEvents radioDataLabOff As System.Windows.Forms.RadioButton
    Private WithEvents checkOutlines As System.Windows.Forms.CheckBox
    Private grpSliceOffsets As System.Windows.Forms.GroupBox
    Private lblSlice0 As System.Windows.Forms.Label
    Private WithEvents txtSlice0Offset As System.Windows.Forms.TextBox
    Private lblSlice1 As System.Windows.Forms.Label
    Private WithEvents txtSlice1Offset As System.Windows.Forms.TextBox
    Private lblSlice2 As System.Windows.Forms.Label
    Private WithEvents txtSlice2Offset As System.Windows.Forms.TextBox
    Private lblSlice3 As System.Windows.Forms.Label
    Private WithEvents txtSlice3Offset As System.Windows.Forms.TextBox
    Private lblSlice4 As System.Windows.Forms.Label
    Private WithEvents txtSlice4Offset As System.Windows.Forms.TextBox
    Private lblSlice5 As System.Windows.Forms.Label
    Private WithEvents txtSlice5Offset As System.Windows.Forms.TextBox
    Private lblSlice6 As System.Windows.Forms.Label
    Private WithEvents txtSlice6Offset As System.Windows.Forms.TextBox
    Private lblSlice7 As System.Windows.Forms.Label
    Private WithEvents txtSlice7Offset As System.Windows.Forms.TextBox
    Private grpOtherOffset As System.Windows.Forms.GroupBox
    Private lblOtherOffset As System.Windows.Forms.Label
    Private WithEvents txtOtherOffset As System.Windows.Forms.TextBox
    Private grp3D As System.Windows.Forms.GroupBox
    Private lblElev As System.Windows.Forms.Label
    Private lblDepth As System.Windows.Forms.Label
    Private WithEvents udElev As System.Windows.Forms.NumericUpDown
    Private WithEvents udDepth As System.Windows.Forms.NumericUpDown
    Private WithEvents check3D As System.Windows.Forms.CheckBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DatePanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbTop10rr As System.Windows.Forms.RadioButton
    Friend WithEvents rbTop10rs As System.Windows.Forms.RadioButton
    Friend WithEvents rbTop10sr As System.Windows.Forms.RadioButton
    Friend WithEvents rbtop10sp As System.Windows.Forms.RadioButton
    Friend WithEvents rbPaytypes As System.Windows.Forms.RadioButton
    Friend WithEvents rbApptTypes As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents rbSales As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbClientRet As System.Windows.Forms.RadioButton
    Friend WithEvents rbDOB As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents c1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents rbAllRetaAmt As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllRetQuant As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllServRev As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllServ As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChartReportForm))
        Me.grpLabels = New System.Windows.Forms.GroupBox()
        Me.radioLabelsOff = New System.Windows.Forms.RadioButton()
        Me.radioLabelsOn = New System.Windows.Forms.RadioButton()
        Me.grpDataLabels = New System.Windows.Forms.GroupBox()
        Me.radioDataLabOff = New System.Windows.Forms.RadioButton()
        Me.radioDataLabOn = New System.Windows.Forms.RadioButton()
        Me.grpOutlines = New System.Windows.Forms.GroupBox()
        Me.checkOutlines = New System.Windows.Forms.CheckBox()
        Me.grpStartAngle = New System.Windows.Forms.GroupBox()
        Me.txtStartAngle = New System.Windows.Forms.TextBox()
        Me.lblStartAngle = New System.Windows.Forms.Label()
        Me.grpOtherOffset = New System.Windows.Forms.GroupBox()
        Me.txtOtherOffset = New System.Windows.Forms.TextBox()
        Me.lblOtherOffset = New System.Windows.Forms.Label()
        Me.grpSliceOffsets = New System.Windows.Forms.GroupBox()
        Me.lblSlice0 = New System.Windows.Forms.Label()
        Me.txtSlice0Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice1 = New System.Windows.Forms.Label()
        Me.txtSlice1Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice2 = New System.Windows.Forms.Label()
        Me.txtSlice2Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice3 = New System.Windows.Forms.Label()
        Me.txtSlice3Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice4 = New System.Windows.Forms.Label()
        Me.txtSlice4Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice5 = New System.Windows.Forms.Label()
        Me.txtSlice5Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice6 = New System.Windows.Forms.Label()
        Me.txtSlice6Offset = New System.Windows.Forms.TextBox()
        Me.lblSlice7 = New System.Windows.Forms.Label()
        Me.txtSlice7Offset = New System.Windows.Forms.TextBox()
        Me.grp3D = New System.Windows.Forms.GroupBox()
        Me.udElev = New System.Windows.Forms.NumericUpDown()
        Me.lblElev = New System.Windows.Forms.Label()
        Me.udDepth = New System.Windows.Forms.NumericUpDown()
        Me.lblDepth = New System.Windows.Forms.Label()
        Me.check3D = New System.Windows.Forms.CheckBox()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbDOB = New System.Windows.Forms.RadioButton()
        Me.rbClientRet = New System.Windows.Forms.RadioButton()
        Me.rbSales = New System.Windows.Forms.RadioButton()
        Me.rbPaytypes = New System.Windows.Forms.RadioButton()
        Me.rbApptTypes = New System.Windows.Forms.RadioButton()
        Me.rbTop10rr = New System.Windows.Forms.RadioButton()
        Me.rbTop10rs = New System.Windows.Forms.RadioButton()
        Me.rbTop10sr = New System.Windows.Forms.RadioButton()
        Me.rbtop10sp = New System.Windows.Forms.RadioButton()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.c1Chart1 = New C1.Win.C1Chart.C1Chart()
        Me.rbAllRetaAmt = New System.Windows.Forms.RadioButton()
        Me.rbAllRetQuant = New System.Windows.Forms.RadioButton()
        Me.rbAllServRev = New System.Windows.Forms.RadioButton()
        Me.rbAllServ = New System.Windows.Forms.RadioButton()
        Me.grpLabels.SuspendLayout()
        Me.grpDataLabels.SuspendLayout()
        Me.grpOutlines.SuspendLayout()
        Me.grpStartAngle.SuspendLayout()
        Me.grpOtherOffset.SuspendLayout()
        Me.grpSliceOffsets.SuspendLayout()
        Me.grp3D.SuspendLayout()
        CType(Me.udElev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.DatePanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpLabels
        '
        Me.grpLabels.Controls.Add(Me.radioLabelsOff)
        Me.grpLabels.Controls.Add(Me.radioLabelsOn)
        Me.grpLabels.Location = New System.Drawing.Point(0, 0)
        Me.grpLabels.Name = ResourceStrings.aced(451596)
        Me.grpLabels.Size = New System.Drawing.Size(136, 39)
        Me.grpLabels.TabIndex = 1
        Me.grpLabels.TabStop = False
        Me.grpLabels.Text = ResourceStrings.aced(451628)
        Me.grpLabels.Visible = False
        '
        'radioLabelsOff
        '
        Me.radioLabelsOff.Location = New System.Drawing.Point(8, 12)
        Me.radioLabelsOff.Name = "radioLabelsOff"
        Me.radioLabelsOff.Size = New System.Drawing.Size(39, 17)
        Me.radioLabelsOff.TabIndex = 1
        Me.radioLabelsOff.Text = ResourceStrings.aced(451688)
        '
        'radioLabelsOn
        '
        Me.radioLabelsOn.Checked = True
        Me.radioLabelsOn.Location = New System.Drawing.Point(80, 12)
        Me.radioLabelsOn.Name = "radioLabelsOn"
        Me.radioLabelsOn.Size = New System.Drawing.Size(39, 16)
        Me.radioLabelsOn.TabIndex = 0
        Me.radioLabelsOn.TabStop = True
        Me.radioLabelsOn.Text = ResourceStrings.aced(451728)
        '
        'grpDataLabels
        '
        Me.grpDataLabels.Controls.Add(Me.radioDataLabOff)
        Me.grpDataLabels.Controls.Add(Me.radioDataLabOn)
        Me.grpDataLabels.Location = New System.Drawing.Point(0, 38)
        Me.grpDataLabels.Name = ResourceStrings.aced(451736)
        Me.grpDataLabels.Size = New System.Drawing.Size(136, 39)
        Me.grpDataLabels.TabIndex = 2
        Me.grpDataLabels.TabStop = False
        Me.grpDataLabels.Text = ResourceStrings.aced(451766)
        Me.grpDataLabels.Visible = False
        '
        'radioDataLabOff
        '
        Me.radioDataLabOff.Location = New System.Drawing.Point(8, 16)
        Me.radioDataLabOff.Name = "radioDataLabOff"
        Me.radioDataLabOff.Size = New System.Drawing.Size(39, 17)
        Me.radioDataLabOff.TabIndex = 1
        Me.radioDataLabOff.Text = ResourceStrings.aced(451688)
        '
        'radioDataLabOn
        '
        Me.radioDataLabOn.Checked = True
        Me.radioDataLabOn.Location = New System.Drawing.Point(80, 16)
        Me.radioDataLabOn.Name = "radioDataLabOn"
        Me.radioDataLabOn.Size = New System.Drawing.Size(39, 17)
        Me.radioDataLabOn.TabIndex = 0
        Me.radioDataLabOn.TabStop = True
        Me.radioDataLabOn.Text = ResourceStrings.aced(451728)
        '
        'grpOutlines
        '
        Me.grpOutlines.Controls.Add(Me.checkOutlines)
        Me.grpOutlines.Location = New System.Drawing.Point(0, 77)
        Me.grpOutlines.Name = ResourceStrings.aced(451858)
        Me.grpOutlines.Size = New System.Drawing.Size(136, 40)
        Me.grpOutlines.TabIndex = 3
        Me.grpOutlines.TabStop = False
        Me.grpOutlines.Text = ResourceStrings.aced(451884)
        Me.grpOutlines.Visible = False
        '
        'checkOutlines
        '
        Me.checkOutlines.Checked = True
        Me.checkOutlines.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkOutlines.Location = New System.Drawing.Point(8, 16)
        Me.checkOutlines.Name = "checkOutlines"
        Me.checkOutlines.Size = New System.Drawing.Size(96, 16)
        Me.checkOutlines.TabIndex = 0
        Me.checkOutlines.Text = ResourceStrings.aced(451884)
        '
        'grpStartAngle
        '
        Me.grpStartAngle.Controls.Add(Me.txtStartAngle)
        Me.grpStartAngle.Controls.Add(Me.lblStartAngle)
        Me.grpStartAngle.Location = New System.Drawing.Point(0, 117)
        Me.grpStartAngle.Name = ResourceStrings.aced(451934)
        Me.grpStartAngle.Size = New System.Drawing.Size(136, 48)
        Me.grpStartAngle.TabIndex = 4
        Me.grpStartAngle.TabStop = False
        Me.grpStartAngle.Visible = False
        '
        'txtStartAngle
        '
        Me.txtStartAngle.Location = New System.Drawing.Point(88, 16)
        Me.txtStartAngle.Name = "txtStartAngle"
        Me.txtStartAngle.Size = New System.Drawing.Size(40, 20)
        Me.txtStartAngle.TabIndex = 1
        Me.txtStartAngle.Text = ResourceStrings.aced(451994)
        '
        'lblStartAngle
        '
        Me.lblStartAngle.Location = New System.Drawing.Point(8, 18)
        Me.lblStartAngle.Name = ResourceStrings.aced(452002)
        Me.lblStartAngle.Size = New System.Drawing.Size(80, 16)
        Me.lblStartAngle.TabIndex = 0
        Me.lblStartAngle.Text = ResourceStrings.aced(452032)
        '
        'grpOtherOffset
        '
        Me.grpOtherOffset.Controls.Add(Me.txtOtherOffset)
        Me.grpOtherOffset.Controls.Add(Me.lblOtherOffset)
        Me.grpOtherOffset.Location = New System.Drawing.Point(0, 277)
        Me.grpOtherOffset.Name = ResourceStrings.aced(452066)
        Me.grpOtherOffset.Size = New System.Drawing.Size(136, 48)
        Me.grpOtherOffset.TabIndex = 6
        Me.grpOtherOffset.TabStop = False
        Me.grpOtherOffset.Text = ResourceStrings.aced(452096)
        '
        'txtOtherOffset
        '
        Me.txtOtherOffset.Location = New System.Drawing.Point(72, 16)
        Me.txtOtherOffset.Name = "txtOtherOffset"
        Me.txtOtherOffset.Size = New System.Drawing.Size(32, 20)
        Me.txtOtherOffset.TabIndex = 1
        Me.txtOtherOffset.Text = ResourceStrings.aced(444)
        '
        'lblOtherOffset
        '
        Me.lblOtherOffset.Location = New System.Drawing.Point(24, 18)
        Me.lblOtherOffset.Name = ResourceStrings.aced(452154)
        Me.lblOtherOffset.Size = New System.Drawing.Size(40, 16)
        Me.lblOtherOffset.TabIndex = 0
        Me.lblOtherOffset.Text = ResourceStrings.aced(452186)
        '
        'grpSliceOffsets
        '
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice0)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice0Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice1)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice1Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice2)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice2Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice3)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice3Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice4)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice4Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice5)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice5Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice6)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice6Offset)
        Me.grpSliceOffsets.Controls.Add(Me.lblSlice7)
        Me.grpSliceOffsets.Controls.Add(Me.txtSlice7Offset)
        Me.grpSliceOffsets.Location = New System.Drawing.Point(0, 165)
        Me.grpSliceOffsets.Name = ResourceStrings.aced(452204)
        Me.grpSliceOffsets.Size = New System.Drawing.Size(136, 112)
        Me.grpSliceOffsets.TabIndex = 5
        Me.grpSliceOffsets.TabStop = False
        Me.grpSliceOffsets.Text = ResourceStrings.aced(452244)
        Me.grpSliceOffsets.Visible = False
        '
        'lblSlice0
        '
        Me.lblSlice0.Location = New System.Drawing.Point(8, 18)
        Me.lblSlice0.Name = ResourceStrings.aced(452294)
        Me.lblSlice0.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice0.TabIndex = 0
        Me.lblSlice0.Text = ResourceStrings.aced(452328)
        '
        'txtSlice0Offset
        '
        Me.txtSlice0Offset.Location = New System.Drawing.Point(24, 16)
        Me.txtSlice0Offset.Name = "txtSlice0Offset"
        Me.txtSlice0Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice0Offset.TabIndex = 1
        Me.txtSlice0Offset.Tag = 0
        Me.txtSlice0Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice1
        '
        Me.lblSlice1.Location = New System.Drawing.Point(8, 40)
        Me.lblSlice1.Name = ResourceStrings.aced(452370)
        Me.lblSlice1.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice1.TabIndex = 2
        Me.lblSlice1.Text = ResourceStrings.aced(452404)
        '
        'txtSlice1Offset
        '
        Me.txtSlice1Offset.Location = New System.Drawing.Point(24, 38)
        Me.txtSlice1Offset.Name = "txtSlice1Offset"
        Me.txtSlice1Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice1Offset.TabIndex = 3
        Me.txtSlice1Offset.Tag = 1
        Me.txtSlice1Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice2
        '
        Me.lblSlice2.Location = New System.Drawing.Point(8, 62)
        Me.lblSlice2.Name = ResourceStrings.aced(452446)
        Me.lblSlice2.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice2.TabIndex = 4
        Me.lblSlice2.Text = ResourceStrings.aced(452480)
        '
        'txtSlice2Offset
        '
        Me.txtSlice2Offset.Location = New System.Drawing.Point(24, 60)
        Me.txtSlice2Offset.Name = "txtSlice2Offset"
        Me.txtSlice2Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice2Offset.TabIndex = 5
        Me.txtSlice2Offset.Tag = 2
        Me.txtSlice2Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice3
        '
        Me.lblSlice3.Location = New System.Drawing.Point(8, 84)
        Me.lblSlice3.Name = ResourceStrings.aced(452522)
        Me.lblSlice3.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice3.TabIndex = 6
        Me.lblSlice3.Text = ResourceStrings.aced(452556)
        '
        'txtSlice3Offset
        '
        Me.txtSlice3Offset.Location = New System.Drawing.Point(24, 82)
        Me.txtSlice3Offset.Name = "txtSlice3Offset"
        Me.txtSlice3Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice3Offset.TabIndex = 7
        Me.txtSlice3Offset.Tag = 3
        Me.txtSlice3Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice4
        '
        Me.lblSlice4.Location = New System.Drawing.Point(70, 18)
        Me.lblSlice4.Name = ResourceStrings.aced(452598)
        Me.lblSlice4.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice4.TabIndex = 8
        Me.lblSlice4.Text = ResourceStrings.aced(452632)
        '
        'txtSlice4Offset
        '
        Me.txtSlice4Offset.Location = New System.Drawing.Point(86, 16)
        Me.txtSlice4Offset.Name = "txtSlice4Offset"
        Me.txtSlice4Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice4Offset.TabIndex = 9
        Me.txtSlice4Offset.Tag = 4
        Me.txtSlice4Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice5
        '
        Me.lblSlice5.Location = New System.Drawing.Point(70, 40)
        Me.lblSlice5.Name = ResourceStrings.aced(452674)
        Me.lblSlice5.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice5.TabIndex = 10
        Me.lblSlice5.Text = ResourceStrings.aced(452708)
        '
        'txtSlice5Offset
        '
        Me.txtSlice5Offset.Location = New System.Drawing.Point(86, 38)
        Me.txtSlice5Offset.Name = "txtSlice5Offset"
        Me.txtSlice5Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice5Offset.TabIndex = 11
        Me.txtSlice5Offset.Tag = 5
        Me.txtSlice5Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice6
        '
        Me.lblSlice6.Location = New System.Drawing.Point(70, 62)
        Me.lblSlice6.Name = ResourceStrings.aced(452750)
        Me.lblSlice6.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice6.TabIndex = 12
        Me.lblSlice6.Text = ResourceStrings.aced(452784)
        '
        'txtSlice6Offset
        '
        Me.txtSlice6Offset.Location = New System.Drawing.Point(86, 60)
        Me.txtSlice6Offset.Name = "txtSlice6Offset"
        Me.txtSlice6Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice6Offset.TabIndex = 13
        Me.txtSlice6Offset.Tag = 6
        Me.txtSlice6Offset.Text = ResourceStrings.aced(444)
        '
        'lblSlice7
        '
        Me.lblSlice7.Location = New System.Drawing.Point(70, 84)
        Me.lblSlice7.Name = ResourceStrings.aced(452826)
        Me.lblSlice7.Size = New System.Drawing.Size(16, 16)
        Me.lblSlice7.TabIndex = 14
        Me.lblSlice7.Text = ResourceStrings.aced(452860)
        '
        'txtSlice7Offset
        '
        Me.txtSlice7Offset.Location = New System.Drawing.Point(86, 82)
        Me.txtSlice7Offset.Name = "txtSlice7Offset"
        Me.txtSlice7Offset.Size = New System.Drawing.Size(40, 20)
        Me.txtSlice7Offset.TabIndex = 15
        Me.txtSlice7Offset.Tag = 7
        Me.txtSlice7Offset.Text = ResourceStrings.aced(444)
        '
        'grp3D
        '
        Me.grp3D.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.grp3D.Controls.Add(Me.udElev)
        Me.grp3D.Controls.Add(Me.lblElev)
        Me.grp3D.Controls.Add(Me.udDepth)
        Me.grp3D.Controls.Add(Me.lblDepth)
        Me.grp3D.Location = New System.Drawing.Point(266, 523)
        Me.grp3D.Name = ResourceStrings.aced(452902)
        Me.grp3D.Size = New System.Drawing.Size(201, 37)
        Me.grp3D.TabIndex = 7
        Me.grp3D.TabStop = False
        Me.grp3D.Text = ResourceStrings.aced(452924)
        Me.grp3D.Visible = False
        '
        'udElev
        '
        Me.udElev.Enabled = False
        Me.udElev.Location = New System.Drawing.Point(185, 16)
        Me.udElev.Name = "udElev"
        Me.udElev.Size = New System.Drawing.Size(40, 20)
        Me.udElev.TabIndex = 9
        '
        'lblElev
        '
        Me.lblElev.Location = New System.Drawing.Point(145, 16)
        Me.lblElev.Name = ResourceStrings.aced(452948)
        Me.lblElev.Size = New System.Drawing.Size(32, 16)
        Me.lblElev.TabIndex = 8
        Me.lblElev.Text = ResourceStrings.aced(452966)
        '
        'udDepth
        '
        Me.udDepth.Enabled = False
        Me.udDepth.Location = New System.Drawing.Point(98, 16)
        Me.udDepth.Name = "udDepth"
        Me.udDepth.Size = New System.Drawing.Size(40, 20)
        Me.udDepth.TabIndex = 7
        '
        'lblDepth
        '
        Me.lblDepth.Location = New System.Drawing.Point(58, 16)
        Me.lblDepth.Name = ResourceStrings.aced(452998)
        Me.lblDepth.Size = New System.Drawing.Size(40, 16)
        Me.lblDepth.TabIndex = 7
        Me.lblDepth.Text = ResourceStrings.aced(453018)
        '
        'check3D
        '
        Me.check3D.AutoSize = True
        Me.check3D.Location = New System.Drawing.Point(193, 16)
        Me.check3D.Name = "check3D"
        Me.check3D.Size = New System.Drawing.Size(57, 17)
        Me.check3D.TabIndex = 7
        Me.check3D.Text = ResourceStrings.aced(453050)
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = ResourceStrings.aced(3234)
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = ResourceStrings.aced(756)
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DatePanel)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 563)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(996, 101)
        Me.Panel1.TabIndex = 8
        '
        'rbDOB
        '
        Me.rbDOB.AutoSize = True
        Me.rbDOB.Location = New System.Drawing.Point(828, 6)
        Me.rbDOB.Name = "rbDOB"
        Me.rbDOB.Size = New System.Drawing.Size(97, 17)
        Me.rbDOB.TabIndex = 29
        Me.rbDOB.Text = ResourceStrings.aced(453078)
        Me.rbDOB.UseVisualStyleBackColor = True
        '
        'rbClientRet
        '
        Me.rbClientRet.AutoSize = True
        Me.rbClientRet.Location = New System.Drawing.Point(729, 25)
        Me.rbClientRet.Name = "rbClientRet"
        Me.rbClientRet.Size = New System.Drawing.Size(100, 17)
        Me.rbClientRet.TabIndex = 28
        Me.rbClientRet.Text = ResourceStrings.aced(453140)
        Me.rbClientRet.UseVisualStyleBackColor = True
        '
        'rbSales
        '
        Me.rbSales.AutoSize = True
        Me.rbSales.Location = New System.Drawing.Point(729, 6)
        Me.rbSales.Name = "rbSales"
        Me.rbSales.Size = New System.Drawing.Size(83, 17)
        Me.rbSales.TabIndex = 27
        Me.rbSales.Text = ResourceStrings.aced(453194)
        Me.rbSales.UseVisualStyleBackColor = True
        '
        'rbPaytypes
        '
        Me.rbPaytypes.AutoSize = True
        Me.rbPaytypes.Location = New System.Drawing.Point(608, 25)
        Me.rbPaytypes.Name = "rbPaytypes"
        Me.rbPaytypes.Size = New System.Drawing.Size(98, 17)
        Me.rbPaytypes.TabIndex = 26
        Me.rbPaytypes.Text = ResourceStrings.aced(453244)
        Me.rbPaytypes.UseVisualStyleBackColor = True
        '
        'rbApptTypes
        '
        Me.rbApptTypes.AutoSize = True
        Me.rbApptTypes.Location = New System.Drawing.Point(608, 6)
        Me.rbApptTypes.Name = "rbApptTypes"
        Me.rbApptTypes.Size = New System.Drawing.Size(116, 17)
        Me.rbApptTypes.TabIndex = 25
        Me.rbApptTypes.Text = ResourceStrings.aced(453300)
        Me.rbApptTypes.UseVisualStyleBackColor = True
        '
        'rbTop10rr
        '
        Me.rbTop10rr.AutoSize = True
        Me.rbTop10rr.Location = New System.Drawing.Point(161, 25)
        Me.rbTop10rr.Name = "rbTop10rr"
        Me.rbTop10rr.Size = New System.Drawing.Size(157, 17)
        Me.rbTop10rr.TabIndex = 24
        Me.rbTop10rr.Text = ResourceStrings.aced(453360)
        Me.rbTop10rr.UseVisualStyleBackColor = True
        '
        'rbTop10rs
        '
        Me.rbTop10rs.AutoSize = True
        Me.rbTop10rs.Location = New System.Drawing.Point(161, 6)
        Me.rbTop10rs.Name = "rbTop10rs"
        Me.rbTop10rs.Size = New System.Drawing.Size(168, 17)
        Me.rbTop10rs.TabIndex = 23
        Me.rbTop10rs.Text = ResourceStrings.aced(453438)
        Me.rbTop10rs.UseVisualStyleBackColor = True
        '
        'rbTop10sr
        '
        Me.rbTop10sr.AutoSize = True
        Me.rbTop10sr.Location = New System.Drawing.Point(5, 25)
        Me.rbTop10sr.Name = "rbTop10sr"
        Me.rbTop10sr.Size = New System.Drawing.Size(145, 17)
        Me.rbTop10sr.TabIndex = 22
        Me.rbTop10sr.Text = ResourceStrings.aced(453524)
        Me.rbTop10sr.UseVisualStyleBackColor = True
        '
        'rbtop10sp
        '
        Me.rbtop10sp.AutoSize = True
        Me.rbtop10sp.Checked = True
        Me.rbtop10sp.Location = New System.Drawing.Point(5, 6)
        Me.rbtop10sp.Name = "rbtop10sp"
        Me.rbtop10sp.Size = New System.Drawing.Size(154, 17)
        Me.rbtop10sp.TabIndex = 21
        Me.rbtop10sp.TabStop = True
        Me.rbtop10sp.Text = ResourceStrings.aced(453594)
        Me.rbtop10sp.UseVisualStyleBackColor = True
        '
        'DatePanel
        '
        Me.DatePanel.Controls.Add(Me.Label7)
        Me.DatePanel.Controls.Add(Me.Label3)
        Me.DatePanel.Controls.Add(Me.EndDate)
        Me.DatePanel.Controls.Add(Me.StartDate)
        Me.DatePanel.Controls.Add(Me.Label2)
        Me.DatePanel.Location = New System.Drawing.Point(3, 48)
        Me.DatePanel.Name = "DatePanel"
        Me.DatePanel.Size = New System.Drawing.Size(560, 53)
        Me.DatePanel.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = ResourceStrings.aced(37820)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(280, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = ResourceStrings.aced(37184)
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(355, 21)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(192, 20)
        Me.EndDate.TabIndex = 9
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(71, 21)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(192, 20)
        Me.StartDate.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = ResourceStrings.aced(37160)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbTop10sr)
        Me.Panel3.Controls.Add(Me.rbTop10rr)
        Me.Panel3.Controls.Add(Me.rbtop10sp)
        Me.Panel3.Controls.Add(Me.rbAllRetaAmt)
        Me.Panel3.Controls.Add(Me.rbTop10rs)
        Me.Panel3.Controls.Add(Me.rbAllRetQuant)
        Me.Panel3.Controls.Add(Me.rbAllServRev)
        Me.Panel3.Controls.Add(Me.rbAllServ)
        Me.Panel3.Controls.Add(Me.rbDOB)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.rbClientRet)
        Me.Panel3.Controls.Add(Me.rbSales)
        Me.Panel3.Controls.Add(Me.rbPaytypes)
        Me.Panel3.Controls.Add(Me.rbApptTypes)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(996, 101)
        Me.Panel3.TabIndex = 30
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Button4.Font = New System.Drawing.Font(ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(844, 27)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(131, 42)
        Me.Button4.TabIndex = 30
        Me.Button4.Text = ResourceStrings.aced(123324)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font(ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(569, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(131, 42)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = ResourceStrings.aced(453648)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.DateTimePicker1)
        Me.Panel4.Controls.Add(Me.DateTimePicker2)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(3, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(560, 53)
        Me.Panel4.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = ResourceStrings.aced(37820)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(280, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = ResourceStrings.aced(37184)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(355, 21)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(192, 20)
        Me.DateTimePicker1.TabIndex = 9
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(71, 21)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(192, 20)
        Me.DateTimePicker2.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = ResourceStrings.aced(37160)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.grpOtherOffset)
        Me.Panel2.Controls.Add(Me.grpSliceOffsets)
        Me.Panel2.Controls.Add(Me.grpStartAngle)
        Me.Panel2.Controls.Add(Me.grpOutlines)
        Me.Panel2.Controls.Add(Me.grpDataLabels)
        Me.Panel2.Controls.Add(Me.grpLabels)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(148, 398)
        Me.Panel2.TabIndex = 9
        Me.Panel2.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(285, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 23)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = ResourceStrings.aced(124384)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.check3D)
        Me.GroupBox2.Location = New System.Drawing.Point(473, 524)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(511, 35)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ResourceStrings.aced(453704)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(371, 11)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(131, 23)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = ResourceStrings.aced(453722)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = ResourceStrings.aced(453764)
        '
        'c1Chart1
        '
        Me.c1Chart1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.c1Chart1.Font = New System.Drawing.Font(ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold)
        Me.c1Chart1.Location = New System.Drawing.Point(0, 0)
        Me.c1Chart1.Name = "c1Chart1"
        Me.c1Chart1.PropBag = resources.GetString(ResourceStrings.aced(453860))
        Me.c1Chart1.Size = New System.Drawing.Size(993, 563)
        Me.c1Chart1.TabIndex = 12
        '
        'rbAllRetaAmt
        '
        Me.rbAllRetaAmt.AutoSize = True
        Me.rbAllRetaAmt.Location = New System.Drawing.Point(460, 25)
        Me.rbAllRetaAmt.Name = "rbAllRetaAmt"
        Me.rbAllRetaAmt.Size = New System.Drawing.Size(134, 17)
        Me.rbAllRetaAmt.TabIndex = 34
        Me.rbAllRetaAmt.Text = ResourceStrings.aced(453924)
        Me.rbAllRetaAmt.UseVisualStyleBackColor = True
        '
        'rbAllRetQuant
        '
        Me.rbAllRetQuant.AutoSize = True
        Me.rbAllRetQuant.Location = New System.Drawing.Point(460, 6)
        Me.rbAllRetQuant.Name = "rbAllRetQuant"
        Me.rbAllRetQuant.Size = New System.Drawing.Size(145, 17)
        Me.rbAllRetQuant.TabIndex = 33
        Me.rbAllRetQuant.Text = ResourceStrings.aced(454004)
        Me.rbAllRetQuant.UseVisualStyleBackColor = True
        '
        'rbAllServRev
        '
        Me.rbAllServRev.AutoSize = True
        Me.rbAllServRev.Location = New System.Drawing.Point(331, 25)
        Me.rbAllServRev.Name = "rbAllServRev"
        Me.rbAllServRev.Size = New System.Drawing.Size(122, 17)
        Me.rbAllServRev.TabIndex = 32
        Me.rbAllServRev.Text = ResourceStrings.aced(454090)
        Me.rbAllServRev.UseVisualStyleBackColor = True
        '
        'rbAllServ
        '
        Me.rbAllServ.AutoSize = True
        Me.rbAllServ.Location = New System.Drawing.Point(329, 6)
        Me.rbAllServ.Name = "rbAllServ"
        Me.rbAllServ.Size = New System.Drawing.Size(131, 17)
        Me.rbAllServ.TabIndex = 31
        Me.rbAllServ.Text = ResourceStrings.aced(454154)
        Me.rbAllServ.UseVisualStyleBackColor = True
        '
        'ChartReportForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(996, 664)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grp3D)
        Me.Controls.Add(Me.c1Chart1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = ResourceStrings.aced(454202)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStrings.aced(16130)
        Me.grpLabels.ResumeLayout(False)
        Me.grpDataLabels.ResumeLayout(False)
        Me.grpOutlines.ResumeLayout(False)
        Me.grpStartAngle.ResumeLayout(False)
        Me.grpStartAngle.PerformLayout()
        Me.grpOtherOffset.ResumeLayout(False)
        Me.grpOtherOffset.PerformLayout()
        Me.grpSliceOffsets.ResumeLayout(False)
        Me.grpSliceOffsets.PerformLayout()
        Me.grp3D.ResumeLayout(False)
        CType(Me.udElev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDepth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.DatePanel.ResumeLayout(False)
        Me.DatePanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.c1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
