' Edits services and their dependent records: the service row itself, its package parts, four
' service price levels and a price row per employee. A save starts at the OK click, or at a change
' of current row when the Service table has pending edits, and runs through SaveService.
' SaveService writes the Service table, lets EmpAdapter_RowUpdated swap a new row's temporary key
' for the database one, then calls SaveAllChanges and reloads the details. Moving to another
' service first saves the child tables still loaded for the old one, then lets LoadServiceDetails
' replace them. Package parts are shown in PackageList, each item linked to its PackagePart row by
' an integer Tag handed out from _nextPackageTag, and at save the list order becomes the Sequence
' column. _isLoading is set around loads and seeding so the checkbox, list and text-box handlers
' ignore the changes these cause, and _currentServiceId holds the service key that parts are saved
' under.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Utilities
Imports DataAccess
Imports Session
Imports SolvaRex

Namespace App.Services
Partial Public Class ServiceEditForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Also called from RefreshRowColorsAndUnitPrice with btnOK as sender. The order matters: the
    ''' service row is written before its child tables, so a new service's key is known before its
    ''' parts and prices are saved.
    ''' </summary>
    Private Sub SaveService(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' With no service left (the last one deleted) there is nothing to save.
        If Me.ServiceBindingSource.Current IsNot Nothing AndAlso Not IsDBNull(Me.ServiceBindingSource.Current("Service_Number")) Then
            ' Trim makes a number of only spaces count as empty, so "   " gets the prompt and
            ' nothing is saved.
            If Me.ServiceBindingSource.Current("Service_Number").Trim.Length = 0 Then
                MsgBox("Please enter a Service Number.")
                Service_NumberTextBox.Focus()
            Else
                ' The package duration is the sum of its parts, for example 15 + 15 + 15 = 45.
                ' This runs before the Try, so a list tag with no matching Tag row throws out of
                ' the handler.
                If Me.IsPackageCheckBox.Checked Then
                    Dim dur As Integer = 0
                    ' The sum runs over the list items rather than the table rows, so only parts
                    ' still shown in the list count toward the total.
                    For Each li As ListViewItem In PackageList.Items
                        Dim ps As SolvaRexDataSet.PackagePartRow() = Me.PackageDS.PackagePart.Select("Tag=" & CStr(li.Tag))
                        dur += ps(0).Duration
                    Next
                    ' The total goes into the box before EndEdit below, so it is committed along
                    ' with the other edits of the current row.
                    Me.DurationTextBox.Text = dur
                End If

                ' EndEdit commits the edit in progress into the Service table, and without it
                ' GetChanges would not see the typed values.
                Me.ServiceBindingSource.EndEdit()
                Try
                    ' GetChanges returns Nothing when the table has no pending changes, so the
                    ' adapter is called only when there is something to send.
                    If Not SolvaRex1.Service.GetChanges Is Nothing Then
                        If SolvaRex1.Service.GetChanges.Rows.Count > 0 Then
                            Me.EmpAdapter.Update(SolvaRex1, "Service")
                        End If
                    End If
                    ' For a new service, RowUpdated has already replaced the temporary key in
                    ' _currentServiceId by this point, and the parts saved next pick up that key.
                    SaveAllChanges()
                    ' Reads Service_ID from the row after the update, so for an inserted service
                    ' the reload uses the database key.
                    LoadServiceDetails(Me.ServiceBindingSource.Current.item("Service_ID"))
                    If Not AppState.CurrentSession Is Nothing Then
                        AppState.CurrentSession.RefreshCalendar()
                    End If
                Catch ex As Exception
                    MsgBox("Error occured when updating record")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only clicks in the Colorset column act. The dialog opens on the picture box colour, not the
    ''' row's own colour, and a cancelled dialog leaves the row unchanged.
    ''' </summary>
    Private Sub PickCellColor(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServiceDataGridView.CellContentClick
        If e.ColumnIndex = ServiceDataGridView.Columns("Colorset").Index Then
            Me.ColorDialog1.Color = Me.PictureBox1.BackColor
            If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim ServiceColor As Color = Me.ColorDialog1.Color
                ' The colour is stored as a signed ARGB integer. Writing the Color cell also
                ' raises CellValueChanged, so UpdateCellColor repaints the same swatch.
                ServiceDataGridView.Item(ServiceDataGridView.Columns("Color").Index, e.RowIndex).Value = ServiceColor.ToArgb
                ServiceDataGridView.Item(ServiceDataGridView.Columns("Colorpix").Index, e.RowIndex).Style.BackColor = ToDisplayColor(ServiceDataGridView.Item(ServiceDataGridView.Columns("Color").Index, e.RowIndex).Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab index 1 is the tab that ResetColorTab also selects for a new service.
    ''' </summary>
    Private Sub ShowPackageTab(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServiceDataGridView.CellDoubleClick
        TabControl1.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Builds a suggested number from the row whose Service_ID is 0: "41" gives "42". A non-numeric
    ''' number, or no such row, gives "".
    ''' </summary>
    Private Function NextServiceNumber() As String
        Dim retval As String = ""
        Dim Svcs() As SolvaRexDataSet.ServiceRow = Me.SolvaRex1.Service.Select("Service_ID=0")
        If Svcs.Length > 0 Then
            If IsNumeric(Svcs(0).Service_Number) Then
                retval = Format(CInt(Svcs(0).Service_Number) + 1)
            Else
                retval = ""
            End If
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Setting the text raises ColorTextBox.TextChanged, and through ApplyColorFromText the picture
    ''' box then turns blue as well.
    ''' </summary>
    Private Sub ResetColorTab(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        TabControl1.SelectedIndex = 1
        Me.ColorTextBox.Text = Drawing.Color.Blue.ToArgb
    End Sub
    Private Sub DeleteService()
        ' The database row is deleted first, then the matching local row is removed (not left as a
        ' pending delete that the next save would send again). Binding is suspended around it.
        If OleDbConnection1.State <> ConnectionState.Open Then OleDbConnection1.Open()

        Dim sqlr As String
        Dim OleDbRecord As OleDbCommand
        ' The key is read from the row: Mono's bound box still shows a new service's key from before its save.
        Dim id As String = Me.ServiceBindingSource.Current("Service_ID")
        sqlr = "DELETE * FROM [Service] WHERE [Service].[Service_ID]=?"

        OleDbRecord = New OleDbCommand(sqlr, OleDbConnection1)
        ' OleDb binds parameters by position to each "?", so the name given here is only a label.
        OleDbRecord.Parameters.AddWithValue("@Service_ID", CInt(id))
        OleDbRecord.ExecuteNonQuery()
        Me.ServiceBindingSource.EndEdit()
        Me.ServiceBindingSource.SuspendBinding()
        Dim choices() As SolvaRexDataSet.ServiceRow = Me.SolvaRex1.Service.Select("Service_ID=" + id)
        If choices.Length > 0 Then
            Me.SolvaRex1.Service.Rows.Remove(choices(0))
        End If
        Me.ServiceBindingSource.ResumeBinding()

        Me.ServiceBindingNavigator.BindingSource = Me.ServiceBindingSource
    End Sub
    ''' <summary>
    ''' The access check comes before the prompt; No and Cancel both leave the service in place.
    ''' </summary>
    Private Sub ConfirmDeleteService(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not AppointmentUtilities.CheckScreenAccess("DeleteSrv", Nothing) Then
            Exit Sub
        Else
            If MsgBox("Are you sure you want to delete this Service?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                DeleteService()
            End If

        End If
    End Sub

    ''' <summary>
    ''' The guard covers raises that come while the grid has no Color column, for example before its
    ''' columns are built.
    ''' </summary>
    Private Sub UpdateCellColor(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServiceDataGridView.CellValueChanged
        If ServiceDataGridView.Columns("Color") Is Nothing Then
            Exit Sub
        Else
            If e.ColumnIndex = ServiceDataGridView.Columns("Color").Index Then
                ServiceDataGridView.Item(ServiceDataGridView.Columns("Colorpix").Index, e.RowIndex).Style.BackColor = ToDisplayColor(ServiceDataGridView.Item(ServiceDataGridView.Columns("Color").Index, e.RowIndex).Value)
            End If
        End If
    End Sub

    Private Sub OnPanelPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ServiceDataGridView.Paint

    End Sub

    ''' <summary>
    ''' Cancel is set in both branches, so the grid never removes the row itself. Deletion only
    ''' happens through DeleteService, after the same access check as the Delete Service button.
    ''' </summary>
    Private Sub ConfirmRowDelete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles ServiceDataGridView.UserDeletingRow
        If AppointmentUtilities.CheckScreenAccess("DeleteSrv", Nothing) AndAlso MsgBox("Are you sure you want to delete this Service?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            DeleteService()
            e.Cancel = True
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by the move, add and delete buttons of both navigators, each of which also has
    ''' handlers of its own elsewhere in this class.
    ''' </summary>
    Private Sub OnEmptyHandlerOne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click, BindingNavigatorMoveFirstItem.Click, BindingNavigatorMovePreviousItem.Click, BindingNavigatorMoveLastItem.Click, BindingNavigatorAddNewItem.Click, BindingNavigatorAddNewItem1.Click, BindingNavigatorDeleteItem.Click
        ' Mono's navigator does not validate the focused box before it acts, as .NET's does: its typed value goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
    End Sub

    ''' <summary>
    ''' The default stays on the column once set, so later new rows get the same number until the
    ''' next add replaces it.
    ''' </summary>
    Private Sub SetNewServiceNumber(ByVal sender As System.Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles ServiceBindingSource.AddingNew
        If AppState.IsVoided Then
            Me.SolvaRex1.Service.Columns("Service_Number").DefaultValue = NextServiceNumber()
        End If
    End Sub

    ''' <summary>
    ''' With no pending Service changes nothing is saved here; edits only to parts or prices wait
    ''' for OK or a position change. Afterwards the unit price is derived: a prepaid rate of 100
    ''' over a quantity of 4 shows as 25 in currency format.
    ''' </summary>
    Private Sub RefreshRowColorsAndUnitPrice(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServiceBindingSource.CurrentChanged
        ' Mono raises this before the bound boxes show the service moved to; the package box is given its value before the save reads it.
        IsPackageCheckBox.DataBindings("Checked").ReadValue()
        ' Mono raises this also while binding is suspended (a delete's local row), where .NET does not: nothing is saved then.
        If Not SolvaRex1.Service.GetChanges Is Nothing AndAlso Not ServiceBindingSource.IsBindingSuspended Then
            If SolvaRex1.Service.GetChanges.Rows.Count > 0 Then
                ' Repaints the swatch of each grid row from its stored Color value before the
                ' save.
                For i As Integer = 0 To ServiceDataGridView.RowCount - 1
                    ServiceDataGridView.Item(Me.ServiceDataGridView.Columns("Colorpix").Index, i).Style.BackColor = ToDisplayColor(Me.ServiceDataGridView.Item(Me.ServiceDataGridView.Columns("Color").Index, i).Value)
                Next
            End If
            SaveService(Me.btnOK, e)

        End If

        AppointmentUtilities.IncrementLateBoundValue(Me.TaxRateTextBox)
        AppointmentUtilities.IncrementLateBoundValue(Me.PrepaidRateTextBox)
        ' Prefixing "0" turns an empty box into "0", so an empty quantity gives 0 and clears the
        ' unit price instead of failing to convert.
        If CInt("0" & Me.PrepaidQtyTextBox.Text) > 0 Then
            Me.tbPrepaidUnit.Text = Format((CDbl("0" & Me.PrepaidRateTextBox.Text) / CInt(Me.PrepaidQtyTextBox.Text)), "Currency")
        Else
            Me.tbPrepaidUnit.Text = ""
        End If
        Service_NumberTextBox.Focus()
    End Sub
    ''' <summary>
    ''' Each loader returns at once when Service_IDTextBox is empty, but _currentServiceId is set to
    ''' ID in any case, and it is set last.
    ''' </summary>
    Private Sub LoadServiceDetails(ByVal ID As Integer)

        LoadPackageAndPricing(ID)

        LoadServicePriceLevels(ID)
        LoadEmployeePriceLevels(ID)
        _currentServiceId = ID
    End Sub
    ''' <summary>
    ''' Numbers the parts from 1 in row order: three rows get tags 1, 2 and 3, and _nextPackageTag
    ''' ends at 4. Writing row.Tag makes rows look modified, so AcceptChanges clears that when the
    ''' table was unchanged before. Rows that were already pending, such as freshly seeded parts,
    ''' keep their state and are still inserted at save.
    ''' </summary>
    Private Sub LoadPackageList()
        _nextPackageTag = 1
        PackageList.Items.Clear()
        Dim blnAccept As Boolean = Me.PackageDS.PackagePart.GetChanges Is Nothing
        For Each row As SolvaRexDataSet.PackagePartRow In Me.PackageDS.PackagePart.Rows
            Dim li As New ListViewItem
            li.Tag = _nextPackageTag
            row.Tag = _nextPackageTag
            _nextPackageTag = _nextPackageTag + 1
            li.Text = row.Description
            li.SubItems.Add(row.Duration)
            If row.isbreak Then
                li.SubItems.Add("*")
            Else
                li.SubItems.Add("")
            End If
            PackageList.Items.Add(li)
        Next
        If blnAccept Then Me.PackageDS.PackagePart.AcceptChanges()
    End Sub
    ''' <summary>
    ''' Clearing first keeps parts of the previously loaded service from staying in the table. The
    ''' list is not rebuilt here; TogglePackagePanel calls LoadPackageList afterwards.
    ''' </summary>
    Private Sub FillPackageTable(ByVal ID As Integer)
        Dim SqlStr As String
        SqlStr = "SELECT * FROM PackagePart"
        SqlStr = SqlStr + " WHERE [Service_ID]=" + CStr(ID) + " ORDER BY Sequence"
        Me.PackageDS.PackagePart.Clear()

        Me.PackageDataAdapter.SelectCommand.CommandText = SqlStr

        Me.PackageDataAdapter.Fill(Me.PackageDS)


    End Sub
    ''' <summary>
    ''' Parts are fetched only when the current service is marked IsPackage; otherwise the table and
    ''' the list are left empty. _priceLevelIndex comes from the text box, not from ID, and CInt
    ''' throws on text that is not numeric.
    ''' </summary>
    Private Sub LoadPackageAndPricing(ByVal ID As Integer)

        If Service_IDTextBox.Text.Length = 0 Then
            Exit Sub
        Else
            PackageList.Items.Clear()

            _priceLevelIndex = CInt(Service_IDTextBox.Text)
            Dim SqlStr As String
            SqlStr = "SELECT * FROM PackagePart"
            SqlStr = SqlStr + " WHERE [Service_ID]=" + CStr(ID) + " ORDER BY Sequence"
            Me.PackageDS.PackagePart.Clear()
            If Me.ServiceBindingSource.Current.item("IsPackage") Then
                Me.PackageDataAdapter.SelectCommand.CommandText = SqlStr

                Me.PackageDataAdapter.Fill(Me.PackageDS)
            End If
            LoadPackageList()
            PackagePartBindingSource.ResetBindings(False)



        End If


    End Sub
    ''' <summary>
    ''' Parts first, then service price levels, then employee prices; each saver checks on its own
    ''' whether it has anything to write.
    ''' </summary>
    Private Sub SaveAllChanges()
        SavePackageSequences()
        SaveServicePriceLevels()
        SaveEmployeePrices()

    End Sub
    ''' <summary>
    ''' List order becomes Sequence: if the list shows tags 3, 1, 2, the rows tagged 3, 1 and 2 get
    ''' sequences 1, 2 and 3. Each list item needs a row with its tag, or part(0) fails.
    ''' </summary>
    Private Sub SavePackageSequences()
        If Service_IDTextBox.Text.Length = 0 Then
            Exit Sub
        Else

            Me.PackagePartBindingSource.EndEdit()
            ' Reordering the list does not touch the table, so sequences are rewritten whenever
            ' the service has parts (deleted ones included), changed or not.
            If Me.PackageDS.PackagePart.Rows.Count > 0 Then
                Dim i As Integer = 1
                For Each li As ListViewItem In PackageList.Items
                    Dim part() As SolvaRexDataSet.PackagePartRow = Me.PackageDS.PackagePart.Select("Tag=" + CStr(li.Tag))
                    part(0).Sequence = i
                    ' New parts seeded before the service had a key get the current service key
                    ' here, which after an insert is already the database one.
                    If part(0).IsServiceIdNull() Then part(0).Service_ID = _currentServiceId
                    i = i + 1

                Next
                Me.PackageDataAdapter.Update(Me.PackageDS)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Makes sure levels 1 to 4 exist. If the database holds levels 1 and 3, rows for 2 and 4 are
    ''' added with UID 0 and Amount 0; existing rows are renamed to "Level n".
    ''' </summary>
    Private Sub LoadServicePriceLevels(ByVal ID As Integer)


        If Service_IDTextBox.Text.Length = 0 Then
            Exit Sub
        Else
            Dim SqlStr As String
            SqlStr = "SELECT * FROM ServicePriceLevel"
            SqlStr = SqlStr + " WHERE [Service_id]=" + CStr(ID)
            Me.PriceDS.ServicePriceLevel.Clear()
            Me.PriceDataAdapter.SelectCommand.CommandText = SqlStr
            Me.PriceDataAdapter.Fill(Me.PriceDS)
            Me.ServicePriceLevelBindingSource.ResetBindings(False)

            Dim i As Integer = 1
            For i = 1 To 4
                Dim funcs() As SolvaRexDataSet.ServicePriceLevelRow = Me.PriceDS.ServicePriceLevel.Select("PricingLevel=" & i)
                If funcs.Length = 0 Then
                    'add row
                    Dim toy As SolvaRexDataSet.ServicePriceLevelRow = Me.PriceDS.ServicePriceLevel.NewServicePriceLevelRow()
                    toy.Name = "Level " & i
                    toy.Service_ID = ID
                    toy.PricingLevel = i
                    toy.Amount = 0
                    toy.UID = 0
                    PriceDS.ServicePriceLevel.AddServicePriceLevelRow(toy)
                Else

                    funcs(0).Name = "Level " & i
                End If
            Next
            ' AcceptChanges marks the added levels as unchanged, so loading by itself does not
            ' trigger a save; after a user edit, SaveServicePriceLevels writes every row and
            ' inserts those with UID 0.
            PriceDS.ServicePriceLevel.AcceptChanges()
        End If
    End Sub
    ''' <summary>
    ''' Rows for employees without a price are added by LoadEmployeePriceLevels without
    ''' AcceptChanges, so they stay pending and GetChanges is not Nothing after any load that added
    ''' one.
    ''' </summary>
    Private Sub SaveEmployeePrices()
        Me.EmpServicePriceLevelBindingSource.EndEdit()
        If Not Me.EmpPriceDs.GetChanges Is Nothing Then
            Dim ret As Integer = Me.EmpPriceDataAdapter.Update(Me.EmpPriceDs)
            ' The message is logged whenever changes were sent, whatever count Update returns.
            AppointmentUtilities.LogMessage("Employee Service prices updated.")
        End If
    End Sub
    Private Sub SaveServicePriceLevels()
        Me.ServicePriceLevelBindingSource.EndEdit()
        If Me.PriceDS.ServicePriceLevel.GetChanges Is Nothing Then
            Exit Sub
        Else
            Dim s As String = ""
            For Each levelrow As SolvaRexDataSet.ServicePriceLevelRow In Me.PriceDS.ServicePriceLevel.Rows
                ' UID 0 marks a level not yet in the database, so it gets an INSERT; any other UID
                ' gets an UPDATE. Every row is written, not only edited ones. For example, level 2
                ' at 12.5 with UID 7 gives "UPDATE ServicePriceLevel SET [Amount]=? WHERE
                ' [UID]=7", the amount going as a parameter whatever the decimal separator.
                If levelrow.UID = 0 Then

                    s = "INSERT INTO ServicePriceLevel([Service_id],[PricingLevel],[Amount])" + _
                        "VALUES(" + CStr(levelrow.Service_ID) + "," + CStr(levelrow.PricingLevel) + ",?)"

                Else
                    s = "UPDATE ServicePriceLevel SET [Amount]=? WHERE [UID]=" + CStr(levelrow.UID)
                End If
                ' The connection is opened on first need and left open; DeleteService uses it the
                ' same way.
                If OleDbConnection1.State <> ConnectionState.Open Then OleDbConnection1.Open()
                Dim OleDbRecord As New OleDbCommand(s, OleDbConnection1)
                OleDbRecord.Parameters.AddWithValue("@Amount", levelrow.Amount)
                OleDbRecord.ExecuteNonQuery()
            Next
            AppointmentUtilities.LogMessage("Service prices updated.")

        End If
    End Sub
    ''' <summary>
    ''' The same adapter runs two queries in turn, and its SelectCommand is changed before each
    ''' Fill. Each employee with no price row for this service gets a placeholder with Duration 0
    ''' and a null price level: three employees, one of them priced, gives two added rows.
    ''' </summary>
    Private Sub LoadEmployeePriceLevels(ByVal ID As Integer)
        If Service_IDTextBox.Text.Length = 0 Then
            Exit Sub
        Else

            Dim SqlStr As String
            SqlStr = "SELECT * FROM Employee"

            Me.EmpPriceDs.Employee.Clear()
            Me.EmpPriceDataAdapter.SelectCommand.CommandText = SqlStr
            Me.EmpPriceDataAdapter.Fill(Me.EmpPriceDs.Employee)


            SqlStr = "SELECT Employee.[Name], EmpServicePriceLevel.* "
            SqlStr += "FROM EmpServicePriceLevel INNER JOIN Employee ON EmpServicePriceLevel.Emp_ID = Employee.Emp_ID"

            SqlStr = SqlStr + " WHERE EmpServicePriceLevel.[Service_id]=" + CStr(ID)
            Me.EmpPriceDs.EmpServicePriceLevel.Clear()
            Me.EmpPriceDataAdapter.SelectCommand.CommandText = SqlStr
            Me.EmpPriceDataAdapter.Fill(Me.EmpPriceDs.EmpServicePriceLevel)
            Me.EmpServicePriceLevelBindingSource.ResetBindings(False)
            Dim p As SolvaRexDataSet.EmployeeRow
            For Each p In Me.EmpPriceDs.Employee.Rows
                Dim funcs() As SolvaRexDataSet.EmpServicePriceLevelRow = Me.EmpPriceDs.EmpServicePriceLevel.Select("Emp_ID=" & p.Emp_ID)
                If funcs.Length = 0 Then
                    'add row
                    Dim toy As SolvaRexDataSet.EmpServicePriceLevelRow = Me.EmpPriceDs.EmpServicePriceLevel.NewEmpServicePriceLevelRow()
                    toy.Emp_ID = p.Emp_ID
                    toy.Name = p.Name
                    toy.Duration = 0
                    toy.Service_ID = ID
                    toy.SetPriceLevelNull()
                    EmpPriceDs.EmpServicePriceLevel.AddEmpServicePriceLevelRow(toy)
                End If

            Next
        End If

    End Sub
    ''' <summary>
    ''' The text converts implicitly to an Integer ARGB value; empty or non-numeric text throws
    ''' instead of changing the colour.
    ''' </summary>
    Private Sub ApplyColorFromText()
        Dim ServiceColor As Color = Drawing.Color.FromArgb(ColorTextBox.Text)
        Me.PictureBox1.BackColor = ServiceColor
    End Sub
    ''' <summary>
    ''' A stored 0 is shown as blue. Any other value is an ARGB, for example -16776961, which is the
    ''' ARGB of Color.Blue.
    ''' </summary>
    Private Function ToDisplayColor(ByVal Col As Integer) As Color
        If Col = 0 Then
            Return Drawing.Color.Blue
        Else
            Return Drawing.Color.FromArgb(Col)
        End If
    End Function
    ''' <summary>
    ''' Writing ColorTextBox raises ApplyColorText, which repaints the picture box; a cancelled
    ''' dialog changes nothing.
    ''' </summary>
    Private Sub PickColorFromButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.ColorDialog1.Color = Me.PictureBox1.BackColor
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim ServiceColor As Color = Me.ColorDialog1.Color
            Me.ColorTextBox.Text = ServiceColor.ToArgb
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub ApplyColorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorTextBox.TextChanged
        ApplyColorFromText()
    End Sub

    ''' <summary>
    ''' Does the same as PickColorFromButton, for the button.
    ''' </summary>
    Private Sub PickColorFromMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.ColorDialog1.Color = Me.PictureBox1.BackColor
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim ServiceColor As Color = Me.ColorDialog1.Color
            Me.ColorTextBox.Text = ServiceColor.ToArgb
        End If
    End Sub

    Private Sub ValidateNumericKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CostTextBox.KeyPress
        ' The key is discarded whenever the helper returns True.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)
    End Sub

    Private Sub FormatOnLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CostTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub

    Private Sub CostTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' Unchecking only disables the panel; existing parts are kept. Checking a service with no
    ''' parts seeds five, alternating between regular entries and "*" break entries. These stay
    ''' pending through LoadPackageList, so the next save inserts them.
    ''' </summary>
    Private Sub TogglePackagePanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsPackageCheckBox.CheckedChanged
        PackagePanel.Enabled = IsPackageCheckBox.Checked
        If Not _isLoading Then
            If PackagePanel.Enabled Then

                FillPackageTable(ServiceBindingSource.Current.item("Service_ID"))
                If PackageDS.PackagePart.Rows.Count = 0 Then
                    ' _isLoading keeps the list and text-box handlers from reacting while the
                    ' seeded rows are added.
                    _isLoading = True
                    _currentServiceId = ServiceBindingSource.Current.item("Service_ID")

                    PackageDS.PackagePart.AddPackagePartRow(0, _currentServiceId, "New Duration", 1, 15, False, 0)
                    PackageDS.PackagePart.AddPackagePartRow(0, _currentServiceId, "*", 2, 15, True, 0)
                    PackageDS.PackagePart.AddPackagePartRow(0, _currentServiceId, "New Duration", 3, 15, False, 0)
                    PackageDS.PackagePart.AddPackagePartRow(0, _currentServiceId, "*", 4, 15, True, 0)
                    PackageDS.PackagePart.AddPackagePartRow(0, _currentServiceId, "New Duration", 5, 15, False, 0)
                    _isLoading = False
                End If
                LoadPackageList()

            End If
        End If

    End Sub


    Private Sub DurationTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationTextBox.TextChanged

    End Sub

    ''' <summary>
    ''' The key captured here is the one seeded parts are saved under until an insert replaces it in
    ''' EmpAdapter_RowUpdated.
    ''' </summary>
    Private Sub PrepareNewService(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem1.Click
        DurationTextBox1.Text = 15
        _currentServiceId = ServiceBindingSource.Current.item("Service_ID")
        DescriptionTextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Forwards to PrepareNewService as if the second add button had been clicked.
    ''' </summary>
    Private Sub AddNewServiceClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrepareNewService(BindingNavigatorAddNewItem1, e)
    End Sub

    ''' <summary>
    ''' Only the list order changes; the table is untouched until SavePackageSequences renumbers it.
    ''' An item at index 2 is removed and reinserted at 1, and the first item stays where it is.
    ''' </summary>
    Private Sub MovePackageUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUP.Click
        If PackageList.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            If PackageList.SelectedItems(0).Index > 0 Then
                Dim ind As Integer = PackageList.SelectedItems(0).Index
                Dim li As ListViewItem = PackageList.SelectedItems(0)
                PackageList.SelectedItems(0).Remove()
                PackageList.Items.Insert(ind - 1, li)
            End If
            PackageList.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors MovePackageUp; the last item stays where it is.
    ''' </summary>
    Private Sub MovePackageDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDOWN.Click
        If PackageList.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            If PackageList.SelectedItems(0).Index < PackageList.Items.Count - 1 Then
                Dim ind As Integer = PackageList.SelectedItems(0).Index
                Dim li As ListViewItem = PackageList.SelectedItems(0)
                PackageList.SelectedItems(0).Remove()
                PackageList.Items.Insert(ind + 1, li)
            End If
            PackageList.Focus()
        End If

    End Sub

    Private Sub OnPackageColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles PackageList.ColumnClick

    End Sub

    ''' <summary>
    ''' Moves the parts binding to the row carrying the selected item's tag, so the bound boxes show
    ''' that part. When TagTextBox already holds that tag, nothing is moved.
    ''' </summary>
    Private Sub SelectPackageRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackageList.SelectedIndexChanged
        If _isLoading Then
            Exit Sub
        End If
        If PackageList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim LI As ListViewItem = PackageList.SelectedItems(0)
        If LI.Tag <> TagTextBox.Text Then
            PackagePartBindingSource.Position = PackagePartBindingSource.Find("Tag", PackageList.SelectedItems(0).Tag)
        End If

    End Sub


    Private Sub OnPackageAddingNew(ByVal sender As System.Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles PackagePartBindingSource.AddingNew

    End Sub

    Private Sub PackagePartBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PackagePartBindingSource.CurrentChanged

    End Sub

    ''' <summary>
    ''' A tag of "0" marks a part just added through the navigator: it gets the next tag and a list
    ''' item, and the tag is written back to the row. Then the list selection is moved to the item
    ''' matching the current tag, and SelectPackageRow returns early because the tags already agree.
    ''' </summary>
    Private Sub AddPackageRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PackagePartBindingSource.PositionChanged
        If _isLoading Then
            Exit Sub
        End If
        ' Mono raises this before the bound boxes hold the new row; the tag box is read from it first.
        TagTextBox.DataBindings("Text").ReadValue()
        If TagTextBox.Text = "0" Then
            Dim LI = PackageList.Items.Add("")
            LI.Tag = _nextPackageTag
            LI.SubItems.Add("New Duration")
            LI.SubItems.Add("")
            TagTextBox.Text = _nextPackageTag
            ' Under Mono a value written to a bound box reaches the row only when written back.
            TagTextBox.DataBindings("Text").WriteValue()
            _nextPackageTag = _nextPackageTag + 1
            ' These assignments raise the text-box handlers below, which copy the values into the
            ' new list item found by its tag.
            DescriptionTextBox1.Text = "New Service"
            DurationTextBox1.Text = "New Duration"
            IsbreakCheckBox.Checked = False

        End If
        For Each li As ListViewItem In PackageList.Items
            If TagTextBox.Text = "" Then
                TagTextBox.Text = "0"
            End If
            If li.Tag = TagTextBox.Text Then
                li.Selected = True
            Else
                li.Selected = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' When no item carries the tag, a new unattached item is returned, so callers' edits to it
    ''' leave the list unchanged instead of throwing.
    ''' </summary>
    Private Function FindPackageItem(ByVal Tag As Integer) As ListViewItem
        For Each li As ListViewItem In PackageList.Items
            If li.Tag = Tag Then
                Return li
            End If
        Next
        Return New ListViewItem
    End Function
    ''' <summary>
    ''' The three handlers below keep the list item of the current part in step with its bound
    ''' boxes: description, duration in column 1, and "*" in column 2 for a break.
    ''' </summary>
    Private Sub UpdatePackageDescription(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionTextBox1.TextChanged
        If _isLoading Then
            Exit Sub
        End If
        Me.FindPackageItem(TagTextBox.Text).Text = DescriptionTextBox1.Text
    End Sub

    Private Sub UpdatePackageDuration(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationTextBox1.TextChanged
        If _isLoading Then
            Exit Sub
        End If
        Me.FindPackageItem(TagTextBox.Text).SubItems(1).Text = DurationTextBox1.Text

    End Sub

    Private Sub UpdatePackageIsBreak(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsbreakCheckBox.CheckedChanged
        If _isLoading Then
            Exit Sub
        End If
        If IsbreakCheckBox.Checked Then
            Me.FindPackageItem(TagTextBox.Text).SubItems(2).Text = "*"
        Else
            Me.FindPackageItem(TagTextBox.Text).SubItems(2).Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The save runs before the load so the old service's parts and prices are written before the
    ''' tables are cleared. _isLoading stops TogglePackagePanel and the list handlers from reacting
    ''' while bound values change.
    ''' </summary>
    Private Sub RefreshServiceDetails(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceBindingSource.PositionChanged
        Try
            _isLoading = True
            SaveAllChanges()
            LoadServiceDetails(ServiceBindingSource.Current.item("Service_ID"))
        Catch ex As Exception
            ' A failed save or load is told, as OK tells it; with no service current (position -1) there is nothing to load.
            If ServiceBindingSource.Position >= 0 Then MsgBox("Error occured when updating record")
        End Try
        _isLoading = False
    End Sub

    ''' <summary>
    ''' Removing the list item keeps the next SavePackageSequences from numbering that part.
    ''' </summary>
    Private Sub RemovePackage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        FindPackageItem(TagTextBox.Text).Remove()
    End Sub


    Private Sub SyncSurchargePercent(ByVal sender As Object, ByVal e As System.EventArgs) Handles SurchargeTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)
        If SurchargeTextBox.Text <> "Currency" Then
            Me.SurchargePctTextBox.Text = "Currency"
        End If
    End Sub

    Private Sub SyncSurchargeAmount(ByVal sender As Object, ByVal e As System.EventArgs) Handles SurchargePctTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)
        If SurchargePctTextBox.Text <> "Currency" Then
            Me.SurchargeTextBox.Text = "Currency"
        End If
    End Sub

    Private Sub SurchargePctTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SurchargePctTextBox.TextChanged
    End Sub
    ''' <summary>
    ''' An empty or zero rate is filled from AppState.Discount times 100, so 0.08 gives 8; a
    ''' non-zero rate is kept.
    ''' </summary>
    Private Sub ToggleTaxPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxableCheckBox.CheckedChanged
        TaxPanel.Enabled = Me.TaxableCheckBox.Checked
        If Me.TaxableCheckBox.Checked Then
            If CInt("0" & Me.TaxRateTextBox.Text) = CDbl("0") Then
                Me.TaxRateTextBox.Text = AppState.Discount * 100
            End If
            Me.TaxRateTextBox.Focus()
        End If
    End Sub

    Private Sub FormatTaxRateOnLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxRateTextBox.LostFocus
        AppointmentUtilities.IncrementLateBoundValue(sender)
    End Sub

    Private Sub TaxRateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxRateTextBox.TextChanged
    End Sub

    Private Sub EmpAdapter_RowUpdated(sender As Object, e As OleDbRowUpdatedEventArgs) Handles EmpAdapter.RowUpdated
        ' A new service's key is read back right after its insert (as ClientForm does), so a later save of it finds its row;
        ' package parts seeded under its temporary key are then saved under that key too.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            ' @@IDENTITY is read on the connection that ran the insert, which gives the key just
            ' generated for this row.
            Dim newId As Integer = CInt(New OleDbCommand("SELECT @@IDENTITY", e.Command.Connection).ExecuteScalar())
            ' _currentServiceId is replaced only when it held this row's temporary key, so a
            ' different current service keeps its own key.
            If _currentServiceId = CInt(e.Row("Service_ID")) Then _currentServiceId = newId
            ' Since the update goes on after this event, the adapter accepts the row, and the new
            ' key is not seen as a further change.
            e.Row("Service_ID") = newId
        End If
    End Sub
End Class
End Namespace
