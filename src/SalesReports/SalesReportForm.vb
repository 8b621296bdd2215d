' Lists per-register, per-category sales rows from the temp1 table for a chosen date range and
' shows them through the SolvaRex data set. Clicking Button1 rebuilds the query, binds the two
' date pickers as parameters and refills SolvaRex through EmpSalesAdapter; loading the form only
' runs the screen access check.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart

Imports Microsoft.VisualBasic.PowerPacks

Imports System.Drawing.Printing

Namespace SalesReports
Public Class SalesReportForm

  Private Sub SalesByCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Utilities.AppointmentUtilities.CheckScreenAccess("", Me)
  End Sub

  Private Sub SgnSelectSalesByCategory()
    If True Then
      Dim txt As String = ""


      txt = "SELECT "
      txt = txt + "temp1.Tickets, "
      txt = txt + "temp1.Total, "
      txt = txt + "temp1.Discount_Promo, "
      txt = txt + "temp1.Subtotal, "
      txt = txt + "temp1.Tax_Amount, "
      txt = txt + "temp1.CashRegisterName, "
      txt = txt + "temp1.CategoryName, "
      ' Derived as Total minus discounts and tax: Total 100, Discount_Promo 10, Tax_Amount 8 gives
      ' 82.
      txt = txt + "(temp1.Total-(temp1.Discount_Promo+temp1.Tax_Amount)) AS Total_Revenue "
      txt = txt + "FROM temp1 "

      txt = txt + "WHERE "
      txt = txt + "temp1.Date >= ? AND "
      txt = txt + "temp1.Date < ?"

      txt = txt + " ORDER BY temp1.[CashRegisterName] DESC;"

      ' Fill adds rows to what is already there, so clearing first leaves only this run's results.
      SolvaRex.Clear()
      EmpSalesAdapter.SelectCommand.CommandText = txt
      ' OleDb binds "?" markers by position, so StartDate must be added before EndDate.
      EmpSalesAdapter.SelectCommand.Parameters.Clear()
      EmpSalesAdapter.SelectCommand.Parameters.Add("StartDate", System.Data.OleDb.OleDbType.Date).Value = StartDate.Value.Date
      ' The day after EndDate, taken against the strict "<", includes the whole end day: 5 March
      ' becomes 6 March 00:00.
      EmpSalesAdapter.SelectCommand.Parameters.Add("EndDate", System.Data.OleDb.OleDbType.Date).Value = EndDate.Value.AddDays(+1).Date
      EmpSalesAdapter.Fill(SolvaRex)
    End If
  End Sub


  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    Call SgnSelectSalesByCategory()
  End Sub

End Class
End Namespace
