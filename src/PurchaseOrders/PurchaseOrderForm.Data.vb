' Loads purchase orders, their items, retail parts and vendors into the SolvaRex dataset, shows
' open or all orders, and writes changes back when the form closes. On load, both retail datasets
' are filled and vendors merged, then ReloadPurchaseOrders refills orders and items before the
' controls are set from the current order. ReloadPurchaseOrders and ToggleFilter share the
' _isUpdating flag, which records whether closed orders are shown. CalculateOrderTotal fills null
' item fields as it sums them and feeds the amount box after each navigation. On closing, orders
' are saved and refilled before item rows are repointed and saved.
Imports Inventory.RestockOptions
Imports SolvaRex
Imports Utilities

Namespace PurchaseOrders
Partial Public Class PurchaseOrderForm
    Inherits System.Windows.Forms.Form

    Private Sub ReloadPurchaseOrders()
        ' Both tables are emptied before filling, so a reload replaces rows instead of merging
        ' onto the previous contents.
        SolvaRex.POItem.Clear()
        SolvaRex.PO.Clear()
        PODataAdapter.Fill(SolvaRex)

        ' Only orders not closed are shown. ToggleFilter switches between this filter and
        ' no filter.
        POBindingSource.Filter = "PO_Close = False"

        ' Items for every order are loaded; per-order views pick theirs out later with Select on
        ' PO_id.
        POItemDataAdapter.SelectCommand.CommandText = "SELECT * FROM POItem"
        POItemDataAdapter.Fill(SolvaRex)

        ' False pairs with the open-only filter set above, so the next ToggleFilter click switches
        ' to showing all orders.
        _isUpdating = False
        Button1.Text = "Show Closed"
        Title.Text = "Current Purchase Orders"
        POBindingSource.MoveFirst()
        If POBindingSource.Current IsNot Nothing Then
            AmountTextBox.Text = Format(CalculateOrderTotal(POBindingSource.Current("PO_ID")), "c")
        End If
    End Sub

    Private Sub SavePurchaseOrders(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        POBindingSource.EndEdit()

        ' Each order's PO_ID is copied into org_id before saving; the item repointing below reads
        ' org_id back.
        For Each r As SolvaRexDataSet.POMasterRow In SolvaRex.PO.Rows
            r.org_id = r.PO_ID
        Next

        ' GetChanges returns Nothing when the table has no pending changes, so it is checked
        ' before its row count.
        If SolvaRex.PO.GetChanges IsNot Nothing Then
            If SolvaRex.PO.GetChanges.Rows.Count > 0 Then
                PODataAdapter.Update(SolvaRex)
                ' The refill after Update brings the saved order rows back from the database
                ' before their items are matched.
                PODataAdapter.Fill(SolvaRex.PO)
            End If
        End If

        POItemBindingSource.EndEdit()
        ' For each order whose org_id reads 0, items whose PO_id equals that org_id (0) are given
        ' the order's PO_ID, so they are saved under it.
        Dim poRws() As SolvaRexDataSet.POMasterRow = SolvaRex.PO.Select("org_id = 0")
        If poRws.Length > 0 Then
            Dim invRws() As SolvaRexDataSet.POItemRow
            For Each p As SolvaRexDataSet.POMasterRow In poRws
                invRws = SolvaRex.POItem.Select("PO_id = " & p.org_id)
                If invRws.Length > 0 Then
                    For Each inv As SolvaRexDataSet.POItemRow In invRws
                        inv.PO_ID = p.PO_ID
                    Next
                End If
            Next
        End If


        If SolvaRex.POItem.GetChanges IsNot Nothing Then
            If SolvaRex.POItem.GetChanges.Rows.Count > 0 Then
                POItemDataAdapter.Update(SolvaRex)
            End If
        End If

    End Sub

    Private Sub LoadData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both adapters use the same query; the second fills SolvaRex1 so the grid's two lookup
        ' lists read from separate copies of the same parts.
        RetailAdapter.SelectCommand.CommandText = "SELECT * From Retail WHERE Departments LIKE '%Purchase Order%'"
        RetailAdapter1.SelectCommand.CommandText = "SELECT * From Retail WHERE Departments LIKE '%Purchase Order%'"
        RetailAdapter.Fill(SolvaRex)
        RetailAdapter1.Fill(SolvaRex1)
        SolvaRex.Vendor.Merge(AppointmentUtilities.LoadVendorsAlt())

        ReloadPurchaseOrders()
        POBindingSource.MoveFirst()
        ' With no items on the first order, the button offers to add items and the close actions
        ' are disabled.
        If POItemBindingSource.Count = 0 Then
            btnItemEdit.Text = "+Add Item"
            CloseToolStripMenuItem.Enabled = False
            ToolStripButton1.Enabled = False
        Else
            btnItemEdit.Text = "Edit Selected Item"
        End If
        If POBindingSource.Current IsNot Nothing Then
            AmountTextBox.Text = Format(CalculateOrderTotal(POBindingSource.Current("PO_ID")), "c")
            ' PO_Close drives the layout: a closed order shows its close date and locks the close
            ' actions and Panel1.
            CloseDateDateTimePicker.Visible = POBindingSource.Current("PO_Close")
            CloseDateLabel.Visible = POBindingSource.Current("PO_Close")
            CloseToolStripMenuItem.Enabled = Not POBindingSource.Current("PO_Close")
            ToolStripButton1.Enabled = Not POBindingSource.Current("PO_Close")
            Panel1.Enabled = Not POBindingSource.Current("PO_Close")
            AppointmentUtilities.IncrementLateBoundValue(ShippingTextBox)
        End If
    End Sub

    ''' <summary>
    ''' The grid's current column decides which list was used: column 0 reads RetailBindingSource
    ''' into columns 1 and 4, any other column reads RetailBindingSource1 into columns 0 and 4.
    ''' </summary>
    Private Sub FillCellsFromRetail(ByVal sender As Object, ByVal e As EventArgs) Handles RetailBindingSource.PositionChanged, RetailBindingSource1.PositionChanged
        If POItemEdit.CurrentCell Is Nothing Then Return
        If POItemEdit.CurrentCell.ColumnIndex = 0 Then

            POItemEdit.CurrentRow.Cells(1).Value = RetailBindingSource.Current("Part_Number")
            POItemEdit.CurrentRow.Cells(4).Value = RetailBindingSource.Current("Description")
        Else
            POItemEdit.CurrentRow.Cells(0).Value = RetailBindingSource1.Current("Part_Number")
            POItemEdit.CurrentRow.Cells(4).Value = RetailBindingSource1.Current("Description")
        End If

    End Sub

    Private Sub OnEmptyEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToggleFilter(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' The flag flips first, so True means all orders are now shown and the button offers to go
        ' back to open ones.
        _isUpdating = Not _isUpdating
        If _isUpdating Then
            POBindingSource.Filter = ""
            Button1.Text = "Show Open"
            Title.Text = "All Purchase Orders"
        Else
            POBindingSource.Filter = "PO_Close = False"
            Button1.Text = "Show Closed"
            Title.Text = "Current Purchase Orders"
        End If

        ' After the filter changes, the first visible order is selected and the amount and close
        ' state are recomputed for it.
        POBindingSource.MoveFirst()
        If POBindingSource.Current IsNot Nothing Then
            AmountTextBox.Text = Format(CalculateOrderTotal(POBindingSource.Current("PO_ID")), "c")
            CloseDateDateTimePicker.Visible = POBindingSource.Current("PO_Close")
            CloseDateLabel.Visible = POBindingSource.Current("PO_Close")
            CloseToolStripMenuItem.Enabled = Not POBindingSource.Current("PO_Close")
            ToolStripButton1.Enabled = Not POBindingSource.Current("PO_Close")
            Panel1.Enabled = Not POBindingSource.Current("PO_Close")
        End If
    End Sub

    ''' <summary>
    ''' Both outputs start as empty strings and stay empty when no retail row matches or its field
    ''' is null.
    ''' </summary>
    Private Sub LookupRetailDetails(ByVal retailId As Object, ByRef pn As Object, ByRef desc As Object)
        pn = ""
        desc = ""
        Dim RetailRow() As SolvaRexDataSet.RetailRow
        RetailRow = SolvaRex.Retail.Select("Retail_ID = " & CStr(retailId))
        If RetailRow.Length > 0 Then
            If Not RetailRow(0).IsDescriptionNull Then desc = RetailRow(0).Description
            If Not RetailRow(0).IsPart_NumberNull Then pn = RetailRow(0).Part_Number
        End If
    End Sub

    Private Function CalculateOrderTotal(ByVal poid As Integer) As Double
        Dim ReturnAmount As Double = 0
        ' As a side effect, null quantities and prices are written into the rows: QtyReceived
        ' defaults to QtyOrdered. An item ordered 4 at 2.50 with no received quantity becomes
        ' received 4, extended 10.00.
        For Each r As SolvaRexDataSet.POItemRow In SolvaRex.POItem.Select("PO_id = " & poid)
            If r.IsQtyOrderedNull Then r.QtyOrdered = 0
            If r.IsQtyReceivedNull Then r.QtyReceived = r.QtyOrdered
            If r.IsPriceNull Then r.Price = 0
            r.ExtendedPrice = r.QtyReceived * r.Price
            ReturnAmount += (r.QtyReceived * r.Price)
        Next
        ' Shipping is added once per order; with shipping text "5", the example above totals
        ' 15.00.
        If ShippingTextBox.Text.Length > 0 Then ReturnAmount += CDbl(ShippingTextBox.Text)


        Return ReturnAmount
    End Function

    Private Sub ToggleItemEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItemEdit.Click
        Dim poItemRow As SolvaRexDataSet.POItemRow

        ' Options only appear while the order has no items; otherwise the button just switches
        ' between edit and view grids.
        If POItemBindingSource.Count = 0 Then
            If CStr(VendorComboBox.SelectedValue) = "" Then
                MsgBox("Select Vendor First")
                Return
            End If
            Dim fm As New RestockOptionsForm
            Dim Res As Integer = 0

            If fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Res = fm.SelectedOption
            Else
                Return
            End If
            ' Options 0 and 1 fill the order automatically, 1 limited to the chosen vendor's
            ' parts; option 2 opens the empty edit grid.
            If Res < 2 Then
                Dim UC As New SolvaRexDataSet
                Dim pcmd As String
                If Res = 1 Then
                    pcmd = "SELECT * FROM Retail WHERE Vendor_ID = " & CInt(VendorComboBox.SelectedValue) & " AND Departments LIKE '%Purchase Order%'"
                Else
                    pcmd = "SELECT * FROM Retail WHERE Departments LIKE '%Purchase Order%'"
                End If


                RetailAdapter.SelectCommand.CommandText = pcmd
                ' Parts are loaded into a separate dataset, UC, so the form's own Retail table
                ' keeps its rows.
                RetailAdapter.Fill(UC.Retail)
                Dim PoID As Integer = POBindingSource.Current("PO_ID")
                For Each ret As SolvaRexDataSet.RetailRow In UC.Retail.Rows
                    ' The order quantity tops stock up to Max: Max 10 with 3 on hand gives 7
                    ' ordered and received, priced at wholesale cost.
                    If ret.Max - ret.QtyonHand > 0 Then
                        poItemRow = SolvaRex.POItem.NewPOItemRow
                        poItemRow.PO_ID = PoID
                        poItemRow.Retail_ID = ret.Retail_ID
                        poItemRow.Part_Number = ret.Part_Number
                        poItemRow.Description = ret.Description
                        poItemRow.QtyOrdered = ret.Max - ret.QtyonHand
                        poItemRow.QtyReceived = poItemRow.QtyOrdered
                        poItemRow.Price = ret.WholesaleCost
                        poItemRow.ExtendedPrice = poItemRow.Price * poItemRow.QtyReceived
                        SolvaRex.POItem.AddPOItemRow(poItemRow)
                    End If

                Next

                ' The message appears only when the query returned no parts, not when every part
                ' was already at or above Max.
                If UC.Retail.Rows.Count = 0 Then
                    MsgBox("No Items Need to be Ordered")
                End If

            End If
            If POItemBindingSource.Count = 0 Then
                btnItemEdit.Text = "+Add Item"
            Else
                btnItemEdit.Text = "Edit Selected Item"
            End If
            If Res = 2 Then
                POItemEdit.Visible = True
                POItemView.Visible = False
            End If
        Else
            ' Both grids toggle together, and the right-click hint follows the edit grid.
            POItemEdit.Visible = Not POItemEdit.Visible
            POItemView.Visible = Not POItemView.Visible
            rclicklbl.Visible = POItemEdit.Visible
            If POItemBindingSource.Count = 0 Then
                btnItemEdit.Text = "+Add Item"
            Else
                btnItemEdit.Text = "Edit Selected Item"
            End If

        End If
        If POItemView.Visible Then
            Dim poid As Integer = POBindingSource.Current("PO_ID")
            Dim piRows() As SolvaRexDataSet.POItemRow = SolvaRex.POItem.Select("PO_id = " & poid)
            For Each piR As SolvaRexDataSet.POItemRow In piRows
                If piR.IsQtyOrderedNull Then piR.QtyOrdered = 0
                If piR.IsPriceNull Then piR.Price = 0
                If piR.IsQtyReceivedNull Then piR.QtyReceived = piR.QtyOrdered
                piR.ExtendedPrice = piR.QtyReceived * piR.Price
                ' Part_Number and Description are row properties passed ByRef, so Visual Basic
                ' copies the looked-up values back into the row, overwriting them.
                LookupRetailDetails(piR.Retail_ID, piR.Part_Number, piR.Description)
            Next
            AmountTextBox.Text = Format(CalculateOrderTotal(POBindingSource.Current("PO_ID")), "c")


            ' The menu item's Tag records the mode: 0 while viewing, 1 while editing.
            EditMenuItem1.Tag = 0
            EditMenuItem1.Text = "Edit Selected Item"
        Else
            POItemEdit.Focus()
            EditMenuItem1.Tag = 1
            EditMenuItem1.Text = "Add Item"
        End If
    End Sub


End Class
End Namespace
