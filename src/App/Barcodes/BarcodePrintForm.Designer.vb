Namespace App.Barcodes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodePrintForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarcodePrintForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.RetailDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyonHand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToPrint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RetailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Barcode1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.BimagePictureBox = New System.Windows.Forms.PictureBox()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SolvaRex1 = New Global.SolvaRex.SolvaRexDataSet()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Retail_IDTextBox = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tbSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbToPrint = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        CType(Me.RetailDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Barcode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BimagePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RetailDataGridView
        '
        Me.RetailDataGridView.AllowUserToAddRows = False
        Me.RetailDataGridView.AllowUserToDeleteRows = False
        Me.RetailDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RetailDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RetailDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.RetailDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.Description, Me.QtyonHand, Me.ToPrint})
        Me.RetailDataGridView.DataSource = Me.RetailBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RetailDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.RetailDataGridView.Location = New System.Drawing.Point(0, 35)
        Me.RetailDataGridView.Name = "RetailDataGridView"
        Me.RetailDataGridView.Size = New System.Drawing.Size(583, 260)
        Me.RetailDataGridView.TabIndex = 2
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Part_Number"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Part_Number"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Width = 200
        '
        'QtyonHand
        '
        Me.QtyonHand.DataPropertyName = "QtyonHand"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.QtyonHand.DefaultCellStyle = DataGridViewCellStyle4
        Me.QtyonHand.HeaderText = "Qty On Hand"
        Me.QtyonHand.Name = "QtyonHand"
        Me.QtyonHand.ReadOnly = True
        Me.QtyonHand.Width = 75
        '
        'ToPrint
        '
        Me.ToPrint.DataPropertyName = "ToPrint"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.ToPrint.DefaultCellStyle = DataGridViewCellStyle3
        Me.ToPrint.HeaderText = "To Print"
        Me.ToPrint.Name = "ToPrint"
        Me.ToPrint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ToPrint.Width = 125
        '
        'RetailBindingSource
        '
        Me.RetailBindingSource.DataMember = "Retail"
        Me.RetailBindingSource.DataSource = Me.Barcode1
        '
        'Barcode1
        '
        Me.Barcode1.DataSetName = "Barcode"
        Me.Barcode1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT        Retail.*, Retail.Part_Number, Retail.Description, Retail.Price, Retail" & _
    ".QtyonHand, Retail.Price2, Retail.mCost FROM            Retail ORDER BY Retail_ID"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Part_Number", System.Data.OleDb.OleDbType.VarWChar, 0, "Part_Number"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.[Currency], 0, "Price"), New System.Data.OleDb.OleDbParameter("QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, "QtyonHand"), New System.Data.OleDb.OleDbParameter("Price2", System.Data.OleDb.OleDbType.[Double], 0, "Price2"), New System.Data.OleDb.OleDbParameter("mCost", System.Data.OleDb.OleDbType.[Double], 0, "mCost"), New System.Data.OleDb.OleDbParameter("QtySold", System.Data.OleDb.OleDbType.[Integer], 0, "QtySold"), New System.Data.OleDb.OleDbParameter("QtySold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Supplier", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Price2_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Price_Original", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("QtyonHand_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("QtyonHand_Original1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("QtySold_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("QtySold_Original1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("mCost_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mCost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("mCost_Original1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "mCost", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Retail_ID_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtySold", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Retail_ID_Original1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtySold", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("QtySold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Supplier", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Part_Number", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Notes", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Price2_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Price_Original", System.Data.OleDb.OleDbType.[Currency], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("QtyonHand_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("QtyonHand_Original1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("QtySold_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price2", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("QtySold_Original1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price2", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("mCost_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mCost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("mCost_Original1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "mCost", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Retail_ID_Original", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtySold", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Retail_ID_Original1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtySold", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Retail_ID", "Retail_ID"), New System.Data.Common.DataColumnMapping("Part_Number", "Part_Number"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Price", "Price"), New System.Data.Common.DataColumnMapping("QtyonHand", "QtyonHand"), New System.Data.Common.DataColumnMapping("Price2", "Price2"), New System.Data.Common.DataColumnMapping("mCost", "mCost"), New System.Data.Common.DataColumnMapping("QtySold", "QtySold")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'BimagePictureBox
        '
        Me.BimagePictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BimagePictureBox.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.BindingSource1, "BImage", True))
        Me.BimagePictureBox.Location = New System.Drawing.Point(-100, 48)
        Me.BimagePictureBox.Name = "BimagePictureBox"
        Me.BimagePictureBox.Size = New System.Drawing.Size(18, 23)
        Me.BimagePictureBox.TabIndex = 4
        Me.BimagePictureBox.TabStop = False
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "Retail"
        Me.BindingSource1.DataSource = Me.SolvaRex1
        '
        'SolvaRex1
        '
        Me.SolvaRex1.DataSetName = "EDF"
        Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(308, 337)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "PRINT BARCODES"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Retail_IDTextBox
        '
        Me.Retail_IDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "Part_Number", True))
        Me.Retail_IDTextBox.Location = New System.Drawing.Point(-20, 307)
        Me.Retail_IDTextBox.Name = "Retail_IDTextBox"
        Me.Retail_IDTextBox.Size = New System.Drawing.Size(10, 20)
        Me.Retail_IDTextBox.TabIndex = 9
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(12, 301)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 30)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Clear All"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(291, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 25)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Search"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(121, 10)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Size = New System.Drawing.Size(148, 20)
        Me.tbSearch.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Search Department"
        '
        'tbToPrint
        '
        Me.tbToPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbToPrint.Location = New System.Drawing.Point(139, 307)
        Me.tbToPrint.Name = "tbToPrint"
        Me.tbToPrint.Size = New System.Drawing.Size(55, 20)
        Me.tbToPrint.TabIndex = 14
        Me.tbToPrint.Text = "0"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(12, 337)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 30)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "Clear  Selected"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.Location = New System.Drawing.Point(139, 337)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 30)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "All Print Min 1"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Location = New System.Drawing.Point(504, 336)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 30)
        Me.Button6.TabIndex = 17
        Me.Button6.Text = "Exit"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'BarcodePrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(583, 378)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.tbToPrint)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbSearch)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Retail_IDTextBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BimagePictureBox)
        Me.Controls.Add(Me.RetailDataGridView)
        Me.Name = "RetailBarcodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Item to Print Barcode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Be sure 0.25in labels are l" &
    "oaded where the regular receipt paper should beted  (top and Left)"
        CType(Me.RetailDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Barcode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BimagePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Barcode1 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents RetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RetailDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents BimagePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Retail_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbToPrint As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SolvaRex1 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyonHand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToPrint As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
