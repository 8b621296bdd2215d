' Event handlers for a purchase order form, covering header records, their line items, printing
' and barcodes. The _isFiltering flag is set when a new order is being added, and the next
' position change reads it to seed a PO number and default values. Deleting an order sets IsActive
' to false on it and its items through OleDb, then reloads. Closing an order adds received
' quantities to retail balances. The _isLookingUpItem flag stops item lookups from re-entering
' while they write part details back into the current row.
Imports SolvaRex
Imports Utilities
Imports Reports
Imports App.Barcodes

Namespace PurchaseOrders
Partial Public Class PurchaseOrderForm
    Inherits Form

#Region " Declarations "

#End Region

#Region " Form "

    ''' <summary>
    ''' AddingNew fires before the new row becomes current, so this flag is set first and the
    ''' PositionChanged handler that follows treats the row as new.
    ''' </summary>
    Private Sub HandleAddingNew(sender As Object, e As System.ComponentModel.AddingNewEventArgs) Handles POBindingSource.AddingNew
        _isFiltering = True
    End Sub

    ''' <summary>
    ''' Resets the item grid and closing controls to their defaults first, so each branch below only
    ''' has to change what differs.
    ''' </summary>
    Private Sub OnPOCurrentChanged(sender As Object, e As System.EventArgs) Handles POBindingSource.PositionChanged
        POItemEdit.Visible = False
        POItemView.Visible = True
        CloseDateDateTimePicker.Visible = False
        CloseDateLabel.Visible = False
        CloseToolStripMenuItem.Enabled = True
        ToolStripButton1.Enabled = True

        Dim fld As Integer, POs() As SolvaRexDataSet.POMasterRow

        If _isFiltering Then
            ' Takes the stored counter and reconciles it with the highest PO_ID in the table.
            ' Example with highest 105: a counter of 0 gives 107, 50 gives 106, and 106 or 110
            ' give the counter plus one, so 107 or 111.
            fld = AppointmentUtilities.QueryFirstInteger("PO")

            ' Rows are sorted by PO_ID, so the last element holds the highest number.
            POs = SolvaRex.PO.Select("PO_ID <> 0", "PO_ID")
            If POs.Length > 0 Then
                If fld = 0 Then
                    fld = POs(POs.Length - 1).PO_ID + 2
                ElseIf fld < POs(POs.Length - 1).PO_ID + 1 Then
                    fld = POs(POs.Length - 1).PO_ID + 1
                Else
                    fld = fld + 1
                End If
            Else
                If fld = 0 Then fld = 1
                ' Only when the table has no orders is PO_ID written into the current row here;
                ' the other branch sets just the text box.
                POBindingSource.Current("PO_ID") = fld
            End If

            Panel1.Enabled = True
            PONumberTextBox.Text = fld
            AmountTextBox.Text = "0.00"
            PODateDateTimePicker.Value = Now
            DueDateDateTimePicker.Value = Now.AddDays(14)
            PONumberTextBox.Focus()
        ElseIf Not POBindingSource.Current Is Nothing Then
            ' An existing order shows its recalculated total, formatted to two decimals.
            AmountTextBox.Text = Format(CalculateOrderTotal(POBindingSource.Current("PO_ID")), "0.00")
            ' A closed order shows its close date and locks the header panel and both close
            ' actions.
            CloseDateDateTimePicker.Visible = POBindingSource.Current("PO_Close")
            CloseToolStripMenuItem.Enabled = Not POBindingSource.Current("PO_Close")
            ToolStripButton1.Enabled = Not POBindingSource.Current("PO_Close")
            CloseDateLabel.Visible = POBindingSource.Current("PO_Close")
            Panel1.Enabled = Not POBindingSource.Current("PO_Close")
        End If
        ' Runs after the closed-state branch, so an order with no items can never be closed,
        ' whatever was enabled above.
        If POItemBindingSource.Count = 0 Then
            btnItemEdit.Text = "Add"
            CloseToolStripMenuItem.Enabled = False
            ToolStripButton1.Enabled = False
        Else
            btnItemEdit.Text = "Edit"
        End If

        AppointmentUtilities.IncrementLateBoundValue(ShippingTextBox)
        ' Cleared so later position changes are handled as existing records.
        _isFiltering = False
    End Sub

    Private Sub DeletePurchaseOrder()
        If OleDbConnection1.State <> ConnectionState.Open Then OleDbConnection1.Open()
        ' OleDb binds "?" parameters by position, not by name. The order row and its items are
        ' flagged inactive and not deleted.
        Dim cmd As New OleDb.OleDbCommand("UPDATE PO SET IsActive = FALSE WHERE PO_ID = ?", OleDbConnection1)
        cmd.Parameters.AddWithValue("PO_ID", POBindingSource.Current("PO_ID"))
        cmd.ExecuteNonQuery()

        cmd = New OleDb.OleDbCommand("UPDATE POItem SET IsActive = FALSE WHERE PO_ID = ?", OleDbConnection1)
        cmd.Parameters.AddWithValue("PO_ID", POBindingSource.Current("PO_ID"))
        cmd.ExecuteNonQuery()

        ' Refreshes the bound data so the inactive order is no longer shown.
        ReloadPurchaseOrders()
    End Sub

    Private Sub ConfirmDelete(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' Only OK goes on to delete; Cancel does nothing.
        If MsgBox("Removing this item it will delete all items in purchase order.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            DeletePurchaseOrder()
        Else

        End If
    End Sub

    Private Sub CloseForm(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

    End Sub

    Private Sub AddNewPOClicked(sender As System.Object, e As System.EventArgs) Handles NewPurchaseOrderToolStripMenuItem.Click
        BindingNavigatorAddNewItem.PerformClick()
    End Sub

    Private Sub DeletePOClicked(sender As System.Object, e As System.EventArgs) Handles DeletePurchaseOrderToolStripMenuItem.Click
        BindingNavigatorDeleteItem.PerformClick()
    End Sub

    Private Sub ReceiveItems(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        If MsgBox("Closing this purchase order will adjust all items in inventory. Are you sure?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            If Not POBindingSource.Current Is Nothing Then
                POBindingSource.Current("PO_Close") = True
                POBindingSource.Current("CloseDate") = Now
                ' Item rows for the order are chosen with a filter built from the integer PO_ID.
                Dim PI() As SolvaRexDataSet.POItemRow = SolvaRex.POItem.Select("PO_ID" & " = " & CInt(POBindingSource.Current("PO_ID")))
                Dim POI As SolvaRexDataSet.POItemRow
                For Each POI In PI
                    ' Null or zero received quantities leave the inventory balance unchanged.
                    If Not POI.IsQtyReceivedNull Then
                        If POI.QtyReceived > 0 Then AppointmentUtilities.AdjustRetailBalance(POI.Retail_ID, POI.QtyReceived)
                    End If
                Next
            End If
            ' Commits the close flag and date to the bound row, whether or not a current row
            ' existed.
            POBindingSource.EndEdit()
        End If

    End Sub

    Private Sub OnVendorChanged(sender As System.Object, e As System.EventArgs) Handles VendorComboBox.SelectedIndexChanged
        ' CStr of a missing selection gives "", so no lookup runs until a vendor is picked.
        If CStr(VendorComboBox.SelectedValue) <> "" Then
            ' Only the vendor row marked Master supplies the address; if several match, the first
            ' is used.
            Dim V() As SolvaRexDataSet.VendorRow = SolvaRex.Vendor.Select("Vendor_ID" & " = " & VendorComboBox.SelectedValue & " AND Master" & " = True")
            If V.Length > 0 Then
                AddressTextBox.Text = V(0).Address
            End If
        End If
    End Sub

    Private Sub PrintPurchaseOrder(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Commits pending field and grid edits so the rows copied below include them.
        POBindingSource.EndEdit()
        POItemBindingSource.EndEdit()
        If POItemBindingSource.Count = 0 Then Return

        Me.Cursor = Cursors.WaitCursor

        Dim uis As New ReportForm
        Dim POI As SolvaRexDataSet.POItemRow
        Dim POItems() As SolvaRexDataSet.POItemRow
        ' Defaults are filled into the rows merged into this separate data set, which then feeds
        ' the report.
        Dim TempDataSet As New SolvaRexDataSet
        TempDataSet.Merge(SolvaRex.PO.Select("PO_ID = " & CStr(POBindingSource.Current("PO_ID"))))
        TempDataSet.Merge(SolvaRex.POItem.Select("PO_ID = " & CStr(POItemBindingSource.Current("PO_ID"))))

        ' An empty filter returns every item row in the temporary table.
        POItems = TempDataSet.POItem.Select("")
        For Each POI In POItems
            If POI.IsQtyOrderedNull Then POI.QtyOrdered = 0
            If POI.IsPriceNull Then POI.Price = 0
            ' Items with no received quantity are priced as if fully received. For example, 4
            ' ordered at 2.50 gives an ExtendedPrice of 10.00.
            If POI.IsQtyReceivedNull Then
                POI.QtyReceived = POI.QtyOrdered
            End If
            POI.ExtendedPrice = POI.QtyReceived * POI.Price
            LookupRetailDetails(POI.Retail_ID, POI.Part_Number, POI.Description)
        Next
        uis.Data = TempDataSet
        uis.ShowPurchaseOrders()

        uis.ShowDialog()
        ' ShowDialog blocks, so the cursor is restored only after the report window closes.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub OnPlaceholderTwo(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ReceiveItemsClicked(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        ' The toolbar button runs the same confirm-and-close routine as the menu item.
        ReceiveItems(sender, e)
    End Sub

    Private Sub OnPlaceholderThree(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub CloseButtonClicked(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

#End Region

#Region " Edits "

    Private Sub HandleCellParsing(sender As System.Object, e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles POItemEdit.CellParsing
        Dim s As String
        Select Case e.ColumnIndex
            ' Quantity columns: text that is not numeric, or that contains "#", is reduced to its
            ' digits. The leading "0" makes empty input parse as 0, and "12a5" becomes 125.
            Case 2, 3
                s = e.Value
                If Not IsNumeric(s) Or s.Contains("#") Then
                    Dim str As String = ""
                    Dim c As Char
                    For Each c In s
                        If IsNumeric(c) Then str = str & c
                    Next
                    e.Value = CInt("0" & str)
                    ' Tells the grid the value is already converted, so its own parsing is
                    ' skipped.
                    e.ParsingApplied = True
                End If
            ' The price column keeps digits and "#" characters when the text is not numeric, again
            ' with a leading "0".
            Case 4
                s = e.Value
                If Not IsNumeric(s) Then
                    Dim str As String = ""
                    Dim c As Char
                    For Each c In s
                        If IsNumeric(c) Or c = "#" Then str = str & c
                    Next
                    e.Value = CDec("0" & str)
                    e.ParsingApplied = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' For columns 2 to 4, a value the grid rejected is rewritten to its digits only.
    ''' </summary>
    Private Sub HandleGridDataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles POItemEdit.DataError
        Select Case e.ColumnIndex
            Case 2, 3, 4
                Dim s As String = POItemEdit.Item(e.ColumnIndex, e.RowIndex).Value
                If Not IsNumeric(s) Then
                    Dim str As String = ""
                    Dim c As Char
                    For Each c In s
                        If IsNumeric(c) Then str = str & c
                    Next
                    POItemEdit.Item(e.ColumnIndex, e.RowIndex).Value = str
                End If
        End Select
    End Sub

    Private Sub ToggleEditOrDeleteItem(sender As System.Object, e As System.EventArgs) Handles EditMenuItem1.Click
        If POItemEdit.CurrentCell Is Nothing Then Return
        ' The Tag holds the menu mode. At 0 the first click switches to mode 1 and toggles edit
        ' mode; in mode 1 a click asks before removing the current item.
        If EditMenuItem1.Tag = 0 Then
            EditMenuItem1.Tag = 1
            EditMenuItem1.Text = "&Edit"
            ToggleItemEditMode(Me, New System.EventArgs)
        Else
            If MsgBox("Do you want to remove this item from purchase order?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then POItemBindingSource.RemoveCurrent()
        End If
    End Sub

    Private Sub OnGridSelecting(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles EditMenu.Opening
        If POItemEdit.CurrentCell Is Nothing Then Return
        ' In mode 1 the whole row is highlighted as the menu opens, so the user can see which item
        ' would be removed.
        If EditMenuItem1.Tag = 1 Then
            POItemEdit.Rows(POItemEdit.CurrentCell.RowIndex).Selected = True
        End If
    End Sub

    Private Sub HandleItemKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ShippingTextBox.KeyPress
        ' A True result marks the key as handled, and the keystroke is discarded.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub OnShippingLeave(sender As Object, e As System.EventArgs) Handles ShippingTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(ShippingTextBox)
    End Sub

    Private Sub OnNotesChanged(sender As Object, e As System.EventArgs) Handles ShippingTextBox.TextChanged

    End Sub

    Private Function GetItemDescription(ByVal RetailID As Integer) As String
        ' Returns "" when no Retail row matches; looks up SolvaRex1, not SolvaRex.
        GetItemDescription = ""
        Dim rs() As SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Retail_ID = " & CStr(RetailID))
        If rs.Length > 0 Then GetItemDescription = rs(0).Description
    End Function

    Private Function GetItemPartNumber(ByVal RetailID As Integer) As String
        ' Same lookup as GetItemDescription, but returns Part_Number.
        GetItemPartNumber = ""
        Dim rs() As SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Retail_ID = " & CStr(RetailID))
        If rs.Length > 0 Then GetItemPartNumber = rs(0).Part_Number
    End Function

    Private Sub OnPOItemPositionChanged(sender As Object, e As System.EventArgs) Handles POItemBindingSource.CurrentChanged
        ' Writing Description and Part_Number below goes back into the current row, and this flag
        ' stops that from re-entering the lookup.
        If _isLookingUpItem Then Return
        If POItemBindingSource.Current Is Nothing Then Return
        ' Rows with no retail item chosen yet are left alone.
        If IsDBNull(POItemBindingSource.Current("Retail_ID")) Then Return
        _isLookingUpItem = True
        POItemBindingSource.Current("Description") = GetItemDescription(POItemBindingSource.Current("Retail_ID"))
        POItemBindingSource.Current("Part_Number") = GetItemPartNumber(POItemBindingSource.Current("Retail_ID"))
        _isLookingUpItem = False
        ' The order total is recalculated after each item lookup.
        UpdateAmountTextBox(Me, New System.EventArgs)
    End Sub

    Private Sub OnDetailsLoad(sender As System.Object, e As System.EventArgs) Handles POItemBindingSource.CurrentItemChanged

    End Sub

    Private Sub UpdateAmountTextBox(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        ' Also called directly after item lookups, so it must cope with having no current order.
        If POBindingSource.Current Is Nothing Then Return
        AmountTextBox.Text = Format(CalculateOrderTotal(POBindingSource.Current("PO_ID")), "0.00")
    End Sub

    Private Sub SavePOItems(sender As System.Object, e As System.EventArgs) Handles PrintBarcodesToolStripMenuItem.Click
        POBindingSource.EndEdit()
        POItemBindingSource.EndEdit()
        ' With no items there is nothing to save or label.
        If POItemBindingSource.Count = 0 Then Exit Sub

        ' GetChanges returns Nothing when nothing is pending, so the adapter runs only when POItem
        ' has added, changed or deleted rows.
        If SolvaRex.POItem.GetChanges IsNot Nothing Then
            If SolvaRex.POItem.GetChanges.Rows.Count > 0 Then POItemDataAdapter.Update(SolvaRex)
        End If

        Dim BarcodeForm As New BarcodePrintForm
        ' Pending item changes are written before the barcode form opens.
        BarcodeForm.ShowDialog()
    End Sub

#End Region

End Class
End Namespace
