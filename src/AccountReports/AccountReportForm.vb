' Builds an on-account balance report for one client or all clients and shows it in a print
' preview. On load, the client picker gets a "SELECT ALL" row with ID 0, followed by the active
' clients. RefreshReport loads pay-plan amounts dated before the start date and a set of opening
' amounts per client. It gives each transaction a running balance and adds a "Balance Before" row
' for each client, then adds client credits. LoadData then copies the report template, fills its
' header fields, renders the copy and hands it to the preview control.
Imports SolvaRex
Imports Session
Imports Utilities
Imports DataAccess

Namespace AccountReports
Public Class AccountReportForm
      ''' <summary>
      ''' Set by LoadData to the start date as MM/dd/yyyy text, and only when the template has a
      ''' Products field.
      ''' </summary>
      Public _reportDate As String = ""
      ''' <summary>
      ''' Becomes True at the end of form load; until then RefreshReport sets the date picker to
      ''' today itself.
      ''' </summary>
      Dim IsLoaded As Boolean = False
      ''' <summary>
      ''' Collects the "Balance Before" rows during RefreshReport and is then replaced by the
      ''' dataset the report reads from.
      ''' </summary>
      Dim BalanceBeforeDS As New SolvaRexDataSet

      ''' <summary>
      ''' RefreshReport resets this to 0, and Button1 refreshes only while it is 0.
      ''' </summary>
      Dim Counter As Integer = 0

      Private Sub OnAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Dim NewRow As SolvaRexDataSet.ClientRow
            ' Client_ID 0 is the value RefreshReport reads as "no client filter".
            NewRow = MySolvaRex.Client.NewClientRow
            NewRow.Client_ID = 0
            NewRow.FullName = "SELECT ALL"
            MySolvaRex.Client.AddClientRow(NewRow)

            Dim SelectDS As New SolvaRexDataSet

            SelectDS.Merge(DatabaseHelper.FillPbDataSet("SELECT Client_ID, lName, fName FROM Client WHERE Inactive = 0 ORDER BY lName, fName", "Client"))

            For Each NewRow In SelectDS.Client.Rows
                  Dim NewRow2 As SolvaRexDataSet.ClientRow = MySolvaRex.Client.NewClientRow
                  NewRow2.Client_ID = NewRow.Client_ID
                  ' Trimming the whole result drops the leading space when the first name is
                  ' blank, so " " plus a last name becomes just the last name.
                  NewRow2.FullName = (NewRow.Fname.Trim + " " + NewRow.Lname).Trim
                  MySolvaRex.Client.AddClientRow(NewRow2)
            Next

            StartDate.Value = Format(Today, "Short Date")
            IsLoaded = True
      End Sub

      ''' <summary>
      ''' Renders a copy of the given template so the template's own field texts stay as they were
      ''' for the next refresh.
      ''' </summary>
      Private Sub LoadData(ByVal Invoice As C1.C1Report.C1Report)
            Dim y As New C1.C1Report.C1Report
            Dim z As C1.C1Report.C1Report
            z = C1PrintPreview1.Document
            y.CopyFrom(Invoice)

            C1PrintPreview1.Document = Nothing
            ' The previous preview document is detached before disposal and is never disposed if
            ' it is the template itself.
            If z IsNot Nothing AndAlso z IsNot Invoice Then z.Dispose()

            ' Each header field is filled only when the template defines it, so templates without
            ' a field are unaffected.
            If Invoice.Fields.Contains("CompanyName") Then y.Fields("CompanyName").Text = AppState.State
            If Invoice.Fields.Contains("StoreAddress") Then y.Fields("StoreAddress").Text = AppState.State & ", " & AppState.FilterText & ", " & AppState.Title & " " & AppState.Subtitle & "   p: " & AppState.Footer & ", " & " " & AppState.SearchText & "" & AppState.SelectedCode

            If Invoice.Fields.Contains("Products") Then
                  _reportDate = Format(StartDate.Value, "MM/dd/yyyy")
                  y.Fields("Products").Text = _reportDate
            End If

            If Invoice.Fields.Contains("ToDate") Then y.Fields("ToDate").Text = Format(StartDate.Value, "MM/dd/yyyy")

            If Invoice.Fields.Contains("PrintDate") Then y.Fields("PrintDate").Text = "Report Printed On: " & AppState.State & ", " & AppState.SearchText & "" & AppState.SelectedCode

            ' Turns off DoEvents so rendering does not handle window messages partway through.
            y.DoEvents = False

            Try
                  y.Render()
            Catch ex As Exception
                  MessageBox.Show(ex.Message)
            End Try

            Try
                  C1PrintPreview1.Document = y
            Catch ex As Exception
                  Debug.WriteLine("Survived the try/catch")
            End Try
      End Sub

      Public Sub ClearState()

      End Sub


      ''' <summary>
      ''' Rebuilds the report's data for the chosen client and start date, then passes the Invoice
      ''' report to LoadData.
      ''' </summary>
      Public Sub RefreshReport()
            Counter = 0

            If Not IsLoaded Then
                  StartDate.Value = Format(Today, "Short Date")
            End If

            Text = "On Account Report"

            Dim OnAccountDS As New SolvaRexDataSet
            Dim BalanceBeforeDS As New SolvaRexDataSet

            Me.BalanceBeforeDS.Clear()

            Dim SelectString As String
            ' The constant 'Date' and '' columns fill OnAccount columns that the loop overwrites.
            ' Amount and Balance start as the same per-transaction sum of PayPlanAmount.
            SelectString = "SELECT Client_ID, Txns.TxnID, 'Date' TxnDate, SUM(PayPlanAmount) Amount, '' Description, '' Tx, SUM(PayPlanAmount) Balance"
            SelectString += " FROM Txns INNER JOIN PayPlan ON PayPlan.TxnID = Txns.TxnID"
            SelectString += " WHERE PayPlan.OffAccount = 1"
            ' Access date literal, inclusive of the cutoff: a start date of 03/10 keeps
            ' transactions dated up to 03/09.
            SelectString = SelectString + " AND TxnDate <= #" + Format(StartDate.Value.AddDays(-1), "MM/dd/yyyy") + "#"
            If FullNameComboBox.SelectedValue <> 0 Then
                  SelectString = SelectString + " AND txns.client_id = " & CInt(FullNameComboBox.SelectedValue) & ""
            End If
            SelectString += " GROUP BY Client_ID, Txns.TxnID"

            OnAccountDS.Merge(DatabaseHelper.FillPbDataSet(SelectString, "OnAccount"))

            ' Opening amounts (OpeningOnAccount plus PayPlanPaidPrinc) for rows with nonzero
            ' PaidPrinc, dated through the start date itself. They go into the local dataset, not
            ' the field.
            SelectString = "SELECT Client_ID, Txns.TxnID, 'Date' TxnDate, sum([OpeningOnAccount] + [PayPlanPaidPrinc]) Amount, '' Description"
            SelectString += ", '' Tx, SUM([OpeningOnAccount] + [PayPlanPaidPrinc]) Balance"
            SelectString = SelectString + " FROM Txns INNER JOIN PayPlan ON PayPlan.TxnID = Txns.TxnID WHERE PayPlan.PaidPrinc <> 0 AND PayPlan.OffAccount = 1 AND TxnDate <= #" + Format(StartDate.Value, "MM/dd/yyyy") + "#"
            If FullNameComboBox.SelectedValue <> 0 Then
                  SelectString = SelectString + " AND txns.client_id = " & CInt(FullNameComboBox.SelectedValue) & ""
            End If
            SelectString += " GROUP BY Client_ID, Txns.TxnID"

            BalanceBeforeDS.Merge(DatabaseHelper.FillPbDataSet(SelectString, "OnAccount"))

            Dim x As SolvaRexDataSet.OnAccountRow()
            Dim y As SolvaRexDataSet.OnAccountRow

            Dim ClientID As Integer = 0
            Dim RunningBalance As Double = 0

            ' The running balance restarts whenever Client_ID differs from the previous row's, so
            ' a client's rows share one balance only when they come together.
            For Each dr As SolvaRexDataSet.OnAccountRow In OnAccountDS.OnAccount.Rows
                  dr.ClientName = AppointmentUtilities.GetClientAddressLabel(dr.Client_ID)
                  dr.TxStr = dr.TxnID

                  If dr.Client_ID <> ClientID Then
                        ClientID = dr.Client_ID
                        RunningBalance = 0
                        ' This client's opening rows from the second query, looked up once when
                        ' the client first appears.
                        x = BalanceBeforeDS.OnAccount.Select("Client_ID = " & dr.Client_ID)

                        If x.Length > 0 Then
                              ' All matching rows add up to the opening amount. For
                              ' example, an opening of 50 then rows of 20 and -10 give balances of
                              ' 70 and 60.
                              For Each b As SolvaRexDataSet.OnAccountRow In x
                                    RunningBalance += CDbl(b.Amount)
                              Next
                        End If

                        ' One "Balance Before" row per client, dated the day before the start
                        ' date, carrying the opening total.
                        y = Me.BalanceBeforeDS.OnAccount.NewOnAccountRow
                        y.ClientName = dr.ClientName
                        y.Description = "Balance Before"
                        y.TxnDate = StartDate.Value.AddDays(-1)
                        y.Amount = RunningBalance
                        y.Balance = RunningBalance

                        Me.BalanceBeforeDS.OnAccount.AddOnAccountRow(y)
                  End If

                  RunningBalance += CDbl(dr.Amount)
                  ' Balance and InvBalance both hold the total up to and including this
                  ' transaction.
                  dr.Balance = RunningBalance
                  dr.InvBalance = RunningBalance

            Next

            ' Covers clients that have opening rows but no transactions. Each nonzero opening row
            ' becomes its own "Balance Before" row.
            For Each dr As SolvaRexDataSet.OnAccountRow In BalanceBeforeDS.OnAccount.Rows
                  x = OnAccountDS.OnAccount.Select("Client_ID = " & dr.Client_ID)

                  If x.Length = 0 Then
                        If dr.Amount <> 0 Then
                              dr.ClientName = AppointmentUtilities.GetClientAddressLabel(dr.Client_ID)

                              y = Me.BalanceBeforeDS.OnAccount.NewOnAccountRow
                              y.ClientName = dr.ClientName
                              y.Description = "Balance Before"
                              y.TxnDate = StartDate.Value.AddDays(-1)
                              y.Amount = dr.Amount
                              y.Balance = dr.Amount
                              y.InvBalance = dr.Amount

                              Me.BalanceBeforeDS.OnAccount.AddOnAccountRow(y)
                        End If
                  End If
            Next

            ' Puts the "Balance Before" rows into the same table as the transactions.
            OnAccountDS.OnAccount.Merge(Me.BalanceBeforeDS.OnAccount)

            Me.BalanceBeforeDS = New SolvaRexDataSet

            ' Credits from the day before the start date onward, one row per client and credit
            ' day. The formatted day goes in Description and the summed amount in APPaid.
            SelectString = "SELECT ClientCredit.Client_ID, 0 TxnID, 'Date' TxnDate, Format(ClientCredit.CreditDate, 'mm/dd/yyyy') Description, '' Tx, Sum(ClientCredit.CreditAmount) APPaid"
            SelectString += " FROM Client INNER JOIN ClientCredit ON ClientCredit.Client_ID = Client.Client_ID"
            SelectString += " WHERE (((ClientCredit.CreditAmount) <> 0))"
            SelectString = SelectString + " AND ClientCredit.CreditDate >= #" + Format(StartDate.Value.AddDays(-1), "MM/dd/yyyy") + "# GROUP BY ClientCredit.Client_ID, Format(ClientCredit.CreditDate, 'mm/dd/yyyy') ORDER BY ClientLName, ClientFName, ClientCredit.Client_ID, CreditDate"

            Me.BalanceBeforeDS.Merge(DatabaseHelper.FillPbDataSet(SelectString, "OnAccount"))

            Dim TxnHold As SolvaRexDataSet.TransactionLineRow
            TxnHold = Me.BalanceBeforeDS.TxnLine.NewRow

            TxnHold.TxnId = 0

            ' An empty filter selects every row; the rows are sorted by TxnID and merged beside
            ' the credit rows.
            Me.BalanceBeforeDS.Merge(OnAccountDS.OnAccount.Select("", "TxnID"))

            ' The report reads the combined credit, transaction and balance rows from this table.
            Invoice.DataSource.Recordset = Me.BalanceBeforeDS.OnAccount

            If CheckBox1.Checked Then
                  ' The Products subreport is bound to TxnLine only when CheckBox1 is ticked.
                  Invoice.Fields("Products").Subreport.DataSource.Recordset = Me.BalanceBeforeDS.TxnLine
            End If

            LoadData(Invoice)
      End Sub

      Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
            ' Refreshes only while Counter is 0.
            If Counter = 0 Then RefreshReport()
      End Sub

      Private Sub StartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDate.ValueChanged

      End Sub
End Class
End Namespace
