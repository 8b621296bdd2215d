Imports System.ComponentModel
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid

Namespace PointOfSale3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesScreen
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim PriceLabel As System.Windows.Forms.Label
        Dim QtyLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesScreen))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbChoose = New System.Windows.Forms.ListBox
        Me.TopPanel = New System.Windows.Forms.Panel
        Me.ScanLabel = New System.Windows.Forms.Label
        Me.ScanTextBox = New System.Windows.Forms.TextBox
        Me.BtnCloseList = New System.Windows.Forms.Button
        Me.ItemDesc = New System.Windows.Forms.TextBox
        Me.TabButtonGiftCard = New TextButtonControls.TextButton
        Me.TabButtonPrePaids = New TextButtonControls.TextButton
        Me.TabButtonRetail = New TextButtonControls.TextButton
        Me.TabButtonServices = New TextButtonControls.TextButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tbPrice = New System.Windows.Forms.TextBox
        Me.tbQTY = New System.Windows.Forms.TextBox
        Me.AddButton = New System.Windows.Forms.Button
        Me.btnServices = New System.Windows.Forms.Button
        Me.btnGiftCard = New System.Windows.Forms.Button
        Me.btnRetail = New System.Windows.Forms.Button
        Me.btnPrePaids = New System.Windows.Forms.Button
        Me.POSTabControl = New System.Windows.Forms.TabControl
        Me.ServiceTab = New System.Windows.Forms.TabPage
        Me.ServiceC1FlexGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ServiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex1 = New SolvaRex.SolvaRexDataSet
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DescSearch = New System.Windows.Forms.TextBox
        Me.SNSearch = New System.Windows.Forms.TextBox
        Me.RetailTab = New System.Windows.Forms.TabPage
        Me.RetailC1FlexGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.RetailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.RetailDescSearch = New System.Windows.Forms.TextBox
        Me.PNSearch = New System.Windows.Forms.TextBox
        Me.PrePaidsTab = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GiftCardTab = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnAdd2Cert = New System.Windows.Forms.Button
        Me.btnAddCert = New System.Windows.Forms.Button
        Me.GiftButton = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dbconn = New System.Data.OleDb.OleDbConnection
        Me.ItemAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand
        Me.ItemAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand
        PriceLabel = New System.Windows.Forms.Label
        QtyLabel = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.POSTabControl.SuspendLayout()
        Me.ServiceTab.SuspendLayout()
        CType(Me.ServiceC1FlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.RetailTab.SuspendLayout()
        CType(Me.RetailC1FlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.PrePaidsTab.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GiftCardTab.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PriceLabel
        '
        PriceLabel.AutoSize = True
        PriceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PriceLabel.Location = New System.Drawing.Point(603, 24)
        PriceLabel.Name = "Label1"
        PriceLabel.Size = New System.Drawing.Size(49, 20)
        PriceLabel.TabIndex = 27
        PriceLabel.Text = "Price"
        '
        'QtyLabel
        '
        QtyLabel.AutoSize = True
        QtyLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        QtyLabel.Location = New System.Drawing.Point(697, 24)
        QtyLabel.Name = "Label2"
        QtyLabel.Size = New System.Drawing.Size(44, 20)
        QtyLabel.TabIndex = 28
        QtyLabel.Text = "Qty."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.lbChoose)
        Me.Panel1.Controls.Add(Me.TopPanel)
        Me.Panel1.Controls.Add(Me.POSTabControl)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(873, 607)
        Me.Panel1.TabIndex = 2
        '
        'lbChoose
        '
        Me.lbChoose.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lbChoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbChoose.FormattingEnabled = True
        Me.lbChoose.ItemHeight = 29
        Me.lbChoose.Items.AddRange(New Object() {"Add", "Discount"})
        Me.lbChoose.Location = New System.Drawing.Point(760, 252)
        Me.lbChoose.Name = "lbChoose"
        Me.lbChoose.Size = New System.Drawing.Size(117, 62)
        Me.lbChoose.TabIndex = 5
        Me.lbChoose.Visible = False
        '
        'TopPanel
        '
        Me.TopPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TopPanel.Controls.Add(Me.ScanLabel)
        Me.TopPanel.Controls.Add(Me.ScanTextBox)
        Me.TopPanel.Controls.Add(Me.BtnCloseList)
        Me.TopPanel.Controls.Add(Me.ItemDesc)
        Me.TopPanel.Controls.Add(Me.TabButtonGiftCard)
        Me.TopPanel.Controls.Add(Me.TabButtonPrePaids)
        Me.TopPanel.Controls.Add(Me.TabButtonRetail)
        Me.TopPanel.Controls.Add(Me.TabButtonServices)
        Me.TopPanel.Controls.Add(Me.PictureBox1)
        Me.TopPanel.Controls.Add(PriceLabel)
        Me.TopPanel.Controls.Add(QtyLabel)
        Me.TopPanel.Controls.Add(Me.tbPrice)
        Me.TopPanel.Controls.Add(Me.tbQTY)
        Me.TopPanel.Controls.Add(Me.AddButton)
        Me.TopPanel.Controls.Add(Me.btnServices)
        Me.TopPanel.Controls.Add(Me.btnGiftCard)
        Me.TopPanel.Controls.Add(Me.btnRetail)
        Me.TopPanel.Controls.Add(Me.btnPrePaids)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(873, 88)
        Me.TopPanel.TabIndex = 4
        '
        'ScanLabel
        '
        Me.ScanLabel.AutoSize = True
        Me.ScanLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanLabel.ForeColor = System.Drawing.Color.Red
        Me.ScanLabel.Location = New System.Drawing.Point(588, 3)
        Me.ScanLabel.Name = "ScanLabel"
        Me.ScanLabel.Size = New System.Drawing.Size(153, 24)
        Me.ScanLabel.TabIndex = 39
        Me.ScanLabel.Text = "Scanner Active"
        Me.ScanLabel.Visible = False
        '
        'ScanTextBox
        '
        Me.ScanTextBox.Location = New System.Drawing.Point(588, -30)
        Me.ScanTextBox.Name = "ScanTextBox"
        Me.ScanTextBox.Size = New System.Drawing.Size(174, 20)
        Me.ScanTextBox.TabIndex = 38
        Me.ScanTextBox.TabStop = False
        '
        'BtnCloseList
        '
        Me.BtnCloseList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseList.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnCloseList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCloseList.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCloseList.ForeColor = System.Drawing.Color.Red
        Me.BtnCloseList.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.BtnCloseList.Location = New System.Drawing.Point(741, 2)
        Me.BtnCloseList.Name = "BtnCloseList"
        Me.BtnCloseList.Size = New System.Drawing.Size(113, 39)
        Me.BtnCloseList.TabIndex = 35
        Me.BtnCloseList.Text = "Close List"
        Me.BtnCloseList.UseVisualStyleBackColor = True
        Me.BtnCloseList.Visible = False
        '
        'ItemDesc
        '
        Me.ItemDesc.BackColor = System.Drawing.Color.White
        Me.ItemDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemDesc.ForeColor = System.Drawing.Color.White
        Me.ItemDesc.Location = New System.Drawing.Point(7, 48)
        Me.ItemDesc.Name = "ItemDesc"
        Me.ItemDesc.ReadOnly = True
        Me.ItemDesc.Size = New System.Drawing.Size(575, 35)
        Me.ItemDesc.TabIndex = 34
        '
        'TabButtonGiftCard
        '
        Me.TabButtonGiftCard.BackColor = System.Drawing.Color.MediumOrchid
        Me.TabButtonGiftCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabButtonGiftCard.SetFontSize(14.25!)
        Me.TabButtonGiftCard.Location = New System.Drawing.Point(299, 3)
        Me.TabButtonGiftCard.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabButtonGiftCard.Name = "TabButtonGiftCard"
        Me.TabButtonGiftCard.Size = New System.Drawing.Size(140, 43)
        Me.TabButtonGiftCard.TabIndex = 33
        '
        'TabButtonPrePaids
        '
        Me.TabButtonPrePaids.BackColor = System.Drawing.Color.LimeGreen
        Me.TabButtonPrePaids.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabButtonPrePaids.SetFontSize(12.0!)
        Me.TabButtonPrePaids.Location = New System.Drawing.Point(445, 3)
        Me.TabButtonPrePaids.Margin = New System.Windows.Forms.Padding(6)
        Me.TabButtonPrePaids.Name = "TabButtonPrePaids"
        Me.TabButtonPrePaids.Size = New System.Drawing.Size(140, 43)
        Me.TabButtonPrePaids.TabIndex = 32
        '
        'TabButtonRetail
        '
        Me.TabButtonRetail.BackColor = System.Drawing.Color.Red
        Me.TabButtonRetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabButtonRetail.SetFontSize(15.75!)
        Me.TabButtonRetail.Location = New System.Drawing.Point(153, 3)
        Me.TabButtonRetail.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabButtonRetail.Name = "TabButtonRetail"
        Me.TabButtonRetail.Size = New System.Drawing.Size(140, 43)
        Me.TabButtonRetail.TabIndex = 31
        '
        'TabButtonServices
        '
        Me.TabButtonServices.BackColor = System.Drawing.Color.Blue
        Me.TabButtonServices.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabButtonServices.SetFontSize(15.75!)
        Me.TabButtonServices.Location = New System.Drawing.Point(7, 3)
        Me.TabButtonServices.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TabButtonServices.Name = "TabButtonServices"
        Me.TabButtonServices.Size = New System.Drawing.Size(140, 43)
        Me.TabButtonServices.TabIndex = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(856, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'tbPrice
        '
        Me.tbPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrice.ForeColor = System.Drawing.Color.Green
        Me.tbPrice.Location = New System.Drawing.Point(588, 47)
        Me.tbPrice.Name = "tbPrice"
        Me.tbPrice.Size = New System.Drawing.Size(100, 35)
        Me.tbPrice.TabIndex = 24
        Me.tbPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbQTY
        '
        Me.tbQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbQTY.ForeColor = System.Drawing.Color.Green
        Me.tbQTY.Location = New System.Drawing.Point(693, 47)
        Me.tbQTY.Name = "tbQTY"
        Me.tbQTY.Size = New System.Drawing.Size(56, 35)
        Me.tbQTY.TabIndex = 25
        Me.tbQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AddButton
        '
        Me.AddButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddButton.ForeColor = System.Drawing.Color.DarkGreen
        Me.AddButton.Location = New System.Drawing.Point(755, 47)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(95, 35)
        Me.AddButton.TabIndex = 26
        Me.AddButton.Text = "Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'btnServices
        '
        Me.btnServices.BackColor = System.Drawing.Color.Blue
        Me.btnServices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnServices.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServices.ForeColor = System.Drawing.Color.White
        Me.btnServices.Location = New System.Drawing.Point(7, 3)
        Me.btnServices.Name = "btnServices"
        Me.btnServices.Size = New System.Drawing.Size(140, 43)
        Me.btnServices.TabIndex = 1
        Me.btnServices.Text = "Services"
        Me.btnServices.UseVisualStyleBackColor = False
        Me.btnServices.Visible = False
        '
        'btnGiftCard
        '
        Me.btnGiftCard.BackColor = System.Drawing.Color.MediumOrchid
        Me.btnGiftCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGiftCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGiftCard.ForeColor = System.Drawing.Color.White
        Me.btnGiftCard.Location = New System.Drawing.Point(445, 3)
        Me.btnGiftCard.Name = "btnGiftCard"
        Me.btnGiftCard.Size = New System.Drawing.Size(140, 43)
        Me.btnGiftCard.TabIndex = 2
        Me.btnGiftCard.Text = "Gift Cards"
        Me.btnGiftCard.UseVisualStyleBackColor = False
        Me.btnGiftCard.Visible = False
        '
        'btnRetail
        '
        Me.btnRetail.BackColor = System.Drawing.Color.Red
        Me.btnRetail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetail.ForeColor = System.Drawing.Color.White
        Me.btnRetail.Location = New System.Drawing.Point(153, 3)
        Me.btnRetail.Name = "btnRetail"
        Me.btnRetail.Size = New System.Drawing.Size(140, 43)
        Me.btnRetail.TabIndex = 2
        Me.btnRetail.Text = "Retail"
        Me.btnRetail.UseVisualStyleBackColor = False
        Me.btnRetail.Visible = False
        '
        'btnPrePaids
        '
        Me.btnPrePaids.BackColor = System.Drawing.Color.LimeGreen
        Me.btnPrePaids.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrePaids.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrePaids.ForeColor = System.Drawing.Color.White
        Me.btnPrePaids.Location = New System.Drawing.Point(299, 3)
        Me.btnPrePaids.Name = "btnPrePaids"
        Me.btnPrePaids.Size = New System.Drawing.Size(140, 43)
        Me.btnPrePaids.TabIndex = 3
        Me.btnPrePaids.Text = "Prepaids"
        Me.btnPrePaids.UseVisualStyleBackColor = False
        Me.btnPrePaids.Visible = False
        '
        'POSTabControl
        '
        Me.POSTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.POSTabControl.Controls.Add(Me.ServiceTab)
        Me.POSTabControl.Controls.Add(Me.RetailTab)
        Me.POSTabControl.Controls.Add(Me.PrePaidsTab)
        Me.POSTabControl.Controls.Add(Me.GiftCardTab)
        Me.POSTabControl.Location = New System.Drawing.Point(0, 66)
        Me.POSTabControl.Name = "POSTabControl"
        Me.POSTabControl.SelectedIndex = 0
        Me.POSTabControl.Size = New System.Drawing.Size(772, 541)
        Me.POSTabControl.TabIndex = 0
        '
        'ServiceTab
        '
        Me.ServiceTab.AutoScroll = True
        Me.ServiceTab.Controls.Add(Me.ServiceC1FlexGrid)
        Me.ServiceTab.Controls.Add(Me.Panel2)
        Me.ServiceTab.Location = New System.Drawing.Point(4, 22)
        Me.ServiceTab.Name = "ServiceTab"
        Me.ServiceTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ServiceTab.Size = New System.Drawing.Size(764, 515)
        Me.ServiceTab.TabIndex = 0
        Me.ServiceTab.Text = "Services"
        Me.ServiceTab.UseVisualStyleBackColor = True
        '
        'ServiceC1FlexGrid
        '
        Me.ServiceC1FlexGrid.AllowEditing = False
        Me.ServiceC1FlexGrid.ColumnInfo = resources.GetString("ServiceC1FlexGrid.ColumnInfo")
        Me.ServiceC1FlexGrid.DataSource = Me.ServiceBindingSource
        Me.ServiceC1FlexGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServiceC1FlexGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceC1FlexGrid.Location = New System.Drawing.Point(3, 48)
        Me.ServiceC1FlexGrid.Name = "ServiceC1FlexGrid"
        Me.ServiceC1FlexGrid.Rows.Count = 1
        Me.ServiceC1FlexGrid.Rows.DefaultSize = 34
        Me.ServiceC1FlexGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.ServiceC1FlexGrid.Size = New System.Drawing.Size(758, 464)
        Me.ServiceC1FlexGrid.StyleInfo = resources.GetString("ServiceC1FlexGrid.StyleInfo")
        Me.ServiceC1FlexGrid.TabIndex = 2
        '
        'ServiceBindingSource
        '
        Me.ServiceBindingSource.DataMember = "Service"
        Me.ServiceBindingSource.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "solvarex"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.DescSearch)
        Me.Panel2.Controls.Add(Me.SNSearch)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(758, 45)
        Me.Panel2.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(0, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 20)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Quick Find"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(16, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Enter Part Description or Number and Hit the Enter Key"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(82, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Service Number"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(323, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Description"
        '
        'DescSearch
        '
        Me.DescSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescSearch.Location = New System.Drawing.Point(429, 3)
        Me.DescSearch.Name = "DescSearch"
        Me.DescSearch.Size = New System.Drawing.Size(190, 26)
        Me.DescSearch.TabIndex = 1
        '
        'SNSearch
        '
        Me.SNSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SNSearch.Location = New System.Drawing.Point(225, 3)
        Me.SNSearch.Name = "SNSearch"
        Me.SNSearch.Size = New System.Drawing.Size(92, 26)
        Me.SNSearch.TabIndex = 0
        '
        'RetailTab
        '
        Me.RetailTab.AutoScroll = True
        Me.RetailTab.Controls.Add(Me.RetailC1FlexGrid)
        Me.RetailTab.Controls.Add(Me.Panel3)
        Me.RetailTab.Location = New System.Drawing.Point(4, 22)
        Me.RetailTab.Name = "RetailTab"
        Me.RetailTab.Padding = New System.Windows.Forms.Padding(3)
        Me.RetailTab.Size = New System.Drawing.Size(764, 515)
        Me.RetailTab.TabIndex = 1
        Me.RetailTab.Text = "Retail"
        Me.RetailTab.UseVisualStyleBackColor = True
        '
        'RetailC1FlexGrid
        '
        Me.RetailC1FlexGrid.AllowEditing = False
        Me.RetailC1FlexGrid.ColumnInfo = resources.GetString("RetailC1FlexGrid.ColumnInfo")
        Me.RetailC1FlexGrid.DataSource = Me.RetailBindingSource
        Me.RetailC1FlexGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RetailC1FlexGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetailC1FlexGrid.Location = New System.Drawing.Point(3, 56)
        Me.RetailC1FlexGrid.Name = "RetailC1FlexGrid"
        Me.RetailC1FlexGrid.Rows.Count = 1
        Me.RetailC1FlexGrid.Rows.DefaultSize = 34
        Me.RetailC1FlexGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.RetailC1FlexGrid.Size = New System.Drawing.Size(758, 456)
        Me.RetailC1FlexGrid.StyleInfo = resources.GetString("RetailC1FlexGrid.StyleInfo")
        Me.RetailC1FlexGrid.TabIndex = 1
        '
        'RetailBindingSource
        '
        Me.RetailBindingSource.DataMember = "Retail"
        Me.RetailBindingSource.DataSource = Me.SolvaRex1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.RetailDescSearch)
        Me.Panel3.Controls.Add(Me.PNSearch)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(758, 53)
        Me.Panel3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(26, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(299, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Enter Part Description or Number and Hit the Enter Key"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Part Number"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(313, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Description"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Quick Find"
        '
        'RetailDescSearch
        '
        Me.RetailDescSearch.Location = New System.Drawing.Point(379, 13)
        Me.RetailDescSearch.Name = "RetailDescSearch"
        Me.RetailDescSearch.Size = New System.Drawing.Size(174, 20)
        Me.RetailDescSearch.TabIndex = 1
        '
        'PNSearch
        '
        Me.PNSearch.Location = New System.Drawing.Point(133, 13)
        Me.PNSearch.Name = "PNSearch"
        Me.PNSearch.Size = New System.Drawing.Size(174, 20)
        Me.PNSearch.TabIndex = 0
        '
        'PrePaidsTab
        '
        Me.PrePaidsTab.AutoScroll = True
        Me.PrePaidsTab.Controls.Add(Me.Button1)
        Me.PrePaidsTab.Controls.Add(Me.PictureBox3)
        Me.PrePaidsTab.Controls.Add(Me.Button2)
        Me.PrePaidsTab.Controls.Add(Me.Button3)
        Me.PrePaidsTab.Controls.Add(Me.Button4)
        Me.PrePaidsTab.Location = New System.Drawing.Point(4, 22)
        Me.PrePaidsTab.Name = "PrePaidsTab"
        Me.PrePaidsTab.Size = New System.Drawing.Size(764, 515)
        Me.PrePaidsTab.TabIndex = 2
        Me.PrePaidsTab.Text = "Prepaids"
        Me.PrePaidsTab.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Button1.Location = New System.Drawing.Point(571, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 75)
        Me.Button1.TabIndex = 82
        Me.Button1.Text = "Pre-Paid Unique Inspections 2 Year Certificate Program"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(85, 121)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(600, 200)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 81
        Me.PictureBox3.TabStop = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(386, 21)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(179, 75)
        Me.Button2.TabIndex = 80
        Me.Button2.Text = "Pre-Paid Unique Inspections Select 10 Program"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button3.Location = New System.Drawing.Point(201, 21)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(179, 75)
        Me.Button3.TabIndex = 79
        Me.Button3.Text = "Pre-Paid Unique Inspections Applied Price Program"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Button4.Location = New System.Drawing.Point(16, 21)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(179, 75)
        Me.Button4.TabIndex = 78
        Me.Button4.Text = "Pre-Paid Unique Inspections Bank Ranger Program"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GiftCardTab
        '
        Me.GiftCardTab.Controls.Add(Me.PictureBox2)
        Me.GiftCardTab.Controls.Add(Me.btnAdd2Cert)
        Me.GiftCardTab.Controls.Add(Me.btnAddCert)
        Me.GiftCardTab.Controls.Add(Me.GiftButton)
        Me.GiftCardTab.Location = New System.Drawing.Point(4, 22)
        Me.GiftCardTab.Name = "GiftCardTab"
        Me.GiftCardTab.Size = New System.Drawing.Size(764, 515)
        Me.GiftCardTab.TabIndex = 3
        Me.GiftCardTab.Text = "Gift Cards"
        Me.GiftCardTab.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(71, 103)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(600, 200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 78
        Me.PictureBox2.TabStop = False
        '
        'btnAdd2Cert
        '
        Me.btnAdd2Cert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd2Cert.ForeColor = System.Drawing.Color.Red
        Me.btnAdd2Cert.Location = New System.Drawing.Point(259, 9)
        Me.btnAdd2Cert.Name = "btnAdd2Cert"
        Me.btnAdd2Cert.Size = New System.Drawing.Size(204, 72)
        Me.btnAdd2Cert.TabIndex = 77
        Me.btnAdd2Cert.Text = "Add 2 Year Certificate"
        Me.btnAdd2Cert.UseVisualStyleBackColor = True
        '
        'btnAddCert
        '
        Me.btnAddCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCert.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnAddCert.Location = New System.Drawing.Point(481, 9)
        Me.btnAddCert.Name = "btnAddCert"
        Me.btnAddCert.Size = New System.Drawing.Size(204, 72)
        Me.btnAddCert.TabIndex = 76
        Me.btnAddCert.Text = "Add Certificate"
        Me.btnAddCert.UseVisualStyleBackColor = True
        '
        'GiftButton
        '
        Me.GiftButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GiftButton.ForeColor = System.Drawing.Color.DarkBlue
        Me.GiftButton.Location = New System.Drawing.Point(28, 6)
        Me.GiftButton.Name = "GiftButton"
        Me.GiftButton.Size = New System.Drawing.Size(204, 72)
        Me.GiftButton.TabIndex = 75
        Me.GiftButton.Text = "Add Gift Card"
        Me.GiftButton.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'dbconn
        '
        Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'ItemAdapter
        '
        Me.ItemAdapter.SelectCommand = Me.OleDbCommand7
        Me.ItemAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Service", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Service_ID", "Service_ID"), New System.Data.Common.DataColumnMapping("Service_Number", "Service_Number"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Cost", "Cost")})})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT        Service_ID, Service_Number, Description, Cost FROM            Service"
        Me.OleDbCommand7.Connection = Me.dbconn
        '
        'ItemAdapter1
        '
        Me.ItemAdapter1.DeleteCommand = Me.OleDbDeleteCommand
        Me.ItemAdapter1.InsertCommand = Me.OleDbInsertCommand
        Me.ItemAdapter1.SelectCommand = Me.OleDbCommand11
        Me.ItemAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Retail_ID", "Retail_ID"), New System.Data.Common.DataColumnMapping("Part_Number", "Part_Number"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Cost", "Cost")})})
        Me.ItemAdapter1.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand
        '
        Me.OleDbDeleteCommand.CommandText = resources.GetString("OleDbDeleteCommand.CommandText")
        Me.OleDbDeleteCommand.Connection = Me.dbconn
        Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Part_Number", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Part_Number1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand
        '
        Me.OleDbInsertCommand.CommandText = "INSERT INTO Retail(Part_Number, Description, Cost) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand.Connection = Me.dbconn
        Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.Currency, 0, "Cost")})
        '
        'OleDbCommand11
        '
        Me.OleDbCommand11.CommandText = "SELECT        Retail_ID, Part_Number, Description, Cost FROM            Retail"
        Me.OleDbCommand11.Connection = Me.dbconn
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        Me.OleDbUpdateCommand.Connection = Me.dbconn
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.Currency, 0, "Cost"), New System.Data.OleDb.OleDbParameter("Original_Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_Part_Number", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Part_Number1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Point_of_Sale
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Point_of_Sale"
        Me.Size = New System.Drawing.Size(873, 607)
        Me.Panel1.ResumeLayout(False)
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.POSTabControl.ResumeLayout(False)
        Me.ServiceTab.ResumeLayout(False)
        CType(Me.ServiceC1FlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.RetailTab.ResumeLayout(False)
        CType(Me.RetailC1FlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PrePaidsTab.ResumeLayout(False)
        Me.PrePaidsTab.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GiftCardTab.ResumeLayout(False)
        Me.GiftCardTab.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnGiftCard As System.Windows.Forms.Button
    Friend WithEvents btnPrePaids As System.Windows.Forms.Button
    Friend WithEvents btnRetail As System.Windows.Forms.Button
    Friend WithEvents btnServices As System.Windows.Forms.Button
    Friend WithEvents TabButtonServices As TextButtonControls.TextButton
    Friend WithEvents TabButtonGiftCard As TextButtonControls.TextButton
    Friend WithEvents TabButtonPrePaids As TextButtonControls.TextButton
    Friend WithEvents POSTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ServiceTab As System.Windows.Forms.TabPage
    Friend WithEvents RetailTab As System.Windows.Forms.TabPage
    Friend WithEvents TabButtonRetail As TextButtonControls.TextButton
    Friend WithEvents PrePaidsTab As System.Windows.Forms.TabPage
    Friend WithEvents GiftCardTab As System.Windows.Forms.TabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents ServiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SolvaRex1 As SolvaRex.SolvaRexDataSet
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DescSearch As System.Windows.Forms.TextBox
    Friend WithEvents SNSearch As System.Windows.Forms.TextBox
    Friend WithEvents RetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RetailDescSearch As System.Windows.Forms.TextBox
    Friend WithEvents PNSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd2Cert As System.Windows.Forms.Button
    Friend WithEvents btnAddCert As System.Windows.Forms.Button
    Friend WithEvents GiftButton As System.Windows.Forms.Button
    Friend WithEvents ServiceC1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbPrice As System.Windows.Forms.TextBox
    Friend WithEvents tbQTY As System.Windows.Forms.TextBox
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents RetailC1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ItemAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ItemAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents ItemDesc As System.Windows.Forms.TextBox
    Friend WithEvents lbChoose As System.Windows.Forms.ListBox
    Friend WithEvents BtnCloseList As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ScanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScanLabel As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

End Class
End Namespace
