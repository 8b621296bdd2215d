Namespace Reports
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CertQueryReport As C1.C1Report.C1Report
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents SortButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents SortButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents SortGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SortButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents DatePanel As System.Windows.Forms.Panel
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents GiftCertsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents RetailReport As C1.C1Report.C1Report
    Friend WithEvents retailAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand As System.Data.OleDb.OleDbCommand
    Friend WithEvents ServiceReport As C1.C1Report.C1Report
    Friend WithEvents ServiceAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents InvSoldAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents InvSoldReport As C1.C1Report.C1Report
    Friend WithEvents EmpSalesReport As C1.C1Report.C1Report
    Friend WithEvents EmpSalesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClientHistory As C1.C1Report.C1Report
    Friend WithEvents ClientHistoryAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClientReport As C1.C1Report.C1Report
    Friend WithEvents ClientLab As C1.C1Report.C1Report
    Friend WithEvents DailySalesReport As C1.C1Report.C1Report
    Friend WithEvents SalesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents SalesDetailAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ApptReport As C1.C1Report.C1Report
    Friend WithEvents AppointmentAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ApptNameReport As C1.C1Report.C1Report
    Friend WithEvents ApptEmpReport As C1.C1Report.C1Report
    Friend WithEvents CustPanel As System.Windows.Forms.Panel
    Friend WithEvents combolabel As System.Windows.Forms.Label
    Friend WithEvents ClientNamedapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents SolvaRex2 As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents PanelClient As System.Windows.Forms.Panel
    Friend WithEvents rbBirthDate As System.Windows.Forms.RadioButton
    Friend WithEvents rbLastIn As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirstIn As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllClients As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EmpCommisionAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents EmpCommisionReport As C1.C1Report.C1Report
    Friend WithEvents EmpNameAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ApptCallListReport As C1.C1Report.C1Report
    Friend WithEvents ExpensesAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand25 As System.Data.OleDb.OleDbCommand
    Friend WithEvents VisitsAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents InventoryOrderReport As C1.C1Report.C1Report
End Class
End Namespace
