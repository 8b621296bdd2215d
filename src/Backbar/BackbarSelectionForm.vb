' A dialog that loads retail rows into a grid, lets the user tick rows and enter counts, and on OK
' copies the qualifying rows into _selectedItems. Load picks its query from _isFiltered, clears
' every row's Backbar flag and QtyonHand, then merges the rows into SolvaRex1, which the OK
' handler reads. Two text boxes jump the grid to the first Item_Num or Description starting with
' the typed text. Callers set _isFiltered before showing the form and read _selectedItems after an
' OK result.
Namespace Backbar
Public Class BackbarSelectionForm
	Public Sub New()
		_isFiltered = False
		Me.InitializeComponent()
	End Sub

    ''' <summary>
    ''' When True, Load fetches every Retail row. When False, it fetches only rows whose backbar and
    ''' ManageStock are true.
    ''' </summary>
    Public _isFiltered As Boolean
	
	
	''' <summary>
	''' Stays Nothing if no row qualifies on OK, so callers must check for Nothing.
	''' </summary>
	Friend _selectedItems() As Utilities.AppointmentUtilities.Tally
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		'collect the chosen items into the selection array
		For Each RetRow As SolvaRex.SolvaRexDataSet.RetailRow In Me.SolvaRex1.Retail
			' A row is kept only if it is ticked, has a non-null ManageStock and has a positive
			' QtyonHand.
			If RetRow.Backbar = True Then
				If RetRow.IsManageStockNull = False Then
					If RetRow.QtyonHand > 0 Then
						Dim newrecord As Utilities.AppointmentUtilities.Tally = Nothing
						' The Tally fields are reused, so readers get Retail_ID in Quantity and
						' the on-hand count in Visits.
						newrecord.Quantity = RetRow.Retail_ID
						newrecord.Balance = RetRow.WholesaleCost
						newrecord.Subtotal = RetRow.Cost
						newrecord.Visits = RetRow.QtyonHand
						If _selectedItems Is Nothing Then
							' ReDim on Nothing makes a one-element array. Otherwise the array
							' grows by one, for example from 2 elements to 3, and the new row goes
							' in the last slot.
							ReDim Preserve _selectedItems(0)
						Else
							ReDim Preserve _selectedItems(_selectedItems.Length)
						End If
						_selectedItems(_selectedItems.Length - 1) = newrecord
					End If
				End If
			End If
		Next

		Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

	Private Sub RetailList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		Me.TextBox2.Focus()
	End Sub

	Private Sub RetailList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim data As SolvaRex.SolvaRexDataSet
		data = New SolvaRex.SolvaRexDataSet
		If _isFiltered = True Then
			Me.ItemAdapter.SelectCommand.CommandText = "SELECT * From Retail"
			Me.Text = "All Products Retail Items"
		Else
			Me.ItemAdapter.SelectCommand.CommandText = "Select *  from Retail where backbar =true  and ManageStock = true"
		End If

		Me.ItemAdapter.Fill(data)
		For Each d As SolvaRex.SolvaRexDataSet.RetailRow In data.Retail
			' Zeroing these fields means every row starts unticked with no count, so OK only picks
			' rows the user changed.
			d.Backbar = False
			d.QtyonHand = 0
		Next
		Me.SolvaRex1.Merge(data.Retail)
		Me.TextBox2.Focus()
	End Sub

	Private Sub RetailList_Cellchecked(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles RetailC1FlexGrid.CellChecked
		' Unticking zeroes Cost. Ticking a row whose Cost is 0 sets it to 1 and opens the editor
		' on column 3.
		If (Me.RetailC1FlexGrid.GetData(e.Row, e.Col) = False) Then
			If Me.RetailC1FlexGrid.GetData(e.Row, "Cost") <> 0 Then
				Me.RetailC1FlexGrid.SetData(e.Row, "Cost", 0)
			End If
		Else

			If (Me.RetailC1FlexGrid.GetData(e.Row, "Cost") = 0) Then
				Me.RetailC1FlexGrid.SetData(e.Row, "Cost", 1)
				Me.RetailC1FlexGrid.StartEditing(e.Row, 3)
			End If

		End If

	End Sub

	Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
		' The Nothing check must come first, because the next test reads SortColumn.Name.
		If Me.RetailC1FlexGrid.SortColumn Is Nothing Then
			Me.RetailC1FlexGrid.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Item_Num").Index)
		End If
		If Me.RetailC1FlexGrid.SortColumn.Name <> "Item_Num" Then
			Me.RetailC1FlexGrid.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Item_Num").Index)
		End If
		' Quotes are doubled for the filter literal and the trailing % makes a prefix match. For
		' example, "AB" finds "AB12".
		Dim foundRows() As SolvaRex.SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Item_Num like '" & Utilities.AppointmentUtilities.EscapeLikeText(Me.TextBox2.Text.Replace("'", "''")) & "%'", "Item_Num")
		If foundRows.Length > 0 Then
			' Find returns -1 when the value is not in the binding list, and the position is then
			' left alone.
			Dim nFound As Integer = Me.RetailBindingSource.Find("Item_Num", foundRows(0)("Item_Num"))
			If nFound > -1 Then
				Me.RetailBindingSource.Position = nFound
				' Errors from scrolling the grid are ignored, so a failed scroll does not
				' interrupt typing.
				Try
					Me.RetailC1FlexGrid.TopRow = Me.RetailC1FlexGrid.Row
					Me.RetailC1FlexGrid.Select(Me.RetailC1FlexGrid.Row, 0)
				Catch ex As Exception

				End Try
			End If
		End If

	End Sub

	Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
		If Me.RetailC1FlexGrid.SortColumn Is Nothing Then
			Me.RetailC1FlexGrid.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Description").Index)
		End If
		If Me.RetailC1FlexGrid.SortColumn.Name <> "Description" Then
			Me.RetailC1FlexGrid.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Description").Index)
		End If
		Dim foundRows() As SolvaRex.SolvaRexDataSet.RetailRow = SolvaRex1.Retail.Select("Description like '" & Utilities.AppointmentUtilities.EscapeLikeText(Me.TextBox1.Text.Replace("'", "''")) & "%'", "Description")

		If foundRows.Length > 0 Then
			' This works the same way as the Item_Num search, but on Description.
			Dim nFound As Integer = Me.RetailBindingSource.Find("Description", foundRows(0).Description)
			If nFound > -1 Then
				Me.RetailBindingSource.Position = nFound

				Try

					Me.RetailC1FlexGrid.TopRow = Me.RetailC1FlexGrid.Row
					Me.RetailC1FlexGrid.Select(Me.RetailC1FlexGrid.Row, 0)
				Catch ex As Exception

				End Try

			End If
		End If

	End Sub

	Private Sub RetailId_Click(sender As Object, e As EventArgs) Handles RetailC1FlexGrid.Click

	End Sub


End Class
End Namespace
