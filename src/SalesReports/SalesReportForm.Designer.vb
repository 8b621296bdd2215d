Namespace SalesReports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesReportForm))
    Me.C1Chart1 = New C1.Win.C1Chart.C1Chart()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
    Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
    Me.DatePanel = New System.Windows.Forms.Panel()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.EndDate = New System.Windows.Forms.DateTimePicker()
    Me.StartDate = New System.Windows.Forms.DateTimePicker()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.EmpSalesAdapter = New System.Data.OleDb.OleDbDataAdapter()
    Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
    Me.Button1 = New System.Windows.Forms.Button()
    CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.DatePanel.SuspendLayout()
    Me.SuspendLayout()
    '
    'C1Chart1
    '
    Me.C1Chart1.DataSource = Me.SolvaRex
    Me.C1Chart1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.C1Chart1.Location = New System.Drawing.Point(76, 0)
    Me.C1Chart1.Name = "C1Chart1"
    Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
    Me.C1Chart1.Size = New System.Drawing.Size(587, 409)
    Me.C1Chart1.TabIndex = 0
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.Button1)
    Me.Panel1.Controls.Add(Me.DatePanel)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 409)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(663, 71)
    Me.Panel1.TabIndex = 1
    '
    'Panel2
    '
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(76, 409)
    Me.Panel2.TabIndex = 2
    '
    'OleDbConnection1
    '
    Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
    '
    'SolvaRex
    '
    Me.SolvaRex.DataSetName = "SolvaRex"
    Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'DatePanel
    '
    Me.DatePanel.Controls.Add(Me.Label7)
    Me.DatePanel.Controls.Add(Me.Label3)
    Me.DatePanel.Controls.Add(Me.EndDate)
    Me.DatePanel.Controls.Add(Me.StartDate)
    Me.DatePanel.Controls.Add(Me.Label2)
    Me.DatePanel.Location = New System.Drawing.Point(12, 12)
    Me.DatePanel.Name = "DatePanel"
    Me.DatePanel.Size = New System.Drawing.Size(560, 47)
    Me.DatePanel.TabIndex = 19
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(3, 2)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(80, 16)
    Me.Label7.TabIndex = 11
    Me.Label7.Text = "Date Range:"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(280, 25)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(52, 13)
    Me.Label3.TabIndex = 10
    Me.Label3.Text = "End Date"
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
    Me.Label2.Text = "Start Date"
    '
    'EmpSalesAdapter
    '
    Me.EmpSalesAdapter.SelectCommand = Me.OleDbCommand10
    Me.EmpSalesAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "temp1", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Tickets", "Tickets"), New System.Data.Common.DataColumnMapping("Total", "Total"), New System.Data.Common.DataColumnMapping("Discount_Promo", "Discount_Promo"), New System.Data.Common.DataColumnMapping("Subtotal", "Subtotal"), New System.Data.Common.DataColumnMapping("Tax_Amount", "Tax_Amount"), New System.Data.Common.DataColumnMapping("CashRegisterName", "CashRegisterName"), New System.Data.Common.DataColumnMapping("CategoryName", "CategoryName"), New System.Data.Common.DataColumnMapping("Total_Revenue", "Total_Revenue")})})
    '
    'OleDbCommand10
    '
    Me.OleDbCommand10.CommandText = resources.GetString("OleDbCommand10.CommandText")
    Me.OleDbCommand10.Connection = Me.OleDbConnection1
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(578, 19)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(67, 39)
    Me.Button1.TabIndex = 20
    Me.Button1.Text = "Button1"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'SalesByCategory
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(663, 480)
    Me.Controls.Add(Me.C1Chart1)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.Panel1)
    Me.Name = "SalesByCategory"
    Me.Text = "SalesByCategory"
    CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
    Me.DatePanel.ResumeLayout(False)
    Me.DatePanel.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
  Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
  Friend WithEvents DatePanel As System.Windows.Forms.Panel
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
  Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents EmpSalesAdapter As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
  Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
End Namespace
