' Builds pie-chart reports on a sales and appointment database for the date range picked on the
' form. Each Get* loader clears the shared SolvaRex dataset and runs an OLE DB query built from
' resource fragments plus the two dates. It leaves one TransactionLine row per slice in
' SolvaRex.TxnLine, sets the header and bClientTotal, then calls Refreshchart. Refreshchart turns
' each row into a one-point series with a matching chart label and keeps the grand total in
' GP_Total. The mouse, print and export handlers read those series, labels and GP_Total back, so
' they assume the last Refreshchart run is still current.
Imports Localization
Imports Logging
Imports Session
Imports SolvaRex
Imports Utilities

Namespace ChartReports
Partial Public Class ChartReportForm
    ''' <summary>
    ''' Employee filter from the validity-period dialog, used only by GetClientsReturnGrafix: 0
    ''' keeps clients whose Emp_ID is 0, -1 keeps clients with a non-zero Emp_ID, and a positive id
    ''' switches to a different query and filters nothing in the loop.
    ''' </summary>
    Private PickWhich As Integer = 0
    Private PickName As String = ""
    ''' <summary>
    ''' Number of days before StartDate that splits "lapsed" from merely absent clients; it starts
    ''' at 30 and is replaced by the dialog's SelectedDays.
    ''' </summary>
    Private datr As Integer = 30
    ''' <summary>
    ''' Picks which of two format strings the data labels, footer and export use for slice values;
    ''' each loader sets it before calling Refreshchart.
    ''' </summary>
    Private bClientTotal As Boolean = False
    ''' <summary>
    ''' Sum of TotalSold over all slices, rebuilt by Refreshchart and used as the divisor for every
    ''' percentage shown or exported.
    ''' </summary>
    Private GP_Total As Double = 0

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The chart is set up as a flat pie with its 3D controls disabled, matching the unchecked
        ' state that check3D_CheckedChanged expects.
        Me.WindowState = FormWindowState.Maximized

        Me.c1Chart1.ChartArea.PlotArea.View3D.Depth = 0
        udDepth.Enabled = False
        udElev.Enabled = False

        With Me.c1Chart1.Header
            .Text = "THIS PERIOD Sales"
            .Style.Font = New Font(ResourceStrings.aced(454242), 16)
            .Style.BackColor = Color.White
            .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
            .Style.Border.Thickness = 4
            .Style.ForeColor = Color.Red
            .Visible = True
        End With

        'Set title details.
        With Me.c1Chart1.Footer
            .Text = ""
            .Style.Font = New Font(ResourceStrings.aced(454268), 12, FontStyle.Bold)
            .LocationDefault = New Point(10, -1)
        End With

        'Set legend details.
        With Me.c1Chart1.Legend
            .Compass = C1.Win.C1Chart.CompassEnum.East
            .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
            .Style.Border.Color = Color.CadetBlue
            .Style.Border.Thickness = 4
            .Style.Font = New Font(ResourceStrings.aced(454268), 10)
            .Style.HorizontalAlignment = C1.Win.C1Chart.AlignHorzEnum.Center
            .Text = "DATA"
            .Visible = True
        End With

        With Me.c1Chart1.ChartArea
            .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
            .Style.Border.Thickness = 4
        End With

        Dim oGroup As C1.Win.C1Chart.ChartGroup = Me.c1Chart1.ChartGroups(0)
        oGroup.ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Pie
        oGroup.Pie.OtherOffset = 0
        ' Integer.Parse throws unless txtStartAngle holds a whole number, so the designer text of
        ' that box must be numeric for the form to load.
        oGroup.Pie.Start = Integer.Parse(txtStartAngle.Text)

        'Position new series appropriately
        Dim oChartData As C1.Win.C1Chart.ChartData = oGroup.ChartData
        oChartData.SeriesList.Clear()

        Dim ints() As Integer = {30, 18, 26, 10, 40, 26, 12, 35}
        Dim clrs() As Color = {Color.Red, Color.Tan, Color.LightGreen, Color.MediumTurquoise, Color.Blue, Color.Magenta, Color.GreenYellow, _
                               Color.MediumBlue, Color.Aqua, Color.Chartreuse, Color.Coral}

        ' EndDate becomes today and StartDate one month earlier; both must be set before
        ' GetPaymentTypes below, because its query is built from these two values.
        Me.EndDate.Value = Format(Now, ResourceStrings.aced(24666))
        Me.StartDate.Value = Me.EndDate.Value.AddMonths(-1)

        Me.udDepth.Minimum = 5
        Me.udDepth.Maximum = 100
        Me.udDepth.Value = 30
        Me.udDepth.Increment = 5
        Me.udElev.Minimum = 5
        Me.udElev.Maximum = 85
        Me.udElev.Value = 45
        Me.udElev.Increment = 5

        ' Loads an initial chart so the form never opens empty; this is the same report as the
        ' rbtop10sp option in Button1_Click.
        GetPaymentTypes(True)

    End Sub
    ''' <summary>
    ''' Shows slice totals grouped by item type, then renames the item-type codes 0 to 4 to readable
    ''' names; rows with any other ItemType keep the description the query returned.
    ''' </summary>
    Private Sub GetAmountGrafix()
        Dim daper As OleDb.OleDbDataAdapter
        Dim rowx As SolvaRexDataSet.TransactionLineRow
        Dim cmd As String
        SolvaRex.Clear()

        cmd = ResourceStrings.aced(454354)
        bClientTotal = True
        cmd &= ResourceStrings.aced(454474)
        cmd &= ResourceStrings.aced(96670)
        ' The range is widened to one day before StartDate and one day after EndDate, e.g. 1 to 31
        ' March gives bounds on the last day of February and on 1 April; the comparison operators
        ' sit in the resource fragments.
        cmd = cmd & ResourceStrings.aced(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        cmd = cmd & ResourceStrings.aced(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        cmd &= ResourceStrings.aced(454592)
        c1Chart1.Header.Text = ResourceStrings.aced(453194)

        ' The adapter opens and closes OleDbConnection1 by itself during Fill, so no explicit Open
        ' is needed here.
        daper = New OleDb.OleDbDataAdapter(cmd, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "TxnLine")

        For Each rowx In SolvaRex.TxnLine.Rows
            With rowx
                Select Case .ItemType
                    Case 0
                        .Description = "Retail"
                    Case 1
                        .Description = "Services"
                    Case 2
                        .Description = "Packages"
                    Case 3
                        .Description = "Gift Certificate(s)"
                    Case 4
                        .Description = "Payments"
                End Select
            End With
        Next
        Refreshchart()
    End Sub
    ''' <summary>
    ''' Counts appointments per appointment type. Each source row either adds 1 to the TxnLine row
    ''' that already carries its type label, or creates that row with a count of 1.
    ''' </summary>
    Private Sub GetClientsGrafix()
        SolvaRex.Clear()
        bClientTotal = False
        Dim RowP As SolvaRexDataSet.ApptRow
        Dim daper As OleDb.OleDbDataAdapter
        Dim sql As String = ResourceStrings.aced(454770)
        sql &= ResourceStrings.aced(454876)
        sql = sql & ResourceStrings.aced(100958) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        sql = sql & ResourceStrings.aced(79578) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        c1Chart1.Header.Text = ResourceStrings.aced(453300)

        daper = New OleDb.OleDbDataAdapter(sql, Me.OleDbConnection1)
        Dim rowF As SolvaRexDataSet.TransactionLineRow
        Dim aroFaund() As SolvaRexDataSet.TransactionLineRow
        ' Appointments are filled into a separate dataset so that SolvaRex.TxnLine only ever holds
        ' the aggregated slice rows.
        Dim dsAppt As New SolvaRexDataSet
        daper.Fill(dsAppt, "Appt")

        For Each RowP In dsAppt.Appt.Rows
            With RowP
                If .IsApptTypeNull Then .ApptType = ""
                ' When Firstin falls between the two formatted bounds, the type is replaced by the
                ' catch-all label. The code mappings below then no longer match that row, so it is
                ' counted under the catch-all.
                If .Firstin > Format(StartDate.Value.AddDays(1), ResourceStrings.aced(58642)) And .Firstin < Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) Then _
                   .ApptType = "All Apointment(s)"

                ' Short type codes are mapped to display names, and an empty type (including a
                ' null, blanked above) becomes Unclassified.
                If .ApptType = "Start" Then .ApptType = "One Star"
                If .ApptType = "SP" Then .ApptType = "Silver"
                If .ApptType = "GP" Then .ApptType = "Gold"
                If .ApptType = "BP" Then .ApptType = "Black"
                If .ApptType = "" Then .ApptType = "Unclassified"

                ' Single quotes are doubled so a type name containing an apostrophe does not break
                ' the DataTable.Select filter expression.
                aroFaund = SolvaRex.TxnLine.Select("Description ='" & .ApptType.Replace("'", "''") & "'")
                If aroFaund.Length > 0 Then
                    aroFaund(0).TotalSold += 1
                Else
                    rowF = SolvaRex.TxnLine.NewTxnLineRow
                    rowF.Description = .ApptType
                    rowF.TotalSold = 1
                    SolvaRex.TxnLine.AddTxnLineRow(rowF)
                End If
            End With
        Next
        Refreshchart()

    End Sub
    ''' <summary>
    ''' Sorts clients into three slices (new, returning and lapsed) using their first and last visit
    ''' dates against StartDate, EndDate and datr.
    ''' </summary>
    Private Sub GetClientsReturnGrafix()
        bClientTotal = False
        SolvaRex.Clear()
        Dim iReturn As Integer
        Dim daper As OleDb.OleDbDataAdapter
        Dim rowC As SolvaRexDataSet.ClientRow
        Dim sql As String = ResourceStrings.aced(455102)
        c1Chart1.Header.Text = ResourceStrings.aced(455186) & PickName
        ' A positive PickWhich replaces the base query with one that ends in the employee id, so
        ' that employee's filter happens in the database rather than in the loop below.
        If PickWhich > 0 Then sql = ResourceStrings.aced(455232) & CStr(PickWhich)

        daper = New OleDb.OleDbDataAdapter(sql, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "Client")

        Dim iNew As Integer = 0
        iReturn = 0
        Dim iLost As Integer = 0
        ' bSkip starts False and is only changed for PickWhich 0 or -1, so with a positive
        ' PickWhich every fetched client is classified.
        Dim bSkip As Boolean = False
        Dim rowF As SolvaRexDataSet.TransactionLineRow

        For Each rowC In SolvaRex.Client.Rows
            With rowC
                ' A null Emp_ID is stored as 0 so those clients count as having no employee in
                ' both filters below.
                If .IsEmp_IDNull Then .Emp_ID = 0
                If PickWhich = 0 Then
                    If .Emp_ID <> 0 Then
                        bSkip = True
                    Else
                        bSkip = False
                    End If
                End If
                If PickWhich = -1 Then
                    If .Emp_ID = 0 Then
                        bSkip = True
                    Else
                        bSkip = False
                    End If
                End If
                If Not bSkip Then
                    ' A client with no Lastin is treated as last seen on their first visit.
                    If .IsLastinNull Then .Lastin = .Firstin
                    ' Clients last seen before StartDate are lapsed only if that visit is also
                    ' more than datr days before StartDate. With datr 30 and StartDate 1 March, a
                    ' last visit on 10 January counts as lapsed, while one on 15 February is not
                    ' counted at all.
                    If .Lastin < CDate(ResourceStrings.aced(26326) & Format(StartDate.Value, ResourceStrings.aced(58750)) & ResourceStrings.aced(26326)) Then
                        If .Lastin < CDate(ResourceStrings.aced(26326) & Format(StartDate.Value.AddDays(-datr), ResourceStrings.aced(58750)) & ResourceStrings.aced(26326)) Then iLost += 1
                    ' Clients last seen between StartDate and EndDate are new when their first
                    ' visit is after StartDate and returning otherwise; a last visit on or after
                    ' EndDate falls through both branches and is not counted.
                    ElseIf .Lastin < CDate(ResourceStrings.aced(26326) & Format(EndDate.Value, ResourceStrings.aced(58642)) & ResourceStrings.aced(26326)) Then
                        If .Firstin > CDate(ResourceStrings.aced(26326) & Format(StartDate.Value, ResourceStrings.aced(58750)) & ResourceStrings.aced(26326)) Then
                            iNew += 1
                        Else
                            iReturn += 1
                        End If
                    End If
                End If
            End With
        Next

        ' Exactly three slice rows are always added, in the order new, returning, lapsed, even
        ' when a count is zero.
        rowF = SolvaRex.TxnLine.NewTxnLineRow
        rowF.Description = ResourceStrings.aced(455330)
        rowF.TotalSold = iNew
        SolvaRex.TxnLine.AddTxnLineRow(rowF)

        rowF = SolvaRex.TxnLine.NewTxnLineRow
        rowF.Description = ResourceStrings.aced(455356)
        rowF.TotalSold = iReturn
        SolvaRex.TxnLine.AddTxnLineRow(rowF)

        rowF = SolvaRex.TxnLine.NewTxnLineRow
        ' Periods over 360 days are shown as datr / 365: 730 gives 2, while 400 gives a fractional
        ' value because the division is floating-point.
        If datr > 360 Then
            rowF.Description = ResourceStrings.aced(455394) & CStr(datr / 365) & ResourceStrings.aced(455454)
        Else
            rowF.Description = ResourceStrings.aced(455394) & CStr(datr) & ResourceStrings.aced(455476)
        End If
        rowF.TotalSold = iLost
        SolvaRex.TxnLine.AddTxnLineRow(rowF)

        Refreshchart()
    End Sub
    ''' <summary>
    ''' Counts clients by birth month into 13 buckets. Index 0 holds clients with no DOB and indexes
    ''' 1 to 12 hold January to December; each bucket becomes one slice, even when empty.
    ''' </summary>
    Private Sub GetDob()
        Dim kx As Integer
        Dim daper As OleDb.OleDbDataAdapter
        Dim rowC As SolvaRexDataSet.ClientRow
        Dim sql As String
        Dim kRow As SolvaRexDataSet.TransactionLineRow

        SolvaRex.Clear()
        bClientTotal = False

        sql = ResourceStrings.aced(455492)
        c1Chart1.Header.Text = ResourceStrings.aced(453078)

        daper = New OleDb.OleDbDataAdapter(sql, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "Client")

        ' VB array bounds are inclusive, so (12) gives 13 slots, 0 to 12, which lets DOB.Month
        ' index the array directly.
        Dim SMonth(12) As String
        Dim avMonth(12) As Integer

        For kx = 0 To 12
            avMonth(kx) = 0
            If kx > 0 Then
                ' Each month name is produced by formatting a date in month kx with "MMM", so the
                ' labels follow the current culture's abbreviations.
                SMonth(kx) = Format(CDate(ResourceStrings.aced(26326) & kx & "/1/1998"), "MMM")
            Else
                SMonth(kx) = "Blank"
            End If
        Next

        For Each rowC In SolvaRex.Client.Rows
            With rowC
                If .IsDOBNull Then
                    avMonth(0) += 1
                Else
                    kx = .DOB.Month
                    ' A client born in July has DOB.Month 7 and increments avMonth(7).
                    avMonth(kx) += 1
                End If
            End With
        Next

        For kx = 0 To 12
            kRow = SolvaRex.TxnLine.NewTxnLineRow
            kRow.Description = SMonth(kx)
            kRow.TotalSold = avMonth(kx)
            SolvaRex.TxnLine.AddTxnLineRow(kRow)
        Next
        Refreshchart()
    End Sub
    ''' <summary>
    ''' Replaces null Total0 to Total4 values with 0, because reading a null column through a typed
    ''' DataRow property throws; GetSaleSummary reads these properties right after filling.
    ''' </summary>
    Private Sub clearChartData()
        Dim rowE As SolvaRexDataSet.ChartDataRow

        For Each rowE In SolvaRex.ChartData.Rows
            With rowE
                If .IsTotal0Null Then .Total0 = 0
                If .IsTotal1Null Then .Total1 = 0
                If .IsTotal2Null Then .Total2 = 0
                If .IsTotal3Null Then .Total3 = 0
                If .IsTotal4Null Then .Total4 = 0
            End With
        Next

    End Sub
    ''' <summary>
    ''' Shows one row of sale totals as four slices: net sales, tax, gratuities and discounts.
    ''' </summary>
    Private Sub GetSaleSummary()
        SolvaRex.Clear()
        bClientTotal = True

        Dim daper As OleDb.OleDbDataAdapter
        Dim RowP As SolvaRexDataSet.ChartDataRow
        Dim cmd As String = ResourceStrings.aced(455626)
        cmd &= ResourceStrings.aced(455878)
        cmd = cmd & ResourceStrings.aced(93480) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        cmd = cmd & ResourceStrings.aced(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)

        ' bClientTotal is already set at the top; this repeat does not change the outcome.
        bClientTotal = True
        c1Chart1.Header.Text = ResourceStrings.aced(453244)

        daper = New OleDb.OleDbDataAdapter(cmd, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "ChartData")
        clearChartData()

        Dim rowF As SolvaRexDataSet.TransactionLineRow

        ' Only the first result row is used; with no rows, TxnLine stays empty and the chart is
        ' redrawn with no slices.
        If (SolvaRex.ChartData.Rows.Count > 0) Then
            RowP = SolvaRex.ChartData.Rows(0)
            With RowP
                rowF = SolvaRex.TxnLine.NewTxnLineRow
                rowF.Description = "Net Sale(after discount)"
                rowF.TotalSold = .Total0
                SolvaRex.TxnLine.AddTxnLineRow(rowF)

                rowF = SolvaRex.TxnLine.NewTxnLineRow
                rowF.Description = "Tax Collected"
                rowF.TotalSold = .Total1
                SolvaRex.TxnLine.AddTxnLineRow(rowF)

                rowF = SolvaRex.TxnLine.NewTxnLineRow
                rowF.Description = "Gratuties Collected"
                rowF.TotalSold = .Total2
                SolvaRex.TxnLine.AddTxnLineRow(rowF)

                rowF = SolvaRex.TxnLine.NewTxnLineRow
                rowF.Description = "Discount Given"
                rowF.TotalSold = .Total3
                SolvaRex.TxnLine.AddTxnLineRow(rowF)

            End With
        End If
        Refreshchart()
    End Sub
    ''' <summary>
    ''' bSame picks one of two query heads and tails and the matching header. True charts using the
    ''' second value format and False using the first, through bClientTotal. The shared middle
    ''' applies the date range.
    ''' </summary>
    Private Sub GetPaymentTypes(ByVal bSame As Boolean)
        SolvaRex.Clear()
        Dim daper As OleDb.OleDbDataAdapter
        Dim rowF As SolvaRexDataSet.TransactionLineRow
        Dim cmd As String
        If bSame Then
            cmd = ResourceStrings.aced(455954)
            bClientTotal = False
        Else
            cmd = ResourceStrings.aced(456176)
            bClientTotal = True
        End If
        cmd &= ResourceStrings.aced(456398)
        cmd &= ResourceStrings.aced(456636)
        cmd = cmd & ResourceStrings.aced(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        cmd = cmd & ResourceStrings.aced(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        cmd &= ResourceStrings.aced(456708)
        If bSame Then
            cmd &= ResourceStrings.aced(456770)
            c1Chart1.Header.Text = ResourceStrings.aced(453594)
        Else
            cmd &= ResourceStrings.aced(456852)
            c1Chart1.Header.Text = ResourceStrings.aced(456924)
        End If

        daper = New OleDb.OleDbDataAdapter(cmd, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "TxnLine")

        With SolvaRex
            For Each rowF In .TxnLine.Rows
                With rowF
                    ' The null check must come before the Trim check, because reading Description
                    ' on a null column throws; together they give blank or missing descriptions a
                    ' placeholder label.
                    If .IsDescriptionNull Then .Description = ResourceStrings.aced(456968)
                    If .Description.Trim = "" Then .Description = ResourceStrings.aced(456968)
                End With
            Next
        End With
        Refreshchart()
    End Sub
    ''' <summary>
    ''' Follows the same pattern as GetPaymentTypes with different query heads and headers; the
    ''' shared middle and tail fragments are the same, so only the selection differs.
    ''' </summary>
    Private Sub GetAmountFrom(ByVal bSame As Boolean)
        Dim daper As OleDb.OleDbDataAdapter
        Dim kdt As SolvaRexDataSet.TransactionLineRow
        Dim cmd As String
        SolvaRex.Clear()
        If bSame Then
            cmd = ResourceStrings.aced(457002)
            bClientTotal = False
        Else
            cmd = ResourceStrings.aced(457210)
            bClientTotal = True
        End If
        cmd &= ResourceStrings.aced(456398)
        cmd &= ResourceStrings.aced(456636)
        cmd = cmd & ResourceStrings.aced(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        cmd = cmd & ResourceStrings.aced(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        cmd &= ResourceStrings.aced(456708)
        If bSame Then
            cmd &= ResourceStrings.aced(456770)
            c1Chart1.Header.Text = ResourceStrings.aced(454154)
        Else
            cmd &= ResourceStrings.aced(456852)
            c1Chart1.Header.Text = ResourceStrings.aced(457418)
        End If

        daper = New OleDb.OleDbDataAdapter(cmd, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "TxnLine")
        With SolvaRex
            For Each kdt In .TxnLine.Rows
                With kdt
                    If .IsDescriptionNull Then .Description = ResourceStrings.aced(456968)
                    If .Description.Trim = "" Then .Description = ResourceStrings.aced(456968)
                End With
            Next
        End With
        Refreshchart()
    End Sub
    ''' <summary>
    ''' Uses the same bSame pattern as GetPaymentTypes, but with its own middle and tail fragments
    ''' that GetPaymentTake also uses. Blank descriptions get a different placeholder.
    ''' </summary>
    Private Sub GetTopRetail(ByVal bSame As Boolean)
        Dim daper As OleDb.OleDbDataAdapter
        Dim rowF As SolvaRexDataSet.TransactionLineRow
        Dim cmd As String
        SolvaRex.Clear()
        If bSame Then
            cmd = ResourceStrings.aced(457456)
            bClientTotal = False
        Else
            cmd = ResourceStrings.aced(457676)
            bClientTotal = True
        End If
        cmd &= ResourceStrings.aced(457892)
        cmd &= ResourceStrings.aced(458124)
        cmd = cmd & ResourceStrings.aced(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        cmd = cmd & ResourceStrings.aced(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        cmd &= ResourceStrings.aced(458194)
        If bSame Then
            cmd &= ResourceStrings.aced(456770)
            c1Chart1.Header.Text = ResourceStrings.aced(458254)
        Else
            cmd &= ResourceStrings.aced(456852)
            c1Chart1.Header.Text = ResourceStrings.aced(458306)
        End If

        daper = New OleDb.OleDbDataAdapter(cmd, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "TxnLine")
        With SolvaRex
            For Each rowF In .TxnLine.Rows
                With rowF
                    If .IsDescriptionNull Then .Description = ResourceStrings.aced(458360)
                    If .Description.Trim = "" Then .Description = ResourceStrings.aced(458360)
                End With
            Next
        End With
        Refreshchart()
    End Sub
    ''' <summary>
    ''' Mirrors GetTopRetail with different query heads and headers; the date filtering, grouping
    ''' tail and placeholder are the same.
    ''' </summary>
    Private Sub GetPaymentTake(ByVal bSame As Boolean)
        SolvaRex.Clear()
        Dim daper As OleDb.OleDbDataAdapter
        Dim rowF As SolvaRexDataSet.TransactionLineRow
        Dim cmd As String
        If bSame Then
            cmd = ResourceStrings.aced(458392)
            bClientTotal = False
        Else
            cmd = ResourceStrings.aced(458598)
            bClientTotal = True
        End If
        cmd &= ResourceStrings.aced(457892)
        cmd &= ResourceStrings.aced(458124)
        cmd = cmd & ResourceStrings.aced(62074) & Format(StartDate.Value.AddDays(-1), ResourceStrings.aced(58642)) & ResourceStrings.aced(58678)
        cmd = cmd & ResourceStrings.aced(62110) & Format(EndDate.Value.AddDays(1), ResourceStrings.aced(58750)) & ResourceStrings.aced(60514)
        cmd &= ResourceStrings.aced(458194)
        If bSame Then
            cmd &= ResourceStrings.aced(456770)
            c1Chart1.Header.Text = ResourceStrings.aced(458800)
        Else
            cmd &= ResourceStrings.aced(456852)
            c1Chart1.Header.Text = ResourceStrings.aced(458846)
        End If

        daper = New OleDb.OleDbDataAdapter(cmd, Me.OleDbConnection1)
        daper.Fill(Me.SolvaRex, "TxnLine")
        With SolvaRex
            For Each rowF In .TxnLine.Rows
                With rowF
                    If .IsDescriptionNull Then .Description = ResourceStrings.aced(458360)
                    If .Description.Trim = "" Then .Description = ResourceStrings.aced(458360)
                End With
            Next
        End With
        Refreshchart()
    End Sub

    ''' <summary>
    ''' Rebuilds all series and labels from SolvaRex.TxnLine.
    ''' </summary>
    Private Sub Refreshchart()
        ' Every loader ends here, so any slice, label or total change must keep the one-row,
        ' one-series, one-label correspondence that the mouse, print and export handlers depend
        ' on.
        Dim PassClrs() As Color
        Dim oChartData As C1.Win.C1Chart.ChartData
        Dim oGroup As C1.Win.C1Chart.ChartGroup
        Dim row As SolvaRexDataSet.TransactionLineRow
        Dim pk As Integer
        Dim itemsTocharge() As Integer
        Dim ad As C1.Win.C1Chart.AttachMethodData
        Dim dl As C1.Win.C1Chart.DataLabel
        Dim clbl As C1.Win.C1Chart.Label
        Dim oSeries As C1.Win.C1Chart.ChartDataSeries

        ' The total is reset before the loop so it reflects only the rows now being charted.
        GP_Total = 0
        oGroup = Me.c1Chart1.ChartGroups(0)
        Me.c1Chart1.ChartLabels.LabelsCollection.Clear()
        oGroup.ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Pie
        oGroup.Pie.OtherOffset = 0
        oGroup.Pie.Start = Integer.Parse(txtStartAngle.Text)

        oChartData = oGroup.ChartData
        oChartData.SeriesList.Clear()
        Me.c1Chart1.ChartLabels.LabelsCollection.Clear()

        ' Each loader sets the header text just before this call, so appending the date range here
        ' adds it once per refresh.
        Me.c1Chart1.Header.Text = Me.c1Chart1.Header.Text & ResourceStrings.aced(16418) & Format(StartDate.Value, ResourceStrings.aced(24666)) & ResourceStrings.aced(57498) & Format(EndDate.Value, ResourceStrings.aced(24666))

        itemsTocharge = New Integer() {30, 18, 26, 10, 40, 26, 12, 35}
        PassClrs = New Color() {Color.LightPink, Color.Tan, Color.LightGreen, Color.MediumTurquoise, Color.LightBlue, Color.Magenta, Color.LightSeaGreen, _
                               Color.LightCoral, Color.LightYellow, Color.HotPink, Color.LightCyan, Color.Aqua, Color.Chartreuse, Color.Coral, _
                              Color.Fuchsia, Color.LightCyan, Color.LightGray, Color.LightSkyBlue, Color.LightYellow, Color.LightSteelBlue}

        pk = 0
        For Each row In SolvaRex.TxnLine.Rows
            ' The 20-colour palette is reused in a cycle: the 21st row gets colour 0 again, the
            ' 22nd colour 1, and so on.
            If pk > PassClrs.Length - 1 Then pk = 0
            oSeries = oChartData.SeriesList.AddNewSeries
            ' Each row becomes its own series with a single point, so every slice is one series
            ' and series index equals TxnLine row order.
            oSeries.PointData.Length = 1
            GP_Total += row.TotalSold
            oSeries.PointData(0) = New PointF(1, row.TotalSold)
            oSeries.LineStyle.Color = PassClrs(pk)
            oSeries.Label = row.Description

            dl = oSeries.DataLabel
            dl.Compass = C1.Win.C1Chart.LabelCompassEnum.RadialText
            dl.Offset = -2
            If bClientTotal Then
                dl.Text = ResourceStrings.aced(458894)
            Else
                dl.Text = ResourceStrings.aced(458956)
            End If
            dl.Style.BackColor = Color.Transparent
            dl.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
            dl.Visible = radioDataLabOn.Checked

            ' One chart label is added per series in the same order, so ChartLabels(i) always
            ' describes series i; c1Chart1_MouseMove reads labels by series index on that basis.
            clbl = Me.c1Chart1.ChartLabels.LabelsCollection.AddNewLabel()
            clbl.AttachMethod = C1.Win.C1Chart.AttachMethodEnum.DataIndex
            'this attach data index has to be data index, shows up elsewhere if point index is used
            ad = clbl.AttachMethodData
            ad.GroupIndex = 0
            ad.PointIndex = 0
            ' Count - 1 is the index of the series added a moment ago in this iteration.
            ad.SeriesIndex = oChartData.SeriesList.Count - 1
            clbl.Text = row.Description
            clbl.Compass = C1.Win.C1Chart.LabelCompassEnum.Radial
            clbl.Connected = True
            clbl.Offset = 10
            ' Both label kinds start with the visibility currently chosen by the radio buttons, so
            ' a refresh keeps the user's choice.
            clbl.Visible = radioLabelsOn.Checked
            pk += 1
        Next
    End Sub
    ''' <summary>
    ''' Shows or hides every chart label at once; Refreshchart reads the radio button again when it
    ''' rebuilds the labels.
    ''' </summary>
    Private Sub setAllLabels(ByVal bVis As Boolean)
        Dim mlbl As C1.Win.C1Chart.Label
        For Each mlbl In Me.c1Chart1.ChartLabels.LabelsCollection
            mlbl.Visible = bVis
        Next
    End Sub
    Private Sub rbwLabelsOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioLabelsOn.CheckedChanged
        Dim rb As RadioButton = sender
        ' CheckedChanged fires on both the button being checked and the one being cleared, so only
        ' the newly checked button acts.
        If rb.Checked Then setAllLabels(True)
    End Sub
    Private Sub rbwLabelsOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioLabelsOff.CheckedChanged
        Dim rb As RadioButton = sender
        If rb.Checked Then setAllLabels(False)
    End Sub
    ''' <summary>
    ''' Applies visibility to the value label attached to every series in the first chart group.
    ''' </summary>
    Private Sub setDataLabels(ByVal bVis As Boolean)
        Dim mds As C1.Win.C1Chart.ChartDataSeries
        For Each mds In Me.c1Chart1.ChartGroups.Group0.ChartData.SeriesList
            mds.DataLabel.Visible = bVis
        Next
    End Sub

    Private Sub rbwDataLabOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioDataLabOn.CheckedChanged
        Dim rb As RadioButton = sender
        If rb.Checked Then setDataLabels(True)
    End Sub
    Private Sub rbwDataLabOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioDataLabOff.CheckedChanged
        Dim rb As RadioButton = sender
        If rb.Checked Then setDataLabels(False)
    End Sub
    ''' <summary>
    ''' Outlines are drawn around each slice of the first group when the box is checked.
    ''' </summary>
    Private Sub CheckBoxOutlines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOutlines.CheckedChanged
        Dim cb As CheckBox = sender
        Me.c1Chart1.ChartGroups(0).ShowOutline = cb.Checked
    End Sub
    Private Sub txtStartAngle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartAngle.TextChanged
        ' The current start angle is kept if parsing fails, e.g. while the box is empty after
        ' deleting all digits.
        Dim iStart As Integer = Me.c1Chart1.ChartGroups(0).Pie.Start
        Try
            iStart = Integer.Parse(txtStartAngle.Text)
            Me.c1Chart1.ChartGroups(0).Pie.Start = iStart
        Catch
            ' user is just typing garbage.
        End Try
    End Sub
    ''' <summary>
    ''' Each slice offset box carries its series index in Tag; the index check skips boxes whose
    ''' series does not exist, for example box 5 when only three slices are drawn.
    ''' </summary>
    Private Sub txtSlice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlice0Offset.TextChanged, txtSlice1Offset.TextChanged, _
            txtSlice2Offset.TextChanged, txtSlice3Offset.TextChanged, txtSlice4Offset.TextChanged, txtSlice5Offset.TextChanged, txtSlice6Offset.TextChanged, _
            txtSlice7Offset.TextChanged
        Dim txt As TextBox = sender
        Dim iSeries As Integer = CInt(txt.Tag)
        Dim sers As C1.Win.C1Chart.ChartDataSeriesCollection = Me.c1Chart1.ChartGroups(0).ChartData.SeriesList
        If iSeries >= 0 AndAlso iSeries < sers.Count Then
            Dim ser As C1.Win.C1Chart.ChartDataSeries = sers(iSeries)
            Dim offset As Integer = ser.Offset
            Try
                offset = Integer.Parse(txt.Text)
                ser.Offset = offset
            Catch
                ' user is just typing garbage.
            End Try
        End If
    End Sub
    Private Sub txtOtherOffset_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherOffset.TextChanged
        Dim txt As TextBox = sender
        Dim offset As Integer = Me.c1Chart1.ChartGroups(0).Pie.OtherOffset
        Try
            offset = Integer.Parse(txt.Text)
            Me.c1Chart1.ChartGroups(0).Pie.OtherOffset = offset
        Catch
            ' user is just typing garbage.
        End Try
    End Sub
    ''' <summary>
    ''' Only digits and backspace are accepted, so the start angle and offsets can never be typed as
    ''' negative; pasted text can still reach the parse handlers, which ignore bad input.
    ''' </summary>
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartAngle.KeyPress, txtSlice0Offset.KeyPress, txtSlice1Offset.KeyPress, txtSlice2Offset.KeyPress, txtSlice3Offset.KeyPress, txtSlice4Offset.KeyPress, txtSlice5Offset.KeyPress, txtSlice6Offset.KeyPress, txtSlice7Offset.KeyPress, txtOtherOffset.KeyPress
        If (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back Then
            ' digits and backspace ok
        Else
            e.Handled = True
        End If
    End Sub
    'show labels on mouse over chart
    Private Sub c1Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1Chart1.MouseMove
        ' Runs only while no mouse button is held, and writes a line into the footer with the
        ' hovered slice's label, formatted value and share of GP_Total.
        If e.Button.Equals(MouseButtons.None) Then
            Dim ch As C1.Win.C1Chart.C1Chart = sender

            Dim groupIndex, pointIndex, seriesIndex As Integer
            Dim tag As C1.Win.C1Chart.ChartRegionEnum = ch.ChartRegionFromCoord(e.X, e.Y)
            seriesIndex = -1
            pointIndex = -1
            groupIndex = -1
            Dim nPer As String = ""
            ' Over the legend, the series is found from the legend entry; elsewhere, from the pie
            ' slice under the pointer.
            If tag.Equals(C1.Win.C1Chart.ChartRegionEnum.Legend) Then
                If ch.Legend.SeriesFromCoord(e.X, e.Y, groupIndex, seriesIndex) Then
                    If groupIndex >= 0 AndAlso seriesIndex >= 0 Then
                        If bClientTotal Then
                            nPer = Format(ch.ChartGroups(0).ChartData(seriesIndex).Y(0), ResourceStrings.aced(459006))
                        Else
                            nPer = Format(ch.ChartGroups(0).ChartData(seriesIndex).Y(0), ResourceStrings.aced(459024))
                        End If
                        ' A zero total becomes 1 to avoid dividing by zero; GP_Total then stays 1
                        ' until the next Refreshchart.
                        If GP_Total = 0 Then GP_Total = 1
                        ' The percentage is value over total, e.g. a slice of 25 out of a total of
                        ' 200 shows as 13% with the "##%" format.
                        ch.Footer.Text = c1Chart1.ChartLabels(seriesIndex).Text & nPer & ResourceStrings.aced(23544) & Format(ch.ChartGroups(0).ChartData(seriesIndex).Y(0) / GP_Total, "##%")
                    End If
                End If
            Else
                Dim chartGroup As C1.Win.C1Chart.ChartGroup = ch.ChartGroups(0)
                If chartGroup.CoordToDataIndex(e.X, e.Y, C1.Win.C1Chart.CoordinateFocusEnum.YCoord, seriesIndex, pointIndex, groupIndex) Then
                    If groupIndex = 0 AndAlso seriesIndex >= 0 AndAlso pointIndex >= 0 Then
                        If bClientTotal Then
                            nPer = Format(ch.ChartGroups(0).ChartData(seriesIndex).Y(0), ResourceStrings.aced(459006))
                        Else
                            nPer = Format(ch.ChartGroups(0).ChartData(seriesIndex).Y(0), ResourceStrings.aced(459056))
                        End If
                        If GP_Total = 0 Then GP_Total = 1
                        ch.Footer.Text = c1Chart1.ChartLabels(seriesIndex).Text & nPer & ResourceStrings.aced(23544) & Format(ch.ChartGroups(0).ChartData(seriesIndex).Y(0) / GP_Total, "##%")
                    Else
                        If Not ch.Footer.Text.Equals("No Charge") Then
                            ch.Footer.Text = ResourceStrings.aced(23544)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the offset box whose Tag is a boxed Integer equal to index and writes the offset into
    ''' it. Setting Text raises txtSlice_TextChanged, which applies the same offset again. Series
    ''' beyond the boxes present are silently ignored.
    ''' </summary>
    Private Sub setSliceLabelOffset(ByVal index As Integer, ByVal offset As Integer)
        Dim ctl As Control
        For Each ctl In grpSliceOffsets.Controls
            If TypeOf ctl Is TextBox AndAlso _
                TypeOf ctl.Tag Is Integer AndAlso _
                ctl.Tag.Equals(index) Then
                ctl.Text = offset.ToString
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' A left click on a legend entry shows or hides that series; a left click on a slice moves it
    ''' out of the pie or back.
    ''' </summary>
    Private Sub c1Chart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1Chart1.MouseUp
        Dim chart As C1.Win.C1Chart.C1Chart = sender
        If e.Button.Equals(MouseButtons.Left) Then
            Dim groupIndex, pointIndex, seriesIndex As Integer
            seriesIndex = -1
            pointIndex = -1
            groupIndex = -1
            Dim chartGroup As C1.Win.C1Chart.ChartGroup = chart.ChartGroups(0)
            Dim series As C1.Win.C1Chart.ChartDataSeries = Nothing
            Dim tag As C1.Win.C1Chart.ChartRegionEnum = chart.ChartRegionFromCoord(e.X, e.Y)
            If tag.Equals(C1.Win.C1Chart.ChartRegionEnum.Legend) Then
                If chart.Legend.SeriesFromCoord(e.X, e.Y, groupIndex, seriesIndex) Then
                    series = chartGroup.ChartData.SeriesList(seriesIndex)
                    If series.Display.Equals(C1.Win.C1Chart.SeriesDisplayEnum.Show) Then
                        series.Display = C1.Win.C1Chart.SeriesDisplayEnum.Hide
                    Else
                        series.Display = C1.Win.C1Chart.SeriesDisplayEnum.Show
                    End If
                End If
                ' The method returns after a legend click so the same click is not also treated as
                ' a slice click.
                Return
            End If
            If chartGroup.CoordToDataIndex(e.X, e.Y, C1.Win.C1Chart.CoordinateFocusEnum.YCoord, seriesIndex, pointIndex, groupIndex) Then
                If groupIndex = 0 AndAlso seriesIndex >= 0 AndAlso pointIndex >= 0 Then
                    series = chartGroup.ChartData.SeriesList(seriesIndex)
                    Dim offset As Integer = series.Offset
                    ' The offset is toggled between 0 and 40, so a second click puts an exploded
                    ' slice back.
                    If offset = 0 Then
                        ' select some series
                        offset = 40
                    Else
                        offset = 0
                    End If
                    series.Offset = offset
                    ' Keeps the matching offset text box in step with the new offset.
                    setSliceLabelOffset(seriesIndex, offset)
                End If
            End If
        End If
    End Sub
    Private Sub udDepth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDepth.ValueChanged
        ' Depth and elevation only reach the chart while 3D is on; otherwise the new values wait
        ' until check3D is checked.
        If check3D.Checked Then c1Chart1.ChartArea.PlotArea.View3D.Depth = Convert.ToInt32(udDepth.Value)
    End Sub
    Private Sub udElev_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udElev.ValueChanged
        If check3D.Checked Then c1Chart1.ChartArea.PlotArea.View3D.Elevation = Convert.ToInt32(udElev.Value)
    End Sub
    Private Sub check3D_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles check3D.CheckedChanged
        If check3D.Checked Then
            c1Chart1.ChartArea.PlotArea.View3D.Depth = Convert.ToInt32(udDepth.Value)
            c1Chart1.ChartArea.PlotArea.View3D.Elevation = Convert.ToInt32(udElev.Value)
            udDepth.Enabled = True
            udElev.Enabled = True
        Else
            ' Setting depth to 0 is what makes the pie flat again; the elevation is left as it
            ' was.
            c1Chart1.ChartArea.PlotArea.View3D.Depth = 0
            udDepth.Enabled = False
            udElev.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each checked option runs its loader in turn. Every loader clears SolvaRex and rebuilds the
    ''' chart, so if several options were checked, the last one to run decides what is shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If rbtop10sp.Checked Then GetPaymentTypes(True)
        If rbTop10sr.Checked Then GetPaymentTypes(False)
        If rbAllServ.Checked Then GetAmountFrom(True)
        If rbAllServRev.Checked Then GetAmountFrom(False)
        If rbAllRetQuant.Checked Then GetPaymentTake(True)
        If rbAllRetaAmt.Checked Then GetPaymentTake(False)
        If rbTop10rr.Checked Then GetTopRetail(False)
        If rbTop10rs.Checked Then GetTopRetail(True)
        If rbApptTypes.Checked Then GetClientsGrafix()
        If rbPaytypes.Checked Then GetSaleSummary()
        If rbSales.Checked Then GetAmountGrafix()
        If rbClientRet.Checked Then
            ' The client-return report needs an employee filter and a day count first; if the
            ' dialog is cancelled, the previous chart and filter values are kept.
            Dim hw As New CertificateForms.ValidityPeriodDialog
            If hw.ShowDialog = DialogResult.OK Then
                PickWhich = hw.SelectedEmployeeId
                PickName = hw.SelectedEmployeeName
                datr = hw.SelectedDays

                GetClientsReturnGrafix()
            End If
        End If
        If rbDOB.Checked Then GetDob()
    End Sub


    ''' <summary>
    ''' Returns an empty rectangle at the origin, which Button2_Click passes as the print bounds.
    ''' </summary>
    Public Function GetPrintBounds() As Rectangle

        GetPrintBounds = Rectangle.Empty

        GetPrintBounds.X = 0
        GetPrintBounds.Y = 0
    End Function

    ''' <summary>
    ''' Prints the chart landscape and fitted to the page. It temporarily removes borders, whitens
    ''' the backgrounds and fixes the size at 800 by 500, then restores the size and colours it
    ''' saved. Borders are set back to Raised as in Form1_Load, and the footer keeps the stamp
    ''' written here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Print the current C1Chart1 object using landscape orientation.
        Me.c1Chart1.Footer.Text = AppState.State & ResourceStrings.aced(23544) & Format(Now(), ResourceStrings.aced(1816))

        'first, resize and readjust and change small vars
        Dim pSettings As New System.Drawing.Printing.PageSettings()
        pSettings.Landscape = True
        Dim origW As Integer = Me.c1Chart1.Width
        Dim origH As Integer = Me.c1Chart1.Height
        Dim origBack As Color = Me.c1Chart1.Style.BackColor
        Dim origPlotBack As Color = Me.c1Chart1.ChartArea.PlotArea.BackColor
        Me.c1Chart1.Header.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
        Me.c1Chart1.Legend.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
        Me.c1Chart1.ChartArea.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
        Me.c1Chart1.Style.BackColor = Color.White
        Me.c1Chart1.ChartArea.PlotArea.BackColor = Color.White
        Me.c1Chart1.Width = 800
        Me.c1Chart1.Height = 500
        ' Refresh forces a redraw at the temporary size and colours before PrintChart reads the
        ' chart.
        Me.c1Chart1.Refresh()
        'then print
        c1Chart1.PrintChart(C1.Win.C1Chart.PrintScaleEnum.FitPage, GetPrintBounds(), pSettings)
        'then set back to original
        Me.c1Chart1.Header.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
        Me.c1Chart1.Legend.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
        Me.c1Chart1.ChartArea.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
        Me.c1Chart1.Width = origW
        Me.c1Chart1.Height = origH
        Me.c1Chart1.Style.BackColor = origBack
        Me.c1Chart1.ChartArea.PlotArea.BackColor = origPlotBack
        Me.c1Chart1.Refresh()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the current slices as a text table next to the executable, then tries to open that
    ''' file with the shell's default program; any failure to open it is ignored.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim maxLen As Integer
        Dim oSeries As C1.Win.C1Chart.ChartDataSeries
        Dim salones As New TextLogWriter(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "ExportSalesGrafix.txt", False)

        salones.WriteLine(AppState.State & ResourceStrings.aced(23544) & Format(Now(), ResourceStrings.aced(1816)), False)
        salones.WriteLine("", False)
        salones.WriteLine(c1Chart1.Header.Text, False)
        salones.WriteLine("", False)

        'First get the maximum length to set for justification
        maxLen = 0
        For Each oSeries In Me.c1Chart1.ChartGroups(0).ChartData.SeriesList
            If oSeries.Label.Length > maxLen Then maxLen = oSeries.Label.Length
        Next
        ' The label column is at least 11 characters plus one space. For example, a longest label
        ' of 19 characters gives a column width of 20.
        If maxLen < 11 Then maxLen = 11 'for Items
        maxLen += 1

        salones.WriteLine("Items".PadRight(maxLen) & " | " & "Amount".PadLeft(15) & " | " & "Percent".PadLeft(15), False)
        For Each oSeries In Me.c1Chart1.ChartGroups(0).ChartData.SeriesList
            ' bClientTotal chooses how the value column is formatted; both branches divide by
            ' GP_Total from the last Refreshchart.
            If bClientTotal Then
                salones.WriteLine(oSeries.Label.PadRight(maxLen) & " | " & Format(oSeries.Y(0), ResourceStrings.aced(459142)).PadLeft(15) & _
                " | " & Format(oSeries.Y(0) / GP_Total, ResourceStrings.aced(459156)).PadLeft(15), False)
            Else
                salones.WriteLine(oSeries.Label.PadRight(maxLen) & ResourceStrings.aced(23544) & CStr(oSeries.Y(0)).PadLeft(15) & ResourceStrings.aced(115414) & Format(oSeries.Y(0) / GP_Total, ResourceStrings.aced(459156)).PadLeft(15), False)
            End If
        Next
        ' The writer is closed before Process.Start so the opened file holds all the lines written
        ' above.
        salones.Close()

        Try
            System.Diagnostics.Process.Start(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "ExportSalesGrafix.txt")

        Catch ex As Exception
        End Try


    End Sub
End Class
End Namespace
