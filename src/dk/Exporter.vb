' A Windows Forms screen for maintaining retail stock items. EmpAdapter loads the items into
' SolvaRex1, while mfgAdapter and VendorAdapter fill lookup data (manufacturers, active vendors,
' categories) into SolvaRex2, with VendorAdapter's query text changed before each fill. Edits
' reach the database through EmpAdapter.Update, both on OK and whenever the current row changes
' while changes are pending. Deletions run a direct DELETE command and then reload the whole set.
' The AddingNew flag is set by the add paths and cleared by PositionChanged; it decides whether
' the part number box stays editable and which duplicate check runs when that box loses focus.
Imports System.Data.OleDb
Imports SolvaRex
Imports Utilities
Imports Session

Namespace dk
Public Class Exporter
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True from an add request until the next position change. While set,
    ''' Part_NumberTextBox_LostFocus checks the typed part number with id 0 instead of the current
    ''' row's id.
    ''' </summary>
    Dim AddingNew As Boolean = False

    ''' <summary>
    ''' The access check runs first; when it fails the form closes before any data is loaded.
    ''' </summary>
    Private Sub Retail_Maint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
        Else

            PurchaseOrdersToolStripMenuItem.Visible = AppState.IsExpanded OrElse AppState.IsHidden
            Me.EmpAdapter.Fill(Me.SolvaRex1)
            Me.mfgAdapter.Fill(Me.SolvaRex2)

            ' mfgAdapter fills SolvaRex2.Retail only with the distinct MFG values. They are
            ' copied into the combo list, and the table is then cleared so no retail data stays in
            ' SolvaRex2.
            For Each item As SolvaRexDataSet.RetailRow In SolvaRex2.Retail.Rows
                MFGComboBox.Items.Add(item.MFG)
            Next
            SolvaRex2.Retail.Clear()
            ' The command text is set explicitly because the same adapter's query is replaced by
            ' the category query below, and both later reload paths reset it the same way.
            Me.VendorAdapter.SelectCommand.CommandText = "SELECT * FROM Vendor WHERE Inactive = False ORDER BY Name;"
            Me.VendorAdapter.Fill(Me.SolvaRex2)

            ' VendorAdapter also loads categories; the vendor list sets its query again before refilling.
            Me.VendorAdapter.SelectCommand.CommandText = "SELECT RetailCategory_UID, RetailCategory FROM RetailCategory"
            Me.VendorAdapter.Fill(SolvaRex2.RetailCategory)

            ' Retail rows carry only RetailCategory_UID, so each row gets its category name copied
            ' from SolvaRex2. A UID of 0 is skipped, and a UID with no matching category leaves
            ' the column as loaded. Example: UID 4 with a category row 4 named "Hair" sets
            ' RetailCategory to "Hair". Appending "" turns a DBNull name into an empty string.
            For Each item As SolvaRexDataSet.RetailRow In Me.SolvaRex1.Retail.Rows
                If item.RetailCategory_UID <> 0 Then
                    Dim categoryRows() As DataRow = SolvaRex2.RetailCategory.Select("RetailCategory_UID = " & item.RetailCategory_UID)
                    If categoryRows.Length > 0 Then
                        item.RetailCategory = categoryRows(0)("RetailCategory") & ""
                    End If
                End If
            Next
            ' With no items at all, a new row is started so the detail tab has a record to edit;
            ' this raises AddingNew, which unlocks the part number.
            If SolvaRex1.Retail.Rows.Count = 0 Then
                Me.RetailBindingSource.AddNew()
            End If
            TabControl1.SelectedIndex = 1
            InactiveCheckBox.Visible = True
            BarcodeLabelsToolStripMenuItem.Visible = AppState.IsExpanded OrElse AppState.IsHidden

        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Requires a non-blank part number. EndEdit pushes the bound controls' pending edits into
    ''' SolvaRex1 before Update sends the Retail table's changes. A failure is shown in a message,
    ''' and the form stays open either way.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Part_NumberTextBox.Text.Trim.Length = 0 Then
            MsgBox("Please enter an item number.")
            Part_NumberTextBox.ReadOnly = False
            Part_NumberTextBox.Focus()
            Exit Sub
        End If
        Me.RetailBindingSource.EndEdit()
        Dim EmpResults As Integer
        Try
            EmpResults = Me.EmpAdapter.Update(Me.SolvaRex1, "Retail")
        Catch ex As Exception
            MsgBox("Failure: " & ex.Message)
        End Try
    End Sub

    Private Sub RetailDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RetailDataGridView.CellDoubleClick
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' For tier 0, a table already holding more than 300 rows blocks the add: the reminder is shown
    ''' and the form closes. Example: 301 rows blocks it, 300 does not. Otherwise the navigator's
    ''' own add runs, which raises the binding source's AddingNew.
    ''' </summary>
    Private Sub ToolStripButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        If AppState.Tier = 0 Then
            If SolvaRex1.Retail.Rows.Count > 300 Then
                Dim MessageForm As New Dialogs8.ReminderForm
                MessageForm.MessageLabel.Text = "CASHIERS ARE LIMITED IN HOW MANY PRODUCTS THEY CAN ENTER."
                MessageForm.MessageLabel.Visible = True
                MessageForm.ShowDialog()
                Me.Close()
                Exit Sub
            End If
        End If
        'Add New button IS pressed
        TabControl1.SelectedIndex = 1

        Part_NumberTextBox.ReadOnly = False
        AddingNew = True
    End Sub

    ''' <summary>
    ''' Deletes the current row by Retail_ID directly in the database rather than through the data
    ''' set, then reloads SolvaRex1. Binding is suspended while the set is cleared and refilled so
    ''' the bound controls do not follow the empty table. The connection is opened if needed and
    ''' left open.
    ''' </summary>
    Private Sub PurgeRecord()
        If Not OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Open()
        Dim selectSQLStr As String = "DELETE FROM Retail WHERE Retail_ID = ?"
        Dim SelectCmd As New OleDbCommand(selectSQLStr, OleDbConnection1)
        ' OleDb binds "?" placeholders by position, so the parameter name here has no effect on
        ' matching.
        SelectCmd.Parameters.AddWithValue("Retail_ID", RetailBindingSource.Current("Retail_ID"))
        SelectCmd.ExecuteNonQuery()
        RetailBindingSource.SuspendBinding()
        SolvaRex1.Clear()
        Me.EmpAdapter.Fill(Me.SolvaRex1)
        RetailBindingSource.ResumeBinding()
        Me.RetailBindingNavigator.BindingSource = Me.RetailBindingSource
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not AppointmentUtilities.CheckScreenAccess("Retail", Nothing) Then
            Exit Sub
        End If
        ' Only Yes deletes; No and Cancel leave the record. The access check here uses the fixed
        ' screen name "Retail", not the form's name.
        If MsgBox("Are you sure that you want to remove this IEM? This can not be undone", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            PurgeRecord()
        End If

    End Sub

    Private Sub RetailDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RetailDataGridView.CellContentClick

    End Sub


    ''' <summary>
    ''' The grid's own row removal is always cancelled. On Yes, the row disappears through
    ''' PurgeRecord's delete and reload instead; on No or Cancel the row stays.
    ''' </summary>
    Private Sub RetailDataGridView_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles RetailDataGridView.UserDeletingRow
        If MsgBox("Are you sure that you want to remove this IEM? This can not be undone", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            PurgeRecord()
            e.Cancel = True
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub RetailBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles RetailBindingSource.AddingNew
        Part_NumberTextBox.ReadOnly = False
        AddingNew = True
    End Sub


    ''' <summary>
    ''' Autosave on navigation. If the Retail table has pending changes and the part number is
    ''' filled in, the edit is committed and saved. A blank part number prompts the user and returns
    ''' early, which also skips the three calls at the end. Those calls pass the markup, wholesale
    ''' and cost boxes to IncrementLateBoundValue, the same helper their LostFocus handler uses.
    ''' </summary>
    Private Sub RetailBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RetailBindingSource.CurrentChanged
        If Me.SolvaRex1.Retail.GetChanges Is Nothing Then

        Else
            If Me.SolvaRex1.Retail.GetChanges().Rows.Count > 0 Then

                If Part_NumberTextBox.Text.Trim.Length = 0 Then
                    MsgBox("Please enter an item number.")
                    Part_NumberTextBox.ReadOnly = False
                    Part_NumberTextBox.Focus()
                    Exit Sub
                End If
                Me.RetailBindingSource.EndEdit()

                Dim EmpResults As Integer = Me.EmpAdapter.Update(Me.SolvaRex1, "Retail")
            End If
        End If
        AppointmentUtilities.IncrementLateBoundValue(MarkupTextBox)
        AppointmentUtilities.IncrementLateBoundValue(WholesaleCostTextBox)
        AppointmentUtilities.IncrementLateBoundValue(CostTextBox)
    End Sub

    ''' <summary>
    ''' Enter (character 13) moves focus as Tab would in every control except NotesTextBox, which
    ''' keeps Enter as typed text.
    ''' </summary>
    Private Sub Retail_Maint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If Me.ActiveControl.Name = "NotesTextBox" Then
            Else
                e.Handled = True
                Me.ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps Enter to Tab as well, but without the NotesTextBox exception that the KeyPress handler
    ''' makes.
    ''' </summary>
    Private Sub Retail_Maint_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        If e.KeyValue = Keys.Enter Then Me.ProcessDialogKey(Keys.Tab)
    End Sub

    Private Sub DescriptionLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub NotesTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesTextBox.TextChanged

    End Sub

    Private Sub CostTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CostTextBox.KeyPress
        ' Handled takes the helper's result, so a True return discards the typed key; the money
        ' boxes below use the same call and arguments.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, True)
    End Sub

    Private Sub WholesaleCostTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles WholesaleCostTextBox.KeyPress, MarkupTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, True)
    End Sub

    ''' <summary>
    ''' The quantity and reorder boxes use exactly the same key filter and arguments as the money
    ''' boxes.
    ''' </summary>
    Private Sub Numbers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles QtyonHandTextBox.KeyPress, ReorderTextBox.KeyPress, MinTextBox.KeyPress, MaxTextBox.KeyPress
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, True)
    End Sub

    ''' <summary>
    ''' Runs the same helper CurrentChanged applies to these three boxes, once for whichever box
    ''' lost focus.
    ''' </summary>
    Private Sub CostTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CostTextBox.LostFocus, WholesaleCostTextBox.LostFocus, MarkupTextBox.LostFocus

        AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub

    Private Sub CostTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' SolvaRex1 is refilled after the dialog whatever its result, without being cleared first.
    ''' </summary>
    Private Sub PurchaseOrdersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseOrdersToolStripMenuItem.Click
        Dim x As New PurchaseOrders.PurchaseOrderForm
        x.ShowDialog()
        Me.EmpAdapter.Fill(Me.SolvaRex1)
    End Sub

    ''' <summary>
    ''' After the vendor dialog, the Vendor table is cleared and reloaded with active vendors only.
    ''' Moving forward and then back to the saved position raises the binding source's change
    ''' events, which also runs the autosave in CurrentChanged. On the last row MoveNext has nowhere
    ''' to go.
    ''' </summary>
    Private Sub VendorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendorsToolStripMenuItem.Click
        Dim x As New VendorContacts.VendorForm
        Dim position As Integer = RetailBindingSource.Position
        x.ShowDialog()
        SolvaRex2.Vendor.Clear()
        Me.VendorAdapter.SelectCommand.CommandText = "SELECT * FROM Vendor WHERE Inactive = False ORDER BY Name;"
        Me.VendorAdapter.Fill(Me.SolvaRex2)
        RetailBindingSource.MoveNext()
        RetailBindingSource.Position = position
    End Sub

    Private Sub MinLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Items are reloaded only when the receiving dialog returns OK.
    ''' </summary>
    Private Sub ReceiveInventoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiveInventoryToolStripMenuItem.Click
        Dim x As New PurchaseOrders2.ReceiveItemsForm
        If x.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.EmpAdapter.Fill(Me.SolvaRex1)
        End If
    End Sub

    Private Sub BarcodeLabelsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarcodeLabelsToolStripMenuItem.Click
        Dim x As New App.Barcodes.BarcodePrintForm
        x.ShowDialog()
    End Sub

    ''' <summary>
    ''' Records back-bar usage. An employee must be chosen (a nonzero id), then items from a
    ''' filtered back-bar picker. Each selected Tally becomes a new BackBarTxnLine row, and
    ''' ApplyPayment is called once per item. The new rows are saved together by the single Update
    ''' at the end, whose insert command comes from the command builder over the SELECT.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim employeeForm As New App.Employees3.EmployeeSelectionForm
        Dim empId As Integer = 0
        If employeeForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then empId = employeeForm.SelectedEmployeeId
        If empId <> 0 Then
            Dim backbarForm As New Global.Backbar.BackbarSelectionForm
            backbarForm._isFiltered = True
            If backbarForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If backbarForm._selectedItems Is Nothing Then
                    Exit Sub
                End If
                Dim lineData As New SolvaRexDataSet
                Dim lineAdapter As New OleDbDataAdapter("SELECT * FROM BackBarTxnLine", AppState.SecondaryConnection)
                Dim lineBuilder As New OleDbCommandBuilder(lineAdapter)
                lineAdapter.Fill(lineData)
                ' Field mapping: Quantity supplies Retail_ID and ApplyPayment's first argument (as
                ' text), Visits the quantity, Subtotal the cost and Balance the wholesale cost.
                ' TxnID and TxnLineID are always 0.
                For Each item As AppointmentUtilities.Tally In backbarForm._selectedItems
                    Dim line As SolvaRexDataSet.BackBarTxnLineRow = lineData.BackBarTxnLine.NewBackBarTxnLineRow()
                    line.TxnDate = Now
                    line.Emp_ID = empId
                    line.TxnID = 0
                    line.TxnLineID = 0
                    line.Retail_ID = item.Quantity
                    line.Qty = item.Visits
                    line.Cost = item.Subtotal
                    line.WholesaleCost = item.Balance
                    lineData.BackBarTxnLine.AddBackBarTxnLineRow(line)
                    AppointmentUtilities.ApplyPayment(CStr(item.Quantity), item.Visits, True)
                Next
                lineAdapter.Update(lineData.BackBarTxnLine)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the part number of an existing item; its LostFocus check then runs with that item's
    ''' own Retail_ID.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Part_NumberTextBox.ReadOnly = False
        Part_NumberTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Normal navigation locks the part number. After an add, the first position change (the move
    ''' to the new row) clears the flag instead and leaves the box editable.
    ''' </summary>
    Private Sub RetailBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RetailBindingSource.PositionChanged
        If Not AddingNew Then
            Part_NumberTextBox.ReadOnly = True
        Else
            AddingNew = False
        End If
    End Sub

    Private Sub VendorComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendorComboBox.SelectedIndexChanged

    End Sub

    Private Sub MinTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinTextBox.TextChanged

    End Sub

    Private Sub MFGCombo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MFGComboBox.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Me.ProcessDialogKey(Keys.Tab)
        End If
    End Sub

    Private Sub MFGComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MFGComboBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' New items are checked with id 0. An unlocked existing item is checked with its Retail_ID
    ''' read from the text box. A locked box is not checked. On failure, focus returns to the box.
    ''' </summary>
    Private Sub Part_NumberTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Part_NumberTextBox.LostFocus
        'check to see if the part number exists already
        If AddingNew Then
            If Not AppointmentUtilities.AllRetailIdsMatch(Part_NumberTextBox.Text.Trim, 0) Then
                MsgBox("This part number has already been used.")
                Part_NumberTextBox.Focus()
            End If
            Exit Sub
        End If

        If Part_NumberTextBox.ReadOnly Then
        Else
            If Not AppointmentUtilities.AllRetailIdsMatch(Part_NumberTextBox.Text.Trim, CInt(Retail_IDTextBox.Text)) Then
                MsgBox("This part number has already been used.")
                Part_NumberTextBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefix search on Part_Number. Quotes are doubled and LIKE characters escaped before building
    ''' the filter, and matches come back ordered by part number. The grid is sorted on the same
    ''' column so that Find returns the position in that sorted order. Example: typing "AB" selects
    ''' the lowest part number starting with "AB". An empty box does nothing.
    ''' </summary>
    Private Sub DescSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SNSearch.TextChanged
        If SNSearch.Text.Trim.Length = 0 Then Exit Sub
        Dim aList() As SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Part_Number LIKE '" & AppointmentUtilities.EscapeLikeText(SNSearch.Text.Replace("'", "''")) & "%'", "Part_Number")
        If aList.Length > 0 Then
            If Not RetailDataGridView.SortedColumn Is DataGridViewTextBoxColumn2 Then
                RetailDataGridView.Sort(DataGridViewTextBoxColumn2, System.ComponentModel.ListSortDirection.Ascending)
            End If
            Dim index As Integer = RetailBindingSource.Find("Part_Number", aList(0).Part_Number)
            If index > -1 Then
                RetailBindingSource.Position = index
                RetailBindingSource.ResetItem(index)
            End If
        End If
    End Sub

    Private Sub DescSearch_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescSearch.TextChanged
        If DescSearch.Text.Trim.Length = 0 Then Exit Sub
        ' Same pattern as the part number search, but on Description, with the typed text
        ' upper-cased before filtering.
        Dim aList() As SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Description LIKE '" & AppointmentUtilities.EscapeLikeText(DescSearch.Text.ToUpper.Replace("'", "''")) & "%'", "Description")
        If aList.Length > 0 Then
            If Not RetailDataGridView.SortedColumn Is DataGridViewTextBoxColumn3 Then
                RetailDataGridView.Sort(DataGridViewTextBoxColumn3, System.ComponentModel.ListSortDirection.Ascending)
            End If
            Dim index As Integer = RetailBindingSource.Find("Description", aList(0).Description)
            If index > -1 Then
                RetailBindingSource.Position = index
                RetailBindingSource.ResetItem(index)
                Try

                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern on the Vendor column, with the grid sorted by the Vendor grid column before
    ''' Find.
    ''' </summary>
    Private Sub VendSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendSearch.TextChanged
        If VendSearch.Text.Trim.Length = 0 Then Exit Sub
        Dim aList() As SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Vendor LIKE '" & AppointmentUtilities.EscapeLikeText(VendSearch.Text.ToUpper.Replace("'", "''")) & "%'", "Vendor")
        If aList.Length > 0 Then
            If Not RetailDataGridView.SortedColumn Is Vendor Then
                RetailDataGridView.Sort(Vendor, System.ComponentModel.ListSortDirection.Ascending)
            End If
            Dim index As Integer = RetailBindingSource.Find("Vendor", aList(0).Vendor)
            If index > -1 Then
                RetailBindingSource.Position = index
                RetailBindingSource.ResetItem(index)
                Try

                Catch ex As Exception
                End Try
            End If
        End If
    End Sub


    Private Sub WholesaleCostTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WholesaleCostTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' Cost = wholesale × (100 + markup) / 100, shown as currency. The leading "0" lets an empty
    ''' box convert to zero. Example: wholesale 10 and markup 50 give 10 × 150 / 100 = 15, shown as
    ''' "$15.00".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CostTextBox.Text = Format(CDec("0" & WholesaleCostTextBox.Text) * (100 + CDec("0" & MarkupTextBox.Text)) / 100, "$#,##0.00")
    End Sub

    ''' <summary>
    ''' After the items dialog, reloads SolvaRex1 the same way PurgeRecord does: binding suspended,
    ''' set cleared and refilled, navigator rebound.
    ''' </summary>
    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        Dim x As New RetailStock.RetailItemsForm
        x.ShowDialog()
        Me.RetailBindingSource.SuspendBinding()
        Me.SolvaRex1.Clear()
        Me.EmpAdapter.Fill(Me.SolvaRex1)
        Me.RetailBindingSource.ResumeBinding()
        Me.RetailBindingNavigator.BindingSource = Me.RetailBindingSource
    End Sub

    ''' <summary>
    ''' Does nothing without a current row. Otherwise the dialog's TxnId receives the current item's
    ''' Retail_ID, and its label shows the part number and description.
    ''' </summary>
    Private Sub btnSalesHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesHistory.Click
        If RetailBindingSource.Current Is Nothing Then
            Exit Sub
        End If
        Dim frm As New App.TransactionLines.TransactionLinesForm
        frm.TxnId = CInt(RetailBindingSource.Current("Retail_ID"))
        frm.Label1.Text = RetailBindingSource.Current("Part_Number") & ": " & RetailBindingSource.Current("Description")
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Categories are reloaded only on OK. The category query is set again because VendorAdapter's
    ''' command text may still hold the vendor query.
    ''' </summary>
    Private Sub ManageCategoriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageCategoriesToolStripMenuItem.Click
        Dim x As New RetailCategories.RetailCategoryForm
        If x.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Me.RetailCategoryBindingSource.EndEdit()
            RetailCategoryBindingSource.SuspendBinding()
            SolvaRex2.RetailCategory.Clear()
            Me.VendorAdapter.SelectCommand.CommandText = "SELECT RetailCategory_UID, RetailCategory FROM RetailCategory"
            Me.VendorAdapter.Fill(Me.SolvaRex2.RetailCategory)
            RetailCategoryBindingSource.ResumeBinding()
        End If
    End Sub
End Class
End Namespace
