' A picker dialog for prepaid sales. It fills the typed dataset SolvaRex1 through
' PrePaySalesAdapter, then copies LastDate values from a second query onto the loaded rows. The
' user can narrow the list by expiry date, search by number and choose a row, whose ID and number
' stay in public fields for the caller after the dialog closes. Other buttons act on the current
' row: they list its transactions, edit its expiry, print its receipt, or clear its number and
' reload.
Namespace PrePayManagement
Public Class PrePayForm

    ''' <summary>
    ''' SelectionChanged sets these two fields and the caller reads them once the dialog has closed.
    ''' Cancel resets them to 0 and "" so that a cancelled pick carries no stale row.
    ''' </summary>
    Public _selectedId As Integer = 0
    Public _selectedNumber As String = ""

    ''' <summary>
    ''' The filter expressions are built once, when the form is created, from today's date in
    ''' invariant MM/dd/yyyy between # delimiters, the date-literal form that DataColumn expressions
    ''' accept. For a day D, LastDate keeps ExpDate &gt;= D, OldDate keeps ExpDate &lt; D, and
    ''' twoRange keeps D through D+30 inclusive.
    ''' </summary>
    Dim LastDate As String = vbCrLf & "ExpDate >= #" & Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#" & vbCrLf
    Private OldDate As String = vbCrLf & "ExpDate < #" & Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#" & vbCrLf
    Private twoRange As String = "ExpDate >= #" & Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# AND ExpDate <= #" & Now.AddDays(30).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        _selectedId = 0
        _selectedNumber = ""
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The first fill uses the adapter's own command. Its text is then swapped for a query that
    ''' returns only the ID and LastDate, and restored afterwards so that later fills through this
    ''' adapter run the normal query again.
    ''' </summary>
    Private Sub LoadPrePays()
        SolvaRex1.Clear()
        btnDelete.Visible = False
        PrePaySalesAdapter.Fill(SolvaRex1, "PrePaySales")

        Dim pullLastDates As New Global.SolvaRex.SolvaRexDataSet
        Dim OrigComm As String = ""
        OrigComm = PrePaySalesAdapter.SelectCommand.CommandText
        Dim str As String
        str = "SELECT PrePaySales_ID, LastDate"
        str += vbCrLf & "FROM PrePaySales"
        str += vbCrLf
        str += vbCrLf & "WHERE PrePaySales_ID <> 0"
        PrePaySalesAdapter.SelectCommand.CommandText = str
        PrePaySalesAdapter.Fill(pullLastDates, "PrePaySales")
        For Each row As Global.SolvaRex.SolvaRexDataSet.PrePaySalesRow In pullLastDates.PrePaySales.Rows
            Dim founds As Global.SolvaRex.SolvaRexDataSet.PrePaySalesRow()
            ' Only the first row that matches is updated. IDs that are missing from SolvaRex1 are
            ' passed over.
            founds = SolvaRex1.PrePaySales.Select("PrePaySales_ID=" & row.PrePaySales_ID)
            If founds.Length > 0 Then
                founds(0)("LastDate") = row("LastDate")
            End If
        Next
        PrePaySalesAdapter.SelectCommand.CommandText = OrigComm

        PrePaySalesBindingSource.ResetBindings(False)

        ' Moving to the last row and back to the first changes the position, so that
        ' CurrentChanged runs for the first row and fills tbPrePayNumber and the delete button's
        ' visibility.
        PrePaySalesBindingSource.MoveLast()
        PrePaySalesBindingSource.MoveFirst()

        tbPrePayNumber.Focus()
    End Sub

    Private Sub PrePaysPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataView1.RowFilter = LastDate
        LoadPrePays()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PrePaySalesDataGridView.CellContentClick


    End Sub

    Private Sub PrePaySalesDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PrePaySalesDataGridView.CellDoubleClick

        ' A RowIndex of -1 is the header row, so double-clicking a column header does not close
        ' the dialog. The values that are returned come from SelectionChanged, not from this
        ' handler.
        If e.RowIndex >= 0 Then
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If


    End Sub


    Private Sub PrePaySalesDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrePaySalesDataGridView.SelectionChanged
        ' Current is Nothing when the list is empty or everything is filtered out. In that case
        ' the stored selection stays as it was.
        If PrePaySalesBindingSource.Current Is Nothing Then
        Else
            ' Rows with no PrePay_Number leave the previous selection in place.
            If IsDBNull(PrePaySalesBindingSource.Current.Item("PrePay_Number")) Then
            Else
                If SolvaRex1.PrePaySales.Rows.Count > 0 Then
                    _selectedId = PrePaySalesBindingSource.Current.Item("PrePaySales_ID")
                    _selectedNumber = PrePaySalesBindingSource.Current.Item("PrePay_Number")
                End If
            End If
        End If
    End Sub

    Private Sub tbPrePayNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPrePayNumber.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim position As Integer
            Dim value As String = tbPrePayNumber.Text
            ' Checking RadioButton4 runs filter(3) through its CheckedChanged handler, which
            ' clears the filter, so Find searches every row and not only the visible date range.
            RadioButton4.Checked = True

            ' Find looks for an exact match in PrePay_Number and returns -1 when there is none,
            ' which leaves the position unchanged.
            position = PrePaySalesBindingSource.Find("PrePay_Number", value)


            If position >= 0 Then
                PrePaySalesBindingSource.Position = position
            End If

        End If
    End Sub

    Private Sub tbPrePayNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPrePayNumber.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim frmPPs As New Global.App.PrePay.PrePayTransactionsForm
        Try
            ' Any exception here, such as Current being Nothing, is caught, and the transactions
            ' dialog does not open.
            frmPPs.CustomerId = Me.PrePaySalesBindingSource.Current("PrePaySales_ID")
            frmPPs.CachedTable = Me.SolvaRex1.PrePaySales
            frmPPs.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PrePaySalesBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrePaySalesBindingSource.CurrentChanged
        If PrePaySalesBindingSource.Current Is Nothing Then
        Else
            If IsDBNull(PrePaySalesBindingSource.Current("PrePay_Number")) Then
            Else
                tbPrePayNumber.Text = PrePaySalesBindingSource.Current("PrePay_Number")

                ' Delete is offered only when Comments and PrePaysID are both null. Rows whose
                ' PrePay_Number is null skip this line and keep the previous visibility.
                btnDelete.Visible = IsDBNull(PrePaySalesBindingSource.Current("Comments")) And IsDBNull(PrePaySalesBindingSource.Current("PrePaysID"))
            End If

        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Are you sure you want to delete prepays: " & tbPrePayNumber.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' The access check runs only after the user confirms, so a denied user still sees the
            ' confirmation first.
            If Global.Utilities.AppointmentUtilities.CheckScreenAccess("DeletePrePay", Nothing) = False Then
                Exit Sub
            End If

            ' The row is not removed. Its PrePay_Number and sbPrePaysID become null, and after the
            ' reload SelectionChanged no longer takes it as a selection.
            Global.DataAccess.DatabaseHelper.TryExecuteCommand("Update PrePaySales Set PrePay_Number = null , sbPrePaysID = null Where PrePaySales_id = " & PrePaySalesBindingSource.Current("PrePaySales_ID"))

            Threading.Thread.Sleep(500)


            LoadPrePays()
        End If

    End Sub

    Private Sub filter(ByVal whatSelected As Integer)

        ' The old filter is removed first, so any value outside 0 to 3 leaves the list unfiltered.
        PrePaySalesBindingSource.RemoveFilter()

        Select Case whatSelected
            Case 0
                PrePaySalesBindingSource.Filter = LastDate
            Case 1
                PrePaySalesBindingSource.Filter = twoRange
            Case 2
                PrePaySalesBindingSource.Filter = OldDate
            Case 3
                PrePaySalesBindingSource.Filter = ""
        End Select


    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        filter(0)

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        filter(1)

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        filter(2)

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        filter(3)

    End Sub

    Private Sub btnEditExpire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditExpire.Click

        If Global.Utilities.AppointmentUtilities.CheckScreenAccess("EditPrepayExpiration", Nothing) Then
            Dim dtp As New Global.Dialogs7.DatePickerDialog
            ' The picker opens on the current row's expiry date.
            dtp.SelectedDate = Me.PrePaySalesBindingSource.Current("ExpDate")

            If dtp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Global.Utilities.AppointmentUtilities.UpdateExpiry(Me.PrePaySalesBindingSource.Current("PrePaySales_ID"), dtp.SelectedDate)
                ' The in-memory row is updated as well, so the date filters reflect the new expiry
                ' without a reload.
                Me.PrePaySalesBindingSource.Current("ExpDate") = dtp.SelectedDate

            End If
        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frmhis As New Global.Receipts.ReceiptPrintForm

        ' The receipt form is never shown. It only prints for the current row and is then closed.
        frmhis.PrePaySalesId = Me.PrePaySalesBindingSource.Current("PrePaySales_ID")
        frmhis.PrintReceipt()
        frmhis.Close()

    End Sub

End Class
End Namespace
