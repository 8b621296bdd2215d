' A collapsible item picker for a checkout screen. It loads service and retail rows into one
' dataset. The user finds an item by number, by description, by clicking the grid or by scanning,
' and the item is staged as a price, quantity and description in the entry boxes. Pressing Add
' copies those into public fields and raises ItemAdded, and the host then reads the fields.
' OpenList expands the control to show a tab and CloseList shrinks it to the top panel. Timer1
' collapses it after 20 idle seconds and, while _focusPending is False, opens the starting tab.
' RefreshData must run before ReloadServicePrices, which rebuilds the service table from the copy
' RefreshData keeps.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports System.ComponentModel

Namespace PointOfSale3
Public Class SalesScreen
    Public Event StatusChanged As StatusChangedHandler2
    ''' <summary>
    ''' Carries no data. Handlers read _selectedKind, _selectedItemId, _quantity, _unitPrice,
    ''' _selectedLots and, for prepaid items, _selectedSupplier and _pendingReference.
    ''' </summary>
    Public Event ItemAdded As ItemAddedHandler
    Public Event TabChanged As TabChangedHandler
    Public Event CloseRequested As CloseRequestedHandler

    ''' <summary>
    ''' Values set in this class are 0 for a service, 1 for a retail item, 4 for a prepaid sale
    ''' (Button3) and 5 for a prepaid renewal (Button2).
    ''' </summary>
    Public _selectedKind As Integer
    Public _selectedItemId As Integer
    Public _quantity As Integer
    ''' <summary>
    ''' Set from a Decimal in SelectedItem and then overwritten from tbPrice's text in
    ''' AddButton_Click, so the typed price wins.
    ''' </summary>
    Public _unitPrice As Double
    Public _pendingReference As String
    ''' <summary>
    ''' Time of the last mouse movement, search keystroke or OpenList call; Timer1 compares it
    ''' against a 20 second limit.
    ''' </summary>
    Dim LastMouseDate As Date
    Dim LastCloseListMouseDate As Integer
    Dim CloseListMode As Boolean
    Dim LbChooseIndex As Integer
    ''' <summary>
    ''' True while the lbChoose popup is shown; Timer1 hides the popup 5 seconds after
    ''' LastLbChooseMouseDate.
    ''' </summary>
    Dim LbChooseMode As Boolean
    Dim LastLbChooseMouseDate As Date

    Public _selectedSupplier As SolvaRex.SolvaRexDataSet.PrePaySalesRow
    Public _mainForm As PointOfSale2.CheckoutForm
    ''' <summary>
    ''' Holds the base service rows merged in by RefreshData; ReloadServicePrices restores from here
    ''' before applying per-employee prices.
    ''' </summary>
    Private xdata As New SolvaRex.SolvaRexDataSet
    ''' <summary>
    ''' Filled only in AddButton_Click from the backbar dialog; it is Nothing for every other add.
    ''' </summary>
    Friend _selectedLots() As Utilities.AppointmentUtilities.Tally
    ''' <summary>
    ''' 1 while the scan box has focus or was just given it; the Retail button reads it to choose
    ''' between going to the scan box and opening the Retail list.
    ''' </summary>
    Private iScanHold As Integer
    ''' <summary>
    ''' When True, the timer's one-time reset still clears the entry but does not open a tab.
    ''' </summary>
    Public _suppressTabSwitch As Boolean
    ''' <summary>
    ''' False asks the next Timer1 tick to reset the entry and open the starting tab once; the tick
    ''' sets it back to True.
    ''' </summary>
    Public _focusPending As Boolean

    ''' <summary>
    ''' Starts collapsed to the top panel. The tab control sits 65 pixels down and is anchored on
    ''' all sides, so it grows when OpenList raises Me.Height.
    ''' </summary>
    Private Sub Point_of_Sale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = Me.TopPanel.Height
        Me.POSTabControl.Top = 65
        Me.POSTabControl.Height = Me.Height - 65
        Me.POSTabControl.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TabButtonServices.Text = "Services"
        TabButtonGiftCard.Text = ""
        TabButtonPrePaids.Text = ""
        TabButtonRetail.Text = "Retail"
        ' Tier 3 and above, the same level that Button1 to Button4 require.
        btnServices.Visible = Session.AppState.Tier > 2
    End Sub

    ''' <summary>
    ''' If either flag is True when Initialize runs, the timer's automatic opening is skipped.
    ''' </summary>
    Public IsOnLoad As Boolean
    Public IsFromInitialLoad As Boolean

    ''' <summary>
    ''' Loads the lists. A ticket taken up again or an appointment's lines keep the list closed.
    ''' </summary>
    Public Sub Initialize()
        RefreshData()
        ' With both flags False, _focusPending is False. The next tick then clears both service
        ' search boxes and opens Services, or opens Retail when the session is completed.
        _focusPending = IsOnLoad Or IsFromInitialLoad
    End Sub
    Public Sub SetCurrentEmp(empid As Integer)
        ' Replaces service costs with this employee's price levels; see ReloadServicePrices.
        ReloadServicePrices(empid)
    End Sub
    Public Sub ShowCheckoutPromotions()
        ' Only collapses the picker.
        CloseList()
    End Sub

    ''' <summary>
    ''' Both adapters fill the same dataset, so Retail and Service rows share SolvaRex1. The merge
    ''' keeps an unaltered copy of the service rows in xdata.
    ''' </summary>
    Public Sub RefreshData()
        Me.ItemAdapter1.SelectCommand.CommandText = "Select * from Retail order by Description"
        Me.ItemAdapter1.Fill(SolvaRex1)
        Me.ItemAdapter.SelectCommand.CommandText = "Select * from Service order by Description"
        Me.ItemAdapter.Fill(SolvaRex1)
        xdata.Service.Merge(Me.SolvaRex1.Service)
    End Sub
    ''' <summary>
    ''' Clears the service table and reloads it from xdata, so earlier employee prices and
    ''' fixed-price zeroing are undone. It then copies Amount onto each service with the same
    ''' Service_ID. Example: a base cost of 40 with a level row amount of 55 shows 55; switching to
    ''' an employee without that row shows 40 again.
    ''' </summary>
    Public Sub ReloadServicePrices(empid As Integer)

        Dim pos As Integer
        ' Saved before Clear because emptying the table moves the binding source; -1 means there
        ' was no current row.
        pos = ServiceBindingSource.Position
        SolvaRex1.Service.Clear()
        SolvaRex1.Merge(xdata.Service)

        With Utilities.AppointmentUtilities.ClearZeroServicePrices(empid)
            For Each r As SolvaRex.SolvaRexDataSet.EmpServicePriceLevelRow In .EmpServicePriceLevel.Rows
                ' Reading fields of a deleted DataRow throws, so those rows are passed over.
                If r.RowState <> DataRowState.Deleted Then

                    For Each q As SolvaRex.SolvaRexDataSet.ServiceRow In SolvaRex1.Service.Select("Service_ID=" & r.Service_ID)
                        q.cost = r.Amount
                    Next
                End If
            Next
        End With
        If pos > -1 Then
            ServiceBindingSource.Position = pos
            ' Grid positioning can fail when the row no longer fits, and the failure is ignored so
            ' the price reload still completes.
            Try
                ServiceC1FlexGrid.TopRow = ServiceC1FlexGrid.Row
                ServiceC1FlexGrid.Select(ServiceC1FlexGrid.Row, 0)
            Catch ex As Exception

            End Try


        End If
    End Sub

    ''' <summary>
    ''' Each tick handles three separate duties: the idle collapse, the popup timeout and the
    ''' one-time initial open.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If CloseListMode Then

            ' LastMouseDate is refreshed by grid and tab mouse events, search typing and OpenList,
            ' so the list stays open while the user is active.
            If (Now - LastMouseDate).TotalSeconds > 20 Then
                CloseList()
            End If

        End If
        If LbChooseMode Then

            ' LastLbChooseMouseDate is set only when the popup appears, so the popup closes 5
            ' seconds after showing even if the mouse keeps moving.
            If (Now - LastLbChooseMouseDate).TotalSeconds > 5 Then
                Me.lbChoose.Visible = False
                LbChooseMode = False
            End If

        End If
        If _focusPending = False Then
            ' Set first so this block runs once until Initialize or the host sets the flag False
            ' again.
            _focusPending = True
            SNSearch.Text = ""
            DescSearch.Text = ""
            ItemDesc.BackColor = Color.White
            ' A completed session opens Retail and leaves focus where it is; otherwise Services
            ' opens and the description search gets the focus.
            If Session.AppState.IsCompleted Then
                If Me._suppressTabSwitch = False Then OpenList(1)
            Else
                If Me._suppressTabSwitch = False Then OpenList(0)
                Me.DescSearch.Focus()

            End If

        End If

    End Sub


    Private Sub LastMouse()
        LastMouseDate = Now
    End Sub
    ''' <summary>
    ''' Collapses to the top panel, clears both modes so Timer1 stops counting, and raises
    ''' CloseRequested on every call, even when already collapsed.
    ''' </summary>
    Public Sub CloseList()
        lbChoose.Visible = False
        LbChooseMode = False
        CloseListMode = False
        Me.Height = Me.TopPanel.Height
        Me.BtnCloseList.Visible = False
        RaiseEvent CloseRequested()
    End Sub
    Public Sub ShowStatus(fff As String)
    End Sub
    ''' <summary>
    ''' opt is the tab index. 0 and 1 add 360 pixels and 2 and 3 add 310; for example, a 60 pixel
    ''' top panel gives 420. Any other value adds no height. The call also restarts the idle clock.
    ''' </summary>
    Private Sub OpenList(opt As Integer)
        lbChoose.Visible = False
        LbChooseMode = False
        Dim newHeight As Integer
        newHeight = Me.TopPanel.Height
        Select Case opt
            Case 0 'Show Services
                newHeight += 360
            Case 1 'Show Products
                newHeight += 360
            Case 2 'show Pre-Paids
                newHeight += 310
            Case 3 'Show Gift Cards
                newHeight += 310
        End Select
        Me.POSTabControl.SelectedIndex = opt
        Me.Height = newHeight
        LastMouse()
        Me.BtnCloseList.Visible = True
        CloseListMode = True

        RaiseEvent TabChanged()
    End Sub

    ''' <summary>
    ''' Handles both the Services button and the Services tab button: clears the searches, clears
    ''' the staged colour, opens the tab and focuses description search.
    ''' </summary>
    Private Sub btnServices_Click(sender As Object, e As EventArgs) Handles btnServices.Click, TabButtonServices.Clicked
        SNSearch.Text = ""
        DescSearch.Text = ""
        ItemDesc.BackColor = Color.White
        OpenList(0)
        DescSearch.Focus()
    End Sub

    ''' <summary>
    ''' With a dirty session, the first click collapses the list and sends focus to the scan box,
    ''' and the next click opens the Retail list. When the session is not dirty, a click always
    ''' opens the list.
    ''' </summary>
    Private Sub TabButtonRetail_Click(sender As Object, e As EventArgs) Handles btnRetail.Click, TabButtonRetail.Clicked
        If Session.AppState.IsDirty And iScanHold = 0 Then
            CloseList()
            ' Without an accept button, Enter in the scan box reaches ScanTextBox_KeyDown instead
            ' of clicking a host button.
            Me._mainForm.AcceptButton = Nothing
            iScanHold = 1
            ScanTextBox.Focus()

        Else
            PNSearch.Text = ""
            RetailDescSearch.Text = ""
            OpenList(1)
            PNSearch.Focus()
            iScanHold = 0

        End If

    End Sub
    Private Sub btnPrePaids_Click(sender As Object, e As EventArgs) Handles btnPrePaids.Click, TabButtonPrePaids.Clicked
        OpenList(2)
    End Sub

    Private Sub btnGiftCard_Click(sender As Object, e As EventArgs) Handles btnGiftCard.Click, TabButtonGiftCard.Clicked
        OpenList(3)
    End Sub
    Private Sub SNSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles SNSearch.KeyDown
        ' An exact Service_Number match; quotes are doubled so the text stays one filter literal.
        ' Only the first match is used. With no match the list stays open and nothing is staged.
        If e.KeyCode = Keys.Enter Then
            Dim psc() As SolvaRex.SolvaRexDataSet.ServiceRow
            psc = SolvaRex1.Service.Select("Service_Number = '" & SNSearch.Text.Replace("'", "''") & "'")
            If psc.Length > 0 Then
                CloseList()
                _selectedItemId = psc(0).Service_ID
                _selectedKind = 0
                ' Sets cost to 0 on the shared in-memory row, so later picks of this service also
                ' show 0 until ReloadServicePrices rebuilds the table from xdata.
                If psc(0).FIxedPriceFlag() Then psc(0).cost = 0
                SelectedItem(psc(0).cost, psc(0).Service_Number & " - " & psc(0).Description)

            End If
        End If

        ' Down arrow moves into the grid so the user can continue with the keyboard.
        If e.KeyCode = Keys.Down Then
            ServiceC1FlexGrid.Focus()
        End If
    End Sub

    Private Sub RetailSNSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles PNSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim psc() As SolvaRex.SolvaRexDataSet.RetailRow
            psc = SolvaRex1.Retail.Select("Part_Number = '" & PNSearch.Text.Replace("'", "''") & "'")
            If psc.Length > 0 Then

                CloseList()
                _selectedItemId = psc(0).Retail_ID
                _selectedKind = 1
                If psc(0).FIxedPriceFlag() Then psc(0).Cost = 0
                SelectedItem(psc(0).Cost, psc(0).Part_Number & " - " & psc(0).Description)
                ' SelectRetailItem reads RetailBindingSource.Current, not psc(0). The row added is
                ' the grid's current row, which PNSearch_TextChanged moved to the first prefix
                ' match.
                SelectRetailItem(3, 1)
            End If
        End If

        If e.KeyCode = Keys.Down Then
            RetailC1FlexGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Incremental search: each keystroke sorts the grid by Service_Number and moves to the first
    ''' row whose number starts with the typed text.
    ''' </summary>
    Private Sub SNSearch_TextChanged(sender As Object, e As EventArgs) Handles SNSearch.TextChanged
        LastMouse()

        ' SortColumn is Nothing before any sort, so this check must come before SortColumn.Name is
        ' read.
        If Me.ServiceC1FlexGrid.SortColumn Is Nothing Then
            Me.ServiceC1FlexGrid.Sort(SortFlags.Ascending, Me.ServiceC1FlexGrid.Cols("Service_Number").Index)
        End If
        If Me.ServiceC1FlexGrid.SortColumn.Name <> "Service_Number" Then

            Me.ServiceC1FlexGrid.Sort(SortFlags.Ascending, Me.ServiceC1FlexGrid.Cols("Service_Number").Index)
        End If

        Dim psc() As SolvaRex.SolvaRexDataSet.ServiceRow
        ' The trailing % makes it a prefix match, sorted by number. Typing 12 with 120 and 125
        ' present selects 120. Empty text matches every row and selects the lowest number.
        psc = SolvaRex1.Service.Select("Service_Number LIKE '" & Utilities.AppointmentUtilities.EscapeLikeText(SNSearch.Text.Replace("'", "''")) & "%'", "Service_Number")
        If psc.Length > 0 Then

            ' Find returns -1 when the row is not in the binding source's view, and then the
            ' position is left unchanged.
            Dim i = Me.ServiceBindingSource.Find("Service_Number", psc(0).Service_Number)
            If i > -1 Then
                Me.ServiceBindingSource.Position = i
                Try
                    ' Scrolls the found row to the top of the grid so the rows that follow it in
                    ' sort order are visible below it.
                    Me.ServiceC1FlexGrid.TopRow = Me.ServiceC1FlexGrid.Row
                    Me.ServiceC1FlexGrid.Select(Me.ServiceC1FlexGrid.Row, 0)
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub

    Private Sub DescSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles DescSearch.KeyDown
        If e.KeyCode = Keys.Down Then
            ServiceC1FlexGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The same incremental search as SNSearch_TextChanged, keyed on Description.
    ''' </summary>
    Private Sub DescSearch_TextChanged(sender As Object, e As EventArgs) Handles DescSearch.TextChanged
        LastMouse()

        If Me.ServiceC1FlexGrid.SortColumn Is Nothing Then
            Me.ServiceC1FlexGrid.Sort(SortFlags.Ascending, Me.ServiceC1FlexGrid.Cols("Description").Index)
        End If
        If Me.ServiceC1FlexGrid.SortColumn.Name <> "Description" Then

            Me.ServiceC1FlexGrid.Sort(SortFlags.Ascending, Me.ServiceC1FlexGrid.Cols("Description").Index)
        End If

        Dim psc() As SolvaRex.SolvaRexDataSet.ServiceRow
        psc = SolvaRex1.Service.Select("Description LIKE '" & Utilities.AppointmentUtilities.EscapeLikeText(DescSearch.Text.Replace("'", "''")) & "%'", "Description")
        If psc.Length > 0 Then
            'SelectionChanged event will call built_dialog list

            Dim i = Me.ServiceBindingSource.Find("Description", psc(0).Description)
            If i > -1 Then
                Me.ServiceBindingSource.Position = i
                Try
                    Me.ServiceC1FlexGrid.TopRow = Me.ServiceC1FlexGrid.Row
                    Me.ServiceC1FlexGrid.Select(Me.ServiceC1FlexGrid.Row, 0)
                Catch ex As Exception

                End Try
            End If


        End If
    End Sub

    ''' <summary>
    ''' Stages an item. The quantity box is always reset to 1 and any quantity is folded into price.
    ''' Example: SelectServiceItem(2, -1) with cost 25 passes -25, giving tbPrice "-25.00" and tbQTY
    ''' "1". The green colour marks a staged item, and the focus on Add lets Enter add it.
    ''' </summary>
    Private Sub SelectedItem(price As Decimal, desc As String)
        _unitPrice = price
        _quantity = 1
        tbQTY.Text = _quantity
        ' Two decimals: 5 becomes "5.00" and 0.5 becomes "0.50".
        tbPrice.Text = Format(_unitPrice, "#0.00")
        ItemDesc.BackColor = Color.Green
        ItemDesc.Text = desc
        AddButton.Focus()
    End Sub

    ''' <summary>
    ''' Clears price and description but leaves tbQTY as it is.
    ''' </summary>
    Private Sub CleanUpEntry()
        tbPrice.Text = ""
        ItemDesc.Text = ""
        ItemDesc.BackColor = Color.White


    End Sub
    ''' <summary>
    ''' fff = 1 stages only, 2 stages, collapses and adds, and 3 stages and adds with the list left
    ''' open. The binding source's current row must exist in SolvaRex1.Service, because srl(0) is
    ''' read without a length check.
    ''' </summary>
    Private Sub SelectServiceItem(fff As Integer, Optional qty As Integer = 1)
        _selectedItemId = Me.ServiceBindingSource.Current("Service_ID")
        _selectedKind = 0
        Dim srl() As SolvaRex.SolvaRexDataSet.ServiceRow
        srl = SolvaRex1.Service.Select("Service_ID = " & _selectedItemId)
        If srl(0).FIxedPriceFlag() Then srl(0).cost = 0

        ' Quantity scales the staged price: cost 30 with qty -1 stages -30.00.
        SelectedItem(qty * srl(0).cost, srl(0).Service_Number & " - " & srl(0).Description)
        If fff = 2 Then

            CloseList()
            AddButton_Click(AddButton, New System.EventArgs())
        End If
        If fff = 3 Then

            AddButton_Click(AddButton, New System.EventArgs())
        End If
    End Sub

    Private Sub ServiceC1FlexGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles ServiceC1FlexGrid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Row 0 is the header, so Enter there does nothing. e.Handled stops the grid from
            ' moving down a row.
            If Me.ServiceC1FlexGrid.Row > 0 Then
                e.Handled = True


                CloseList()
                _selectedItemId = Me.ServiceBindingSource.Current("Service_ID")
                _selectedKind = 0
                Dim srl() As SolvaRex.SolvaRexDataSet.ServiceRow
                srl = SolvaRex1.Service.Select("Service_ID = " & _selectedItemId)
                If srl(0).FIxedPriceFlag() Then srl(0).cost = 0

                SelectedItem(srl(0).cost, srl(0).Service_Number & " - " & srl(0).Description)
            End If
        End If
    End Sub
    ''' <summary>
    ''' lbChoose.Tag tells which grid opened the popup. Choice 0 adds one at list price with the
    ''' list left open. Choice 1 adds the item at its negated price and collapses. Index -1, set
    ''' while the popup is being shown, matches neither case.
    ''' </summary>
    Private Sub lbChoose_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbChoose.SelectedIndexChanged
        Select Case lbChoose.SelectedIndex
            Case 0
                If lbChoose.Tag = "RetailList" Then
                    Me.SelectRetailItem(3, 1)
                End If
                If lbChoose.Tag = "ServiceList" Then
                    Me.SelectServiceItem(3, 1)
                End If
            Case 1
                Dim discountPrice As Decimal
                Decimal.TryParse(tbPrice.Text.Trim, discountPrice)
                ' This text is replaced straight away, because SelectXItem passes -cost to
                ' SelectedItem; a cost of 20 ends as "-20.00".
                tbPrice.Text = "-" & Math.Abs(discountPrice)
                If lbChoose.Tag = "RetailList" Then
                    Me.SelectRetailItem(2, -1)
                End If
                If lbChoose.Tag = "ServiceList" Then
                    Me.SelectServiceItem(2, -1)

                End If
        End Select
        ' Runs for every index change, including the reset to -1 made when the popup is opened.
        lbChoose.Visible = False
        LbChooseMode = False

    End Sub
    ''' <summary>
    ''' Clicks on the header band do nothing. A right-click selects the row under the mouse and
    ''' shows the popup near the cursor. Either button then stages the row without adding it.
    ''' </summary>
    Private Sub ServiceC1FlexGrid_Click(sender As Object, e As EventArgs) Handles ServiceC1FlexGrid.Click
        lbChoose.Visible = False
        LbChooseMode = False
        Dim ev As MouseEventArgs = e
        If ev.Y > Me.ServiceC1FlexGrid.Rows(1).Top Then
            If ev.Button = MouseButtons.Right Then
                Me.ServiceC1FlexGrid.Select(Me.ServiceC1FlexGrid.MouseRow, 1)
                ' The popup's position is in the control's coordinates: the grid's origin plus the
                ' click point plus header and column offsets, moved 34 pixels further down.
                Me.lbChoose.Top = Me.ServiceC1FlexGrid.Top + ev.Y + Me.ServiceC1FlexGrid.Rows(1).Top + 34
                Me.lbChoose.Left = Me.ServiceC1FlexGrid.Left + ev.X + Me.ServiceC1FlexGrid.Cols(1).Left
                ' Reset before the popup is made visible. The change handler it may trigger hides
                ' the popup, so the Visible = True that follows has to come after it.
                Me.lbChoose.SelectedIndex = -1
                LbChooseMode = True
                Me.lbChoose.Visible = True
                Me.lbChoose.Tag = "ServiceList"
                LastLbChooseMouseDate = Now
            Else
            End If
            SelectServiceItem(1, 1)

        End If
    End Sub

    ''' <summary>
    ''' A left double-click stages, collapses and adds the row. A right double-click does nothing
    ''' here.
    ''' </summary>
    Private Sub ServiceC1FlexGrid_DoubleClick(sender As Object, e As EventArgs) Handles ServiceC1FlexGrid.DoubleClick
        Dim ev As MouseEventArgs = e
        If ev.Y > Me.ServiceC1FlexGrid.Rows(1).Top Then
            If ev.Button = MouseButtons.Right Then


            Else
                SelectServiceItem(2, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The retail counterpart of SelectServiceItem with the same fff modes; it also needs the
    ''' current binding source row to exist in SolvaRex1.Retail.
    ''' </summary>
    Private Sub SelectRetailItem(fff As Integer, Optional qty As Integer = 1)
        _selectedItemId = Me.RetailBindingSource.Current("Retail_ID")
        _selectedKind = 1
        Dim srl() As SolvaRex.SolvaRexDataSet.RetailRow
        srl = SolvaRex1.Retail.Select("Retail_ID = " & _selectedItemId)
        If srl(0).FIxedPriceFlag() Then srl(0).Cost = 0


        SelectedItem(qty * srl(0).Cost, srl(0).Part_Number & " - " & srl(0).Description)
        If fff = 2 Then

            CloseList()
            AddButton_Click(AddButton, New System.EventArgs())
        End If
        If fff = 3 Then

            AddButton_Click(AddButton, New System.EventArgs())
        End If
    End Sub

    Private Sub RetailC1FlexGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles RetailC1FlexGrid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Skips the header row and stops the grid's own Enter handling. The item is staged but
            ' not added.
            If Me.RetailC1FlexGrid.Row > 0 Then
                e.Handled = True


                CloseList()

                _selectedItemId = Me.RetailBindingSource.Current("Retail_ID")
                _selectedKind = 1
                Dim srl() As SolvaRex.SolvaRexDataSet.RetailRow
                srl = SolvaRex1.Retail.Select("Retail_ID = " & _selectedItemId)
                If srl(0).FIxedPriceFlag() Then srl(0).Cost = 0


                SelectedItem(srl(0).Cost, srl(0).Part_Number & " - " & srl(0).Description)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The incremental search by Part_Number prefix; works the same way as SNSearch_TextChanged.
    ''' </summary>
    Private Sub PNSearch_TextChanged(sender As Object, e As EventArgs) Handles PNSearch.TextChanged
        LastMouse()
        If Me.RetailC1FlexGrid.SortColumn Is Nothing Then
            Me.RetailC1FlexGrid.Sort(SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Part_Number").Index)
        End If
        If Me.RetailC1FlexGrid.SortColumn.Name <> "Part_Number" Then

            Me.RetailC1FlexGrid.Sort(SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Part_Number").Index)
        End If
        Dim psc() As SolvaRex.SolvaRexDataSet.RetailRow
        psc = SolvaRex1.Retail.Select("Part_Number LIKE '" & Utilities.AppointmentUtilities.EscapeLikeText(PNSearch.Text.Replace("'", "''")) & "%'", "Part_Number")
        If psc.Length > 0 Then

            Dim i = Me.RetailBindingSource.Find("Part_Number", psc(0).Part_Number)
            If i > -1 Then
                Me.RetailBindingSource.Position = i
                Try
                    Me.RetailC1FlexGrid.TopRow = Me.RetailC1FlexGrid.Row
                    Me.RetailC1FlexGrid.Select(Me.RetailC1FlexGrid.Row, 0)
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub

    Private Sub RetailDescSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles RetailDescSearch.KeyDown
        If e.KeyCode = Keys.Down Then
            RetailC1FlexGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The incremental search by retail Description prefix.
    ''' </summary>
    Private Sub RetailDescSearch_TextChanged(sender As Object, e As EventArgs) Handles RetailDescSearch.TextChanged
        LastMouse()

        If Me.RetailC1FlexGrid.SortColumn Is Nothing Then
            Me.RetailC1FlexGrid.Sort(SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Description").Index)
        End If
        If Me.RetailC1FlexGrid.SortColumn.Name <> "Description" Then

            Me.RetailC1FlexGrid.Sort(SortFlags.Ascending, Me.RetailC1FlexGrid.Cols("Description").Index)
        End If

        Dim psc() As SolvaRex.SolvaRexDataSet.RetailRow
        psc = SolvaRex1.Retail.Select("Description LIKE '" & Utilities.AppointmentUtilities.EscapeLikeText(RetailDescSearch.Text.Replace("'", "''")) & "%'", "Description")
        If psc.Length > 0 Then
            'SelectionChanged event will call built_dialog list

            Dim i = Me.RetailBindingSource.Find("Description", psc(0).Description)
            If i > -1 Then
                Me.RetailBindingSource.Position = i
                Try
                    Me.RetailC1FlexGrid.TopRow = Me.RetailC1FlexGrid.Row
                    Me.RetailC1FlexGrid.Select(Me.RetailC1FlexGrid.Row, 0)
                Catch ex As Exception

                End Try


            End If
        End If
    End Sub

    ''' <summary>
    ''' The host decides what a certificate line means; this control only collapses and passes the
    ''' label through StatusChanged.
    ''' </summary>
    Private Sub btnAdd2Cert_Click(sender As Object, e As EventArgs) Handles btnAdd2Cert.Click
        CloseList()
        RaiseEvent StatusChanged("2 Year Certificate")

    End Sub
    Private Sub btnAddCert_Click(sender As Object, e As EventArgs) Handles btnAddCert.Click
        CloseList()
        RaiseEvent StatusChanged("Certificate")

    End Sub
    Private Sub GiftButton_Click(sender As Object, e As EventArgs) Handles GiftButton.Click
        CloseList()
        ' Needs a parent control; focus leaves the picker before the host handles the gift card.
        Me.Parent.Focus()
        RaiseEvent StatusChanged("Gift Card")

    End Sub

    Private Sub tbPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbPrice.KeyPress

        ' Setting Handled to True discards the key. Parent must be a Form or Nothing, because
        ' CType to Form throws for any other container.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), CType(Me.Parent, Form), sender, True)
    End Sub

    ''' <summary>
    ''' Does nothing unless price, description and quantity are all non-blank. Otherwise it picks
    ''' lots when needed, copies the boxes into the public fields, clears the entry and raises
    ''' ItemAdded.
    ''' </summary>
    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        If tbPrice.Text.Trim.Length = 0 Then Exit Sub
        If ItemDesc.Text.Trim.Length = 0 Then Exit Sub
        If tbQTY.Text.Trim.Length = 0 Then Exit Sub

        ' Checked so that PCoption is read only when a current service row exists.
        If Me.ServiceBindingSource.Current IsNot Nothing Then
            ' Only a service row with PCoption set asks for lot selection. If that dialog is
            ' cancelled, _selectedLots is left empty and the add still goes ahead.
            If (_selectedKind = 0) And Me.ServiceBindingSource.Current("PCoption") Then

                _selectedLots = Nothing
                Dim frmgx = New Backbar.BackbarSelectionForm()
                If frmgx.ShowDialog = DialogResult.OK Then
                    If (Not frmgx._selectedItems Is Nothing) Then
                        _selectedLots = frmgx._selectedItems

                    Else
                        _selectedLots = Nothing


                    End If
                End If

            Else
                _selectedLots = Nothing
            End If
        Else
            _selectedLots = Nothing
        End If

        ' Implicit conversions. "-20.00" gives -20.0. Quantity text "2.5" gives 2 and "3.5" gives
        ' 4, because integer conversion rounds halves to even. Non-numeric text throws here.
        _unitPrice = tbPrice.Text
        _quantity = tbQTY.Text
        ' The entry is cleared before ItemAdded, so handlers must read the public fields, not the
        ' boxes.
        Me.tbQTY.Text = ""
        Me.tbPrice.Text = ""
        Me.ItemDesc.Text = ""
        Me.ItemDesc.BackColor = Color.White
        RaiseEvent ItemAdded()

    End Sub
    Private Sub tbQTY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbQTY.KeyPress
        ' Uses the same key filter as tbPrice, so quantity can be signed.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), CType(Me.Parent, Form), sender, True)
    End Sub


    Private Sub ServiceC1FlexGrid_MouseMove(sender As Object, e As MouseEventArgs)
        LastMouse()
    End Sub
    Private Sub POSTabControl_MouseEnter(sender As Object, e As EventArgs) Handles POSTabControl.MouseEnter
        LastMouse()
    End Sub
    Private Sub RetailTab_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        LastMouse()
    End Sub
    ''' <summary>
    ''' Mouse movement over any tab page restarts the 20 second idle clock.
    ''' </summary>
    Private Sub ServiceTab_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles RetailTab.MouseMove, ServiceTab.MouseMove, _
PrePaidsTab.MouseMove, GiftCardTab.MouseMove
        LastMouse()
    End Sub

    Private Sub POSTabControl_MouseLeave(sender As Object, e As EventArgs) Handles POSTabControl.MouseLeave
    End Sub
    Private Sub POSTabControl_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles POSTabControl.MouseMove
        LastMouse()
    End Sub
    Private Sub RetailC1FlexGrid_Click(sender As Object, e As System.EventArgs) Handles RetailC1FlexGrid.Click
        lbChoose.Visible = False
        LbChooseMode = False
        Dim ev As MouseEventArgs = e
        If ev.Y > Me.RetailC1FlexGrid.Rows(1).Top Then
            If ev.Button = MouseButtons.Right Then
                Me.RetailC1FlexGrid.Select(Me.RetailC1FlexGrid.MouseRow, 1)
                Me.lbChoose.Top = Me.RetailC1FlexGrid.Top + ev.Y + Me.RetailC1FlexGrid.Rows(1).Top + 34
                Me.lbChoose.Left = Me.RetailC1FlexGrid.Left + ev.X + Me.RetailC1FlexGrid.Cols(1).Left
                Me.lbChoose.SelectedIndex = -1
                LbChooseMode = True
                Me.lbChoose.Visible = True
                Me.lbChoose.Tag = "RetailList"
                LastLbChooseMouseDate = Now
            Else
            End If
            SelectRetailItem(1, 1)

        End If
    End Sub

    ''' <summary>
    ''' Collapses the list on demand instead of waiting for the idle timeout.
    ''' </summary>
    Private Sub BtnCloseList_Click(sender As Object, e As EventArgs) Handles BtnCloseList.Click
        CloseList()


    End Sub
    Private Sub StaticTabs_Leave(sender As Object, e As EventArgs)

        CloseList()
    End Sub
    Private Sub StaticTabs_LostFocus(sender As Object, e As EventArgs) Handles Panel1.LostFocus
        ' When Panel1 loses focus, the list collapses.
        CloseList()

    End Sub

    Private Sub Panel1_MouseLeave(sender As Object, e As EventArgs) Handles Panel1.MouseLeave
    End Sub

    Private Sub POSTabControl_GotFocus(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Browsing either grid with the mouse keeps the list from collapsing automatically.
    ''' </summary>
    Private Sub ServiceC1FlexGrid_MouseEnter(sender As Object, e As EventArgs) Handles ServiceC1FlexGrid.MouseMove, _
        RetailC1FlexGrid.MouseMove, ServiceC1FlexGrid.MouseEnter, RetailC1FlexGrid.MouseEnter
        LastMouse()

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        CloseList()
    End Sub

    Private Sub ServiceC1FlexGrid_SelChange(sender As Object, e As System.EventArgs) Handles ServiceC1FlexGrid.SelChange
        ' Any selection move in the service grid dismisses the popup.
        lbChoose.Visible = False
        LbChooseMode = False
    End Sub


    ''' <summary>
    ''' A left double-click stages, collapses and adds. A right double-click shows the popup at the
    ''' raw cursor offset without setting Tag or resetting the index, so a choice then acts on the
    ''' last list that set Tag.
    ''' </summary>
    Private Sub RetailC1FlexGrid_DoubleClick(sender As Object, e As EventArgs) Handles RetailC1FlexGrid.DoubleClick
        lbChoose.Visible = False
        LbChooseMode = False
        Dim ev As MouseEventArgs = e
        If ev.Y > Me.RetailC1FlexGrid.Rows(1).Top Then
            If ev.Button = MouseButtons.Right Then
                Me.lbChoose.Top = Me.RetailC1FlexGrid.Top + ev.Y
                Me.lbChoose.Left = Me.RetailC1FlexGrid.Left + ev.X
                LbChooseMode = True
                Me.lbChoose.Visible = True
                LastLbChooseMouseDate = Now
            Else
                SelectRetailItem(2, 1)
            End If
        End If
    End Sub


    Private Sub btnSpecialOrder_Click(sender As Object, e As EventArgs)
        ' Only reports the label; no item is staged.
        RaiseEvent StatusChanged("Special Order")


    End Sub

    ''' <summary>
    ''' Below tier 3 only a message appears. Otherwise the prepaid sale dialog gets the host's
    ''' client. On OK it stages the amount paid as the price and keeps the sale row and prepaid
    ''' number for the host.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Session.AppState.Tier < 3 Then
            MsgBox("Pre Paid Certificates are not enabled")
        Else
            Dim g = New App.PrePaySales.PrePaySalesForm()
            g._selectedClientId = _mainForm.ClientId
            If g.ShowDialog() = DialogResult.OK Then
                _selectedSupplier = g.PrePaySales
                _pendingReference = g._prePaidNumber
                _selectedKind = 4
                _selectedItemId = g._selectedServiceId
                SelectedItem(CDec(g._amountPaid), g._description)

            End If
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Session.AppState.Tier < 3 Then
            MsgBox("Pre Paid Certificates are not enabled")
        Else
            ' Opens the management dialog only; its result is not used.
            Dim f = New PrePayManagement.PrePayForm()
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Two dialogs in sequence. Picking a prepaid in management opens its renewal, and only OK on
    ''' both stages an item of kind 5.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Session.AppState.Tier < 3 Then
            MsgBox("Pre Paid Certificates are not enabled")
        Else
            Dim m = New PrePayManagement.PrePayForm()
            If m.ShowDialog() = DialogResult.OK Then
                Dim r = New PrePayRenewal.PrePayRenewalDialog()
                r.PrePayId = m._selectedId
                If r.ShowDialog() = DialogResult.OK Then

                    _selectedKind = 5
                    _selectedSupplier = r.SelectedRow
                    _selectedItemId = r.PrePayId
                    ' Concatenating with "" turns a Nothing summary into an empty description.
                    SelectedItem(r.TotalAmount, "" & r.SaleSummary)

                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Uses the same tier 3 gate written the other way round. The entry is saved straight away
        ' as a one-element array; nothing is staged and ItemAdded is not raised.
        If Session.AppState.Tier > 2 Then
            Dim f = New PrePayment.PrePayEntryForm()
            If f.ShowDialog() = DialogResult.OK Then
                Dim entries(0) As SolvaRex.SolvaRexDataSet.PrePayTransactionsRow
                entries(0) = f._receipt
                Utilities.AppointmentUtilities.SaveTransactions(entries, True)
            End If
        Else
            MsgBox("Pre Paid Certificates are not enabled")
        End If
    End Sub


    Private Sub btnGiftCard_Click_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' iScanHold = 1 while scanning, so the next Retail click opens the list instead of returning
    ''' here.
    ''' </summary>
    Private Sub ScanTextBox_GotFocus(sender As Object, e As EventArgs) Handles ScanTextBox.GotFocus
        ScanLabel.Visible = True
        TabButtonRetail.Text = ""
        iScanHold = 1
    End Sub

    Private Sub ScanTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles ScanTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty box hands Enter back to the host's btnsave, which ends a scanning
            ' run.
            If ScanTextBox.Text.Trim.Length = 0 Then
                _mainForm.AcceptButton = _mainForm.btnsave
            Else

                Dim psc() As SolvaRex.SolvaRexDataSet.RetailRow
                ' An exact Part_Number lookup. The box is cleared whether or not the code was
                ' found, and an unknown code stages nothing.
                psc = SolvaRex1.Retail.Select("Part_Number = '" & ScanTextBox.Text.Replace("'", "''") & "'")
                ScanTextBox.Text = ""
                If psc.Length > 0 Then

                    CloseList()

                    _selectedItemId = psc(0).Retail_ID
                    _selectedKind = 1
                    If psc(0).FIxedPriceFlag() Then psc(0).Cost = 0
                    SelectedItem(psc(0).Cost, psc(0).Part_Number & " - " & psc(0).Description)
                    ' Moves the binding source to the scanned row, because SelectRetailItem reads
                    ' Current and adds that row.
                    RetailBindingSource.Position = RetailBindingSource.Find("Retail_ID", _selectedItemId)
                    SelectRetailItem(3, 1)

                    ' Enter stays with the scan box so the next scan is handled here too.
                    _mainForm.AcceptButton = Nothing
                    ScanTextBox.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub ScanTextBox_LostFocus(sender As Object, e As EventArgs) Handles ScanTextBox.LostFocus
        ' Restores the Retail label and resets iScanHold, so the next Retail click follows the
        ' dirty-session check again.
        ScanLabel.Visible = False
        TabButtonRetail.Text = "Retail"
        iScanHold = 0




    End Sub

    Private Sub TabButtonRetail_Load(sender As Object, e As EventArgs) Handles TabButtonRetail.Load
    End Sub

    ''' <summary>
    ''' Parameterless delegates for the notifications above; StatusChangedHandler2 alone carries a
    ''' label.
    ''' </summary>
    Public Delegate Sub CloseRequestedHandler()
    Public Delegate Sub TabChangedHandler()
    Public Delegate Sub ItemAddedHandler()
    Public Delegate Sub StatusChangedHandler2(description As String)

End Class
End Namespace
