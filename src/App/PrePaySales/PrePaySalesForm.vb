' Records prepaid service sales for a client in a dialog bound to one working PrePaySales row in
' SolvaRex1. On load it fills clients and services, creates that row, and can preselect a client
' given beforehand. Picking a service copies its price and prepaid quantity into the row, and
' edits to price or quantity refresh the unit cost shown in UCost. Recording a sale checks the
' invoice number and derives UnitPrice and Description. It then either closes with OK so the
' caller can read the public fields, or, in continuous-entry mode, processes the row at once and
' resets the form for another sale.
Imports SolvaRex
Imports Utilities
Imports Session
Imports ClientSelection
Imports ClientManagement2

Namespace App.PrePaySales
Partial Public Class PrePaySalesForm

#Region "Class Level Declarations"
    ''' <summary>
    ''' These public fields are filled by Record Sale so the caller can read the sale details after
    ''' the dialog returns OK.
    ''' </summary>
    Public _selectedServiceId As Integer = 0
    Public _savedSaleId As Integer = 0
    Public _amountPaid As Double = 0
    Public _description As String = ""
    Public _prePaidNumber As String = ""

    Public PrePaySales As SolvaRexDataSet.PrePaySalesRow
    ''' <summary>
    ''' Zero closes the dialog after one sale; any other value makes Record Sale process each sale
    ''' itself and offer to add another.
    ''' </summary>
    Public _continuousEntry As Integer = 0
    ''' <summary>
    ''' Set before the form loads to preselect that client by FullName; cleared to 0 when another
    ''' sale is started.
    ''' </summary>
    Public _selectedClientId As Integer = 0
#End Region

#Region "Private Sub Routines"

    ''' <summary>
    ''' When user clicks the Record Sale button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The invoice checks and row updates run only when this comparison on the selected service
        ' value holds; otherwise control goes straight to closing or processing.
        If NameComboBox.SelectedValue >= 0 Then
            If PrePaid_NumberTextBox.Text.Trim.Length = 0 Then
                MsgBox("Invoice No. cannot be empty")
                PrePaid_NumberTextBox.Focus()
                Exit Sub
            End If
            If Not AppointmentUtilities.IsNotPrePaid(PrePaid_NumberTextBox.Text) Then
                MsgBox("Invoice No. can not contain any invalid characters")
                PrePaid_NumberTextBox.Focus()
                Exit Sub
            End If

            ' EndEdit pushes pending control edits into the bound row before the row is read back
            ' from Rows(0).
            PrePaySalesBindingSource.EndEdit()
            PrePaySales = CType(SolvaRex1.PrePaySales.Rows(0), SolvaRexDataSet.PrePaySalesRow)

            Me._prePaidNumber = PrePaid_NumberTextBox.Text
            If (PrePaySales.IsPriceNull) Then PrePaySales.Price = 0D
            If (PrePaySales.IsServiceQtyNull) Then PrePaySales.ServiceQty = 1 ' avoid first time error that has occured before

            ' A zero quantity becomes 1 so the division cannot fail; for example, Price 120 with
            ' ServiceQty 12 gives UnitPrice 10.
            If PrePaySales.ServiceQty = 0 Then PrePaySales.ServiceQty = 1
            PrePaySales.UnitPrice = PrePaySales.Price / PrePaySales.ServiceQty

            _selectedServiceId = NameComboBox.SelectedValue
            ' A quantity text of "10" and a service named "Facial" gives "10 of various Facial".
            _description = ServiceQtyTextBox.Text & " of various " & NameComboBox.Text
            PrePaySales.Description = _description
            ' Empty price text counts as 0; any other text goes through CDec.
            _amountPaid = If(PrePayPriceTextBox.Text.Trim.Length = 0, 0D, CDec(PrePayPriceTextBox.Text))

        End If

        If _continuousEntry = 0 Then

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' ProcessPrePaySales takes an array, so the single row is wrapped in a one-element
            ' array after its TxnID is reset to 0.
            Dim mylist(0) As SolvaRexDataSet.PrePaySalesRow
            PrePaySales.TxnID = 0
            mylist(0) = PrePaySales
            AppointmentUtilities.ProcessPrePaySales(mylist)
            Dim rpt As MsgBoxResult = MsgBox("Add Another Pre-Paid Sale?", MsgBoxStyle.YesNo)
            If rpt = MsgBoxResult.Yes Then
                Me._selectedClientId = 0
                ' The table is cleared and a fresh row added, so the next sale starts from a blank
                ' row rather than the one just processed.
                SolvaRex1.PrePaySales.Clear()


                PrePaySales = SolvaRex1.PrePaySales.NewPrePaySalesRow
                SolvaRex1.PrePaySales.AddPrePaySalesRow(PrePaySales)

                PrePaySalesBindingSource.ResumeBinding()


                Me.ServiceQtyTextBox.Text = "1"

                FullNameComboBox.Focus()


            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When user clicks the Cancel button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Launch The Client Selection Dialog
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddNewButton_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' On OK, the client chosen in the selection dialog becomes the selected value of the
        ' client combo box.
        Dim ssform As ClientSelectForm = New ClientSelectForm
        Dim result As System.Windows.Forms.DialogResult
        result = ssform.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            FullNameComboBox.SelectedValue = ssform._selectedClientId
        End If


    End Sub
#End Region

#Region "Private Event Handlers"

    Private Sub PrePaySalesForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Clients are loaded first so the preselection lookup below can find the client's
        ' FullName.
        ClientAdapter.SelectCommand.CommandText = "SELECT Client_ID, FullName FROM Client ORDER BY FullName"
        ClientAdapter.Fill(SolvaRex1)

        ' The stored discount is scaled by 100 for new rows; a discount of 0.15 gives an
        ' Exchange_Rate default of 15.
        SolvaRex1.PrePaySales.Columns("Exchange_Rate").DefaultValue = AppState.Discount * 100D

        ' Made before the services fill, whose first row already raises the service change handler.
        PrePaySales = SolvaRex1.PrePaySales.NewPrePaySalesRow
        SolvaRex1.PrePaySales.Rows.Add(PrePaySales)

        ServiceAdapter.SelectCommand.CommandText = "SELECT * FROM Service ORDER BY Description"
        ServiceAdapter.Fill(SolvaRex1)

        ' New prepaid sales expire six months from today by default.
        Me.ExpDateDateTimePicker.Value = Today.AddMonths(6)
        Me.ServiceQtyTextBox.Text = "1"
        ' Clearing the service selection raises the change handler, which exits because
        ' SelectedValue is Nothing.
        Me.NameComboBox.SelectedIndex = -1
        If Me._selectedClientId <> 0 Then

            ' If no client matches, the name is empty, FindStringExact returns -1 and no client is
            ' selected.
            Dim qClient() As SolvaRexDataSet.ClientRow = CType(SolvaRex1.Client.Select("Client_ID=" & Me._selectedClientId), SolvaRexDataSet.ClientRow())

            Dim FullNameString As String = If(qClient.Length > 0, qClient(0).FullName, "")
            Me.FullNameComboBox.SelectedIndex = Me.FullNameComboBox.FindStringExact(FullNameString)
        End If
    End Sub


    Private Sub NameComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NameComboBox.SelectedIndexChanged
        If NameComboBox.SelectedValue Is Nothing Then
            Exit Sub
        End If
        ' Find returns -1 when the selected service is not in the binding source, and the handler
        ' then leaves the row untouched.
        Dim RowIndex As Integer = Me.ServiceBindingSource.Find("Service_ID", Me.NameComboBox.SelectedValue)
        If RowIndex = -1 Then Exit Sub
        PrePaySales.Service_ID = NameComboBox.SelectedValue
        ' A null service price sets Price to 0.
        If ServiceBindingSource.Item(RowIndex)("Price").Equals(DBNull.Value) Then PrePaySales.Price = 0 Else PrePaySales.Price = ServiceBindingSource.Item(RowIndex)("Price")
        ' The service's prepaid quantity becomes the default quantity; a null or zero value is
        ' replaced by 1 below.
        PrePaySales.ServiceQty = ServiceBindingSource.Item(RowIndex)("PrepaidQty")


        If PrePaySales.IsServiceQtyNull Then PrePaySales.ServiceQty = 1 ' avoid first time error that has occured before

        If PrePaySales.ServiceQty = 0 Then PrePaySales.ServiceQty = 1

        ' Price 150 with quantity 3 shows "50.00".
        UCost.Text = Format(PrePaySales.Price / PrePaySales.ServiceQty, "0.00")

        PrePayPriceTextBox.Text = CStr(PrePaySales.Price)
        ServiceQtyTextBox.Text = CStr(PrePaySales.ServiceQty)

        AppointmentUtilities.IncrementLateBoundValue(PrePayPriceTextBox)

    End Sub

    Private Sub PricePerUnitTextBox_LostFocus(sender As System.Object, e As System.EventArgs) Handles PrePayPriceTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)

        ' Prefixing "0" lets empty text parse as 0, while "5" becomes "05", which is 5; a zero
        ' quantity blanks UCost instead of dividing.
        If CInt("0" & ServiceQtyTextBox.Text) <> 0 Then

            UCost.Text = Format(CDec("0" & PrePayPriceTextBox.Text) / CInt("0" & ServiceQtyTextBox.Text), "0.00")
        Else
            UCost.Text = ""
        End If
    End Sub

    Private Sub PricePerUnitTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles PrePayPriceTextBox.TextChanged

    End Sub

    Private Sub PrePayNumberTextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrePaid_NumberTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    Private Sub NewClient_Click(sender As Object, e As EventArgs) Handles NewClient.Click
        Dim mydetails As ClientEditForm = New ClientEditForm
        Dim result As System.Windows.Forms.DialogResult
        result = mydetails.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Only a saved client with a positive id reloads the client names from the local cache
            ' and moves the binding position to that client.
            If mydetails._savedClientId > 0 Then
                AppointmentUtilities.RefreshClientNames(False)
                SolvaRex1.Client.Clear()
                SolvaRex1.Merge(AppState.LocalCache.Client)

                ClientBindingSource.Position = ClientBindingSource.Find("Client_ID", mydetails._savedClientId)
            End If

        End If
    End Sub

    Private Sub ServiceQtyTextBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles ServiceQtyTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter recomputes the unit cost from the row's Price and ServiceQty, not from the
            ' text in the box.
            If PrePaySales.IsServiceQtyNull Then PrePaySales.ServiceQty = 1 ' avoid first time error that has occured before

            UCost.Text = Format(PrePaySales.Price / PrePaySales.ServiceQty, "0.00")
        End If
    End Sub

    Private Sub ServiceQtyTextBox_LostFocus(sender As Object, e As EventArgs) Handles ServiceQtyTextBox.LostFocus
        If PrePaySales.IsServiceQtyNull Then PrePaySales.ServiceQty = 1 ' avoid first time error that has occured before

        ' Leaving the box with empty or zero text resets it to "1". The unit cost then divides the
        ' row's Price by the quantity typed in the box.
        If CInt("0" & ServiceQtyTextBox.Text) = 0 Then ServiceQtyTextBox.Text = "1"

        UCost.Text = Format(PrePaySales.Price / CInt("0" & ServiceQtyTextBox.Text), "0.00")
    End Sub

    Private Sub ServiceQtyTextBox_TextChanged(sender As Object, e As EventArgs) Handles ServiceQtyTextBox.TextChanged

    End Sub

#End Region

End Class
End Namespace
