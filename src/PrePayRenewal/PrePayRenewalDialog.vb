' A dialog for renewing one prepaid sale, identified by PrePayId, which the caller sets before
' showing it. On load it fills the PrePaySales table of SolvaRex1 with that record and copies its
' unit price into NewPrice. The LostFocus handlers recompute NewTotal from NewQty and NewPrice. OK
' writes the renewal flag, quantity, prefixed description and price into row 0 and sets
' ServiceQty, TotalAmount and SaleSummary for the caller to read.
Namespace PrePayRenewal
Public Class PrePayRenewalDialog

  Public SaleCount As Integer = 0
  Public RenewalCount As Integer = 0
  Public DiscountRate As Double = 0
  Public SaleSummary As String = ""
  Public Notes As String = ""
  ''' <summary>
  ''' Read by the Load handler through Get_PrePaySales, so it must be set before the form is shown.
  ''' </summary>
  Public PrePayId As Integer = 0
  Public ServiceQty As Integer = 0
  Public TotalAmount As Decimal = Nothing
  Public SelectedRow As SolvaRex.SolvaRexDataSet.PrePaySalesRow             ' to access the prepay table
  '
  Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

    ' A blank quantity defaults to 1, and the total is redone for one unit; a price of 12.50 gives
    ' "12.50".
    If Me.NewQty.Text = "" Then
      Me.NewQty.Text = "1"
      Me.NewTotal.Text = Format(CInt(Me.NewQty.Text) * CDec(Me.NewPrice.Text), "#,##0.00")
    End If
    ServiceQty = CInt(NewQty.Text)
    ' For a non-blank quantity the total is whatever the last LostFocus handler wrote.
    TotalAmount = CDec(NewTotal.Text)
    SaleSummary = NewQty.Text + ".  \" + DescriptionTextBox.Text
    ' Row 0 is the record Get_PrePaySales loaded for PrePayId.
    SelectedRow = SolvaRex1.PrePaySales.Rows(0)

    SelectedRow.Renewal = True
    SelectedRow.ServiceQty = ServiceQty
    ' The quantity is put in front of the existing description: quantity 3 and "Massage" give "3
    ' @@  Massage".
    SelectedRow.Description = NewQty.Text + " @@  " + SelectedRow.Description

    SelectedRow.Price = CDec(NewPrice.Text)

    DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
    DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub PrePayXfer(sender As Object, e As EventArgs) Handles Me.Load
    ' first a refresh from the bound table
    Call Get_PrePaySales(PrePayId)
    ' A blank service number is taken to mean no record was found, so the dialog closes with
    ' Abort.
    If Service_NumberTextBox.Text <> "" Then

      Utilities.AppointmentUtilities.IncrementLateBoundValue(UnitPriceTextBox)
      Utilities.AppointmentUtilities.IncrementLateBoundValue(NewPrice)
      NewQty.Focus()
    Else
      Me.Visible = True
      MsgBox("Error!  Could not Identify Prepayment" + Utilities.AppointmentUtilities.GetPrePayDescription(PrePayId) + " to alter; you should Never see this!")
      DialogResult = System.Windows.Forms.DialogResult.Abort
      Me.Close()
      Exit Sub
    End If

  End Sub

  Private Sub Get_PrePaySales(ByVal targ As Integer)
    Dim SqlStatement As String
    '
    SqlStatement = "SELECT PrePaySales.*, Client.Fname, Client.Lname "
    SqlStatement = SqlStatement & "FROM PrePaySales LEFT JOIN Client ON PrePaySales.Client_ID = Client.Client_ID "
    SqlStatement = SqlStatement & ""
    SqlStatement = SqlStatement & "WHERE PrePaySales.PrePaySales_ID = " & targ
    '
    GetPrePayStatusAdapter.SelectCommand.CommandText = SqlStatement
    ' Clearing before the merge leaves only the rows for targ in the bound table.
    SolvaRex1.PrePaySales.Clear()
    Dim PrePayData As New SolvaRex.SolvaRexDataSet
    GetPrePayStatusAdapter.Fill(PrePayData, "PrePaySales")
    SolvaRex1.PrePaySales.Merge(PrePayData.PrePaySales)
    '
    SqlStatement = "SELECT PrePaySales_ID, LastDate"
    SqlStatement = SqlStatement & " FROM PrePaySales"
    SqlStatement = SqlStatement & ""
    SqlStatement = SqlStatement & ""
    SqlStatement = SqlStatement & " WHERE PrePaySales_ID = " & targ
    ' The second query copies LastDate onto row 0; if it returns nothing, an existing row gets
    ' DBNull instead.
    PrePayData.Clear()
    GetPrePayStatusAdapter.SelectCommand.CommandText = SqlStatement
    GetPrePayStatusAdapter.Fill(PrePayData, "PrePaySales")
    If PrePayData.PrePaySales.Rows.Count > 0 Then
      SolvaRex1.PrePaySales.Rows(0)("LastDate") = PrePayData.PrePaySales.Rows(0)("LastDate")
    ElseIf SolvaRex1.PrePaySales.Rows.Count > 0 Then
      SolvaRex1.PrePaySales.Rows(0)("LastDate") = DBNull.Value
    End If
    NewPrice.Text = UnitPriceTextBox.Text
    ' Quantity starts blank, so the total shows one unit's price until a quantity is entered.
    NewQty.Text = ""
    If NewPrice.Text.Length = 0 Then NewPrice.Text = "0"
    NewTotal.Text = Format(CDec(NewPrice.Text), "#,##0.00")
    NewQty.Focus()
  End Sub

  Private Sub NewQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewQty.LostFocus
    ' calculate Row Total value
    If Me.NewQty.Text.Trim.Length > 0 Then
      ' Quantity 3 at price 12.50 gives "37.50".
      Me.NewTotal.Text = Format(CInt((Me.NewQty.Text)) * CDec(Me.NewPrice.Text), "#,##0.00")
    End If
  End Sub

  Private Sub NewPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewPrice.LostFocus
    ' lost Focus checking
    Utilities.AppointmentUtilities.IncrementLateBoundValue(sender)
    ' calculate Row Total value

    Dim qty As Integer = 1
    ' A blank quantity counts as 1 here, matching what OK does.
    If NewQty.Text.Trim.Length > 0 Then qty = CInt(NewQty.Text)
    NewTotal.Text = _
      Format(qty * CDec(NewPrice.Text), "#,##0.00")

  End Sub
End Class
End Namespace
