Namespace Backbar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackbarSelectionForm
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackbarSelectionForm))
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.OK_Button = New System.Windows.Forms.Button()
		Me.Cancel_Button = New System.Windows.Forms.Button()
		Me.BackbarPanel = New System.Windows.Forms.Panel()
		Me.RetailC1FlexGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.RetailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.SolvaRex1 = New SolvaRex.SolvaRexDataSet()
		Me.Panel5 = New System.Windows.Forms.Panel()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.TextBox2 = New System.Windows.Forms.TextBox()
		Me.dbconn = New System.Data.OleDb.OleDbConnection()
		Me.ItemAdapter = New System.Data.OleDb.OleDbDataAdapter()
		Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand()
		Me.OleDbInsertCommand = New System.Data.OleDb.OleDbCommand()
		Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
		Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.BackbarPanel.SuspendLayout()
		CType(Me.RetailC1FlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel5.SuspendLayout()
		Me.SuspendLayout()
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.ColumnCount = 2
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(557, 464)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 1
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(231, 57)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'OK_Button
		'
		Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OK_Button.Location = New System.Drawing.Point(5, 3)
		Me.OK_Button.Name = "OK_Button"
		Me.OK_Button.Size = New System.Drawing.Size(104, 50)
		Me.OK_Button.TabIndex = 0
		Me.OK_Button.Text = "OK"
		'
		'Cancel_Button
		'
		Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Cancel_Button.Location = New System.Drawing.Point(123, 4)
		Me.Cancel_Button.Name = "Cancel_Button"
		Me.Cancel_Button.Size = New System.Drawing.Size(99, 49)
		Me.Cancel_Button.TabIndex = 1
		Me.Cancel_Button.Text = "Cancel"
		'
		'BackbarPanel
		'
		Me.BackbarPanel.Controls.Add(Me.RetailC1FlexGrid)
		Me.BackbarPanel.Controls.Add(Me.Panel5)
		Me.BackbarPanel.Dock = System.Windows.Forms.DockStyle.Top
		Me.BackbarPanel.Location = New System.Drawing.Point(0, 0)
		Me.BackbarPanel.Name = "BackbarPanel"
		Me.BackbarPanel.Size = New System.Drawing.Size(800, 458)
		Me.BackbarPanel.TabIndex = 5
		'
		'RetailC1FlexGrid
		'
		Me.RetailC1FlexGrid.ColumnInfo = resources.GetString("RetailC1FlexGrid.ColumnInfo")
		Me.RetailC1FlexGrid.DataSource = Me.RetailBindingSource
		Me.RetailC1FlexGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RetailC1FlexGrid.Location = New System.Drawing.Point(0, 54)
		Me.RetailC1FlexGrid.Name = "RetailC1FlexGrid"
		Me.RetailC1FlexGrid.Rows.Count = 1
		Me.RetailC1FlexGrid.Rows.DefaultSize = 34
		Me.RetailC1FlexGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.RetailC1FlexGrid.Size = New System.Drawing.Size(800, 404)
		Me.RetailC1FlexGrid.StyleInfo = resources.GetString("RetailC1FlexGrid.StyleInfo")
		Me.RetailC1FlexGrid.TabIndex = 5
		'
		'RetailBindingSource
		'
		Me.RetailBindingSource.DataMember = "Retail"
		Me.RetailBindingSource.DataSource = Me.SolvaRex1
		'
		'SolvaRex1
		'
		Me.SolvaRex1.DataSetName = "SolvaRex"
		Me.SolvaRex1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'Panel5
		'
		Me.Panel5.Controls.Add(Me.Label10)
		Me.Panel5.Controls.Add(Me.Label1)
		Me.Panel5.Controls.Add(Me.Label4)
		Me.Panel5.Controls.Add(Me.Label9)
		Me.Panel5.Controls.Add(Me.TextBox1)
		Me.Panel5.Controls.Add(Me.TextBox2)
		Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel5.Location = New System.Drawing.Point(0, 0)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Size = New System.Drawing.Size(800, 54)
		Me.Panel5.TabIndex = 4
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(2, 5)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(125, 20)
		Me.Label10.TabIndex = 5
		Me.Label10.Text = "Add To Backbar"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(66, 31)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(66, 13)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Description:"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(318, 31)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(60, 13)
		Me.Label4.TabIndex = 3
		Me.Label4.Text = "Description"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(3, 31)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(47, 13)
		Me.Label9.TabIndex = 2
		Me.Label9.Text = "Item No."
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(384, 28)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(174, 20)
		Me.TextBox1.TabIndex = 1
		'
		'TextBox2
		'
		Me.TextBox2.Location = New System.Drawing.Point(138, 28)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Size = New System.Drawing.Size(174, 20)
		Me.TextBox2.TabIndex = 0
		'
		'dbconn
		'
		Me.dbconn.ConnectionString = My.Settings.uniquegiftConnectionString
		'
		'ItemAdapter
		'
		Me.ItemAdapter.DeleteCommand = Me.OleDbDeleteCommand
		Me.ItemAdapter.InsertCommand = Me.OleDbInsertCommand
		Me.ItemAdapter.SelectCommand = Me.OleDbCommand7
		Me.ItemAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Retail", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Retail_ID", "Retail_ID"), New System.Data.Common.DataColumnMapping("Item_Num", "Item_Num"), New System.Data.Common.DataColumnMapping("Description", "Description"), New System.Data.Common.DataColumnMapping("Size", "Size"), New System.Data.Common.DataColumnMapping("Cost", "Cost"), New System.Data.Common.DataColumnMapping("Price", "Price"), New System.Data.Common.DataColumnMapping("Backbar_Amount", "Backbar_Amount"), New System.Data.Common.DataColumnMapping("Retail_Amt_Per_Unit", "Retail_Amt_Per_Unit"), New System.Data.Common.DataColumnMapping("Retail_Units_Per_Backbar", "Retail_Units_Per_Backbar"), New System.Data.Common.DataColumnMapping("Retail_Vendor_Num", "Retail_Vendor_Num"), New System.Data.Common.DataColumnMapping("Retail_Manf_Code", "Retail_Manf_Code"), New System.Data.Common.DataColumnMapping("Retail_Notes", "Retail_Notes"), New System.Data.Common.DataColumnMapping("QtyonHand", "QtyonHand"), New System.Data.Common.DataColumnMapping("Backbar", "Backbar"), New System.Data.Common.DataColumnMapping("ManageStock", "ManageStock"), New System.Data.Common.DataColumnMapping("WholesaleCost", "WholesaleCost")})})
		Me.ItemAdapter.UpdateCommand = Me.OleDbUpdateCommand
		'
		'OleDbDeleteCommand
		'
		Me.OleDbDeleteCommand.CommandText = resources.GetString("OleDbDeleteCommand.CommandText")
		Me.OleDbDeleteCommand.Connection = Me.dbconn
		Me.OleDbDeleteCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Item_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Item_Num", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item_Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Size", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Size", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Size", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Size", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Backbar_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar_Amount", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Backbar_Amount", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar_Amount", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Amt_Per_Unit", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Amt_Per_Unit", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Amt_Per_Unit", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Amt_Per_Unit", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Units_Per_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Units_Per_Backbar", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Units_Per_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Units_Per_Backbar", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Vendor_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Vendor_Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Vendor_Num", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Vendor_Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Manf_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Manf_Code", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Manf_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Manf_Code", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_QtyonHand", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ManageStock", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ManageStock", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ManageStock", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManageStock", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_WholesaleCost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_WholesaleCost", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, Nothing)})
		'
		'OleDbInsertCommand
		'
		Me.OleDbInsertCommand.CommandText = resources.GetString("OleDbInsertCommand.CommandText")
		Me.OleDbInsertCommand.Connection = Me.dbconn
		Me.OleDbInsertCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item_Num", System.Data.OleDb.OleDbType.VarWChar, 0, "Item_Num"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Size", System.Data.OleDb.OleDbType.Currency, 0, "Size"), New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.[Integer], 0, "Cost"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("Backbar_Amount", System.Data.OleDb.OleDbType.[Double], 0, "Backbar_Amount"), New System.Data.OleDb.OleDbParameter("Retail_Amt_Per_Unit", System.Data.OleDb.OleDbType.[Double], 0, "Retail_Amt_Per_Unit"), New System.Data.OleDb.OleDbParameter("Retail_Units_Per_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, "Retail_Units_Per_Backbar"), New System.Data.OleDb.OleDbParameter("Retail_Vendor_Num", System.Data.OleDb.OleDbType.VarWChar, 0, "Retail_Vendor_Num"), New System.Data.OleDb.OleDbParameter("Retail_Manf_Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Retail_Manf_Code"), New System.Data.OleDb.OleDbParameter("Retail_Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Retail_Notes"), New System.Data.OleDb.OleDbParameter("QtyonHand", System.Data.OleDb.OleDbType.[Boolean], 0, "QtyonHand"), New System.Data.OleDb.OleDbParameter("Backbar", System.Data.OleDb.OleDbType.[Integer], 0, "Backbar"), New System.Data.OleDb.OleDbParameter("ManageStock", System.Data.OleDb.OleDbType.[Boolean], 0, "ManageStock"), New System.Data.OleDb.OleDbParameter("WholesaleCost", System.Data.OleDb.OleDbType.[Boolean], 0, "WholesaleCost")})
		'
		'OleDbCommand7
		'
		Me.OleDbCommand7.CommandText = "SELECT Retail_ID, Item_Num, Description, Size, Cost, Price, Backbar_Amount, Reta" &
	"il_Amt_Per_Unit, Retail_Units_Per_Backbar, Retail_Vendor_Num, Retail_Manf_Code, " &
	"Retail_Notes, QtyonHand, Backbar, ManageStock, WholesaleCost FROM Retail"
		Me.OleDbCommand7.Connection = Me.dbconn
		'
		'OleDbUpdateCommand
		'
		Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
		Me.OleDbUpdateCommand.Connection = Me.dbconn
		Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Item_Num", System.Data.OleDb.OleDbType.VarWChar, 0, "Item_Num"), New System.Data.OleDb.OleDbParameter("Description", System.Data.OleDb.OleDbType.VarWChar, 0, "Description"), New System.Data.OleDb.OleDbParameter("Size", System.Data.OleDb.OleDbType.Currency, 0, "Size"), New System.Data.OleDb.OleDbParameter("Cost", System.Data.OleDb.OleDbType.[Integer], 0, "Cost"), New System.Data.OleDb.OleDbParameter("Price", System.Data.OleDb.OleDbType.Currency, 0, "Price"), New System.Data.OleDb.OleDbParameter("Backbar_Amount", System.Data.OleDb.OleDbType.[Double], 0, "Backbar_Amount"), New System.Data.OleDb.OleDbParameter("Retail_Amt_Per_Unit", System.Data.OleDb.OleDbType.[Double], 0, "Retail_Amt_Per_Unit"), New System.Data.OleDb.OleDbParameter("Retail_Units_Per_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, "Retail_Units_Per_Backbar"), New System.Data.OleDb.OleDbParameter("Retail_Vendor_Num", System.Data.OleDb.OleDbType.VarWChar, 0, "Retail_Vendor_Num"), New System.Data.OleDb.OleDbParameter("Retail_Manf_Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Retail_Manf_Code"), New System.Data.OleDb.OleDbParameter("Retail_Notes", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Retail_Notes"), New System.Data.OleDb.OleDbParameter("QtyonHand", System.Data.OleDb.OleDbType.[Boolean], 0, "QtyonHand"), New System.Data.OleDb.OleDbParameter("Backbar", System.Data.OleDb.OleDbType.[Integer], 0, "Backbar"), New System.Data.OleDb.OleDbParameter("ManageStock", System.Data.OleDb.OleDbType.[Boolean], 0, "ManageStock"), New System.Data.OleDb.OleDbParameter("WholesaleCost", System.Data.OleDb.OleDbType.[Boolean], 0, "WholesaleCost"), New System.Data.OleDb.OleDbParameter("Original_Retail_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Item_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Item_Num", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Item_Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Description", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Description", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Size", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Size", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Size", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Size", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Cost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cost", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Price", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Price", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Price", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Backbar_Amount", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar_Amount", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Backbar_Amount", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar_Amount", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Amt_Per_Unit", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Amt_Per_Unit", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Amt_Per_Unit", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Amt_Per_Unit", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Units_Per_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Units_Per_Backbar", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Units_Per_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Units_Per_Backbar", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Vendor_Num", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Vendor_Num", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Vendor_Num", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Vendor_Num", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Retail_Manf_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Retail_Manf_Code", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Retail_Manf_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Retail_Manf_Code", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_QtyonHand", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_QtyonHand", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "QtyonHand", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_Backbar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Backbar", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_ManageStock", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ManageStock", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_ManageStock", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManageStock", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("IsNull_WholesaleCost", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter("Original_WholesaleCost", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WholesaleCost", System.Data.DataRowVersion.Original, Nothing)})
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Green
		Me.Label2.Location = New System.Drawing.Point(30, 480)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(501, 20)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "This Backbar Chooser will add NO NEW ITEMS not found in Inventory"
		'
		'BackbarSelectionForm
		'
		Me.AcceptButton = Me.OK_Button
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.Cancel_Button
		Me.ClientSize = New System.Drawing.Size(800, 533)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.BackbarPanel)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "BackbarList"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Backbar Chooser"
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.BackbarPanel.ResumeLayout(False)
		CType(Me.RetailC1FlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SolvaRex1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel5.ResumeLayout(False)
		Me.Panel5.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents BackbarPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents dbconn As System.Data.OleDb.OleDbConnection
	Friend WithEvents ItemAdapter As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents SolvaRex1 As SolvaRex.SolvaRexDataSet
    Friend WithEvents RetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RetailC1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
	Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
End Namespace
