' Builds cash drawer figures for one day or a date range, and looks up a drawer's close date by
' its reference. Both builder functions follow the same order. They merge the stored drawer and
' transactions into a new typed dataset and can add a drawer row. Unless the drawer is reconciled,
' they merge the end-of-day record, copy its totals onto the drawer row, fill per-type columns
' from a detail dataset and a summary, then derive CashSheetOpening and CashSheetClosing. Only row
' 0 of CashDrawerMgt and EOD, and the first matching detail row, are used. The lookups query the
' cashdrawer table through the shared secondary connection.
Namespace Utilities
    Partial Module AppointmentUtilities
        ''' <summary>
        ''' A new dataset is built on each call, and this function writes nothing back. When fAdd is
        ''' False and no drawer row was loaded for dDate, CashDrawerMgt comes back empty, so callers
        ''' must check its row count before reading Rows(0).
        ''' </summary>
        Function GetDailyCashDrawer(ByVal dDate As Date, Optional ByVal fAdd As Boolean = False) As SolvaRex.SolvaRexDataSet
            Dim DS As New SolvaRex.SolvaRexDataSet
            DS.Merge(LoadDailyTransactions(dDate))
            If DS.CashDrawerMgt.Rows.Count = 0 Then
                ' Without fAdd the result holds only what was loaded. With fAdd, an unsaved drawer
                ' row opened on dDate and marked not closed is added, so the steps below always
                ' have a row 0.
                If Not fAdd Then Return DS
                Dim dr = DS.CashDrawerMgt.NewCashDrawerMgtRow
                dr.OpenDate = dDate
                dr.Closed = False
                DS.CashDrawerMgt.AddCashDrawerMgtRow(dr)
            End If
            ' A reconciled drawer is returned as loaded, with none of its figures recomputed. From
            ' here on, the drawer row's stored totals are overwritten with freshly derived ones.
            If Not DS.CashDrawerMgt.Rows(0)("Reconciled") Then
                DS.Merge(LoadDayRecords(dDate))
                Dim dr As SolvaRex.SolvaRexDataSet.EODRow
                ' When no EOD row exists for the day, a blank one dated dDate is added so the
                ' copies below always have a source row.
                If DS.EOD.Rows.Count = 0 Then
                    dr = DS.EOD.NewEODRow
                    dr.EODDate = dDate
                    DS.EOD.AddEODRow(dr)
                End If
                dr = DS.EOD.Rows(0)
                ' Null EOD amounts become 0 so the drawer row receives zeros rather than DBNull.
                ' OpeningBalance is not zeroed here, which is why the cash sheet arithmetic
                ' further down checks it for null.
                If dr.IsCashInNull = True Then dr.CashIn = 0
                If dr.IsCashOutNull = True Then dr.CashOut = 0
                If dr.IsCheckinNull = True Then dr.Checkin = 0
                If dr.IsCCInNull = True Then dr.CCIn = 0
                If dr.IsCouponInNull = True Then dr.CouponIn = 0
                If dr.IsPointsInNull = True Then dr.PointsIn = 0
                If dr.IsGiftInNull = True Then dr.GiftIn = 0
                If dr.IsOnAccountInNull = True Then dr.OnAccountIn = 0
                If dr.IsCCSurchargeNull = True Then dr.CCSurcharge = 0
                ' These copies replace whatever the drawer row held, so edits to these fields on
                ' an unreconciled drawer are overwritten each time this runs.
                DS.CashDrawerMgt.Rows(0)("OpeningBalance") = DS.EOD.Rows(0)("OpeningBalance")
                DS.CashDrawerMgt.Rows(0)("CashOut") = DS.EOD.Rows(0)("CashOut")
                DS.CashDrawerMgt.Rows(0)("CashIn") = DS.EOD.Rows(0)("CashIn")
                DS.CashDrawerMgt.Rows(0)("Checkin") = DS.EOD.Rows(0)("Checkin")
                DS.CashDrawerMgt.Rows(0)("CCIn") = DS.EOD.Rows(0)("CCIn")
                DS.CashDrawerMgt.Rows(0)("OnAccountIn") = DS.EOD.Rows(0)("OnAccountIn")
                DS.CashDrawerMgt.Rows(0)("CCSurcharge") = DS.EOD.Rows(0)("CCSurcharge")
                DS.CashDrawerMgt.Rows(0)("CloseDate") = DS.EOD.Rows(0)("EODDate")
                ' ActualCheckin and NewCashIn keep any nonzero value already stored, and a null or
                ' 0 falls back to the Checkin or CashIn just copied from EOD. For example, stored
                ' 0 with EOD Checkin 120 gives 120, while stored 95 stays 95. These fallbacks read
                ' Checkin and CashIn before the manual extras are added below.
                If DS.CashDrawerMgt.Rows(0).IsNull("ActualCheckin") Then DS.CashDrawerMgt.Rows(0)("ActualCheckin") = 0
                If DS.CashDrawerMgt.Rows(0).IsNull("NewCashIn") Then DS.CashDrawerMgt.Rows(0)("NewCashIn") = 0
                If DS.CashDrawerMgt.Rows(0)("ActualCheckin") = 0 Then DS.CashDrawerMgt.Rows(0)("ActualCheckin") = DS.CashDrawerMgt.Rows(0)("Checkin")
                If DS.CashDrawerMgt.Rows(0)("NewCashIn") = 0 Then DS.CashDrawerMgt.Rows(0)("NewCashIn") = DS.CashDrawerMgt.Rows(0)("CashIn")
                DS.CashDrawerMgt.Rows(0)("SalaryPayout") = DS.EOD.Rows(0)("SalaryPayout")
                ' Addinfo enters both cash sheet totals further down, so a change to how it is
                ' computed moves CashSheetOpening and CashSheetClosing equally.
                DS.CashDrawerMgt.Rows(0)("Addinfo") = GetDayTotal(dDate)
                DS.CashDrawerMgt.Rows(0)("OtherAdvance") = GetDecimalTotalForDate(dDate, "", "")
                ' The per-type columns are zeroed first, so a type with no row in the day dataset
                ' shows 0 rather than the value stored with the drawer.
                DS.CashDrawerMgt.Rows(0)("C1000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C10000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C100_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C100000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C1000000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C1000000_OUT") = 0
                Dim dsTemp = LoadDayDataSet(dDate)
                Dim total As Decimal = 0
                Dim ExtraCashManualCh As Decimal = 0
                Dim ExtraCashManualCC As Decimal = 0
                ' Only the first table is read, and for each TransType filter only its first
                ' matching row. Each matched type from 1000000 down to 100 adds CashAmount minus
                ' Pennies to total. For example, CashAmount 50 with Pennies 2 adds 48.
                If dsTemp.Tables.Count > 0 Then
                    Dim drs = dsTemp.Tables(0).Select("TransType=1000000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C1000000_IN") = drs(0)("Pennies")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=100000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C100000_IN") = drs(0)("CashAmount")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=10000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C10000_IN") = drs(0)("Pennies")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=1000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C1000_IN") = drs(0)("CashAmount")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=100")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C100_IN") = drs(0)("Pennies")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    ' Type 110 adds its whole CashAmount to total with no Pennies deduction. Its
                    ' Checkin and CCAmount are held aside and added onto the drawer row after the
                    ' summary step.
                    drs = dsTemp.Tables(0).Select("TransType=110")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("ECash_IN") = drs(0)("CashAmount")
                        total += drs(0)("CashAmount")
                        ExtraCashManualCh += drs(0)("Checkin")
                        ExtraCashManualCC += drs(0)("CCAmount")
                    End If
                End If
                dsTemp = LoadDaySummary(dDate)
                If dsTemp.Tables.Count > 0 Then
                    ' SpentFor 0 and 1 set C1000_OUT and C100_OUT, or 0 when no row matches. If
                    ' the summary yields no table at all, these columns keep whatever was loaded.
                    Dim drs = dsTemp.Tables(0).Select("SpentFor=0")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C1000_OUT") = drs(0)("Amount")
                        DS.CashDrawerMgt.Rows(0)("") = drs(0)("")
                    Else
                        DS.CashDrawerMgt.Rows(0)("C1000_OUT") = 0
                        DS.CashDrawerMgt.Rows(0)("") = 0
                    End If
                    drs = dsTemp.Tables(0).Select("SpentFor=1")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C100_OUT") = drs(0)("Amount")
                        DS.CashDrawerMgt.Rows(0)("") = drs(0)("")
                    Else
                        DS.CashDrawerMgt.Rows(0)("C100_OUT") = 0
                        DS.CashDrawerMgt.Rows(0)("") = 0
                    End If

                    ' SpentFor 2 and 3 share C10_OUT: 2 sets it, or zeroes it, and 3 is added on
                    ' top. This block must run first, or it would overwrite the SpentFor 3 amount.
                    ' For example, 15 and 5 give 20.
                    drs = dsTemp.Tables(0).Select("SpentFor=2")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C10_OUT") = drs(0)("Amount")
                    Else
                        DS.CashDrawerMgt.Rows(0)("C10_OUT") = 0
                    End If

                    drs = dsTemp.Tables(0).Select("SpentFor=3")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C10_OUT") = DS.CashDrawerMgt.Rows(0)("C10_OUT") + drs(0)("Amount")
                    End If
                End If
                DS.CashDrawerMgt.Rows(0)("CashIn") = DS.CashDrawerMgt.Rows(0)("CashIn") + ExtraCashManualCh
                DS.CashDrawerMgt.Rows(0)("Checkin") = DS.CashDrawerMgt.Rows(0)("Checkin") + ExtraCashManualCC

                ' At this point total is the net from the TransType rows. Addinfo and CashOut are
                ' added and OpeningBalance subtracted, with null fields skipped, to give
                ' CashSheetOpening. For example, net 48, Addinfo 10, CashOut 5 and OpeningBalance
                ' 20 give 43.
                If Not DS.CashDrawerMgt.Rows(0).IsNull("Addinfo") Then total += DS.CashDrawerMgt.Rows(0)("Addinfo")
                If Not DS.CashDrawerMgt.Rows(0).IsNull("CashOut") Then total += DS.CashDrawerMgt.Rows(0)("CashOut")
                If Not DS.CashDrawerMgt.Rows(0).IsNull("OpeningBalance") Then total -= DS.CashDrawerMgt.Rows(0)("OpeningBalance")
                DS.CashDrawerMgt.Rows(0)("CashSheetOpening") = total
                ' CashSheetClosing continues from the opening figure, adding Checkin and CashIn as
                ' updated by the manual extras above. Continuing the example, Checkin 7 and CashIn
                ' 30 give 80.
                If Not DS.CashDrawerMgt.Rows(0).IsNull("Checkin") Then total += DS.CashDrawerMgt.Rows(0)("Checkin")
                If Not DS.CashDrawerMgt.Rows(0).IsNull("CashIn") Then total += DS.CashDrawerMgt.Rows(0)("CashIn")
                DS.CashDrawerMgt.Rows(0)("CashSheetClosing") = total
            End If
            Return DS
        End Function

        ''' <summary>
        ''' Follows the same steps as GetDailyCashDrawer, but drawer, EOD, detail and summary data
        ''' come from loaders taking StartDate and EndDate. Any drawer or EOD row created here is
        ''' dated StartDate. Without fAdd the result may likewise hold no drawer row.
        ''' </summary>
        Function GetCashDrawerForPeriod(ByVal StartDate As Date, ByVal EndDate As Date, Optional ByVal fAdd As Boolean = False) As SolvaRex.SolvaRexDataSet
            Dim DS As New SolvaRex.SolvaRexDataSet
            DS.Merge(LoadTransactionsBetween(StartDate, EndDate))
            If DS.CashDrawerMgt.Rows.Count = 0 Then
                If Not fAdd Then Return DS
                Dim dr = DS.CashDrawerMgt.NewCashDrawerMgtRow
                dr.OpenDate = StartDate
                dr.Closed = False
                DS.CashDrawerMgt.AddCashDrawerMgtRow(dr)
            End If
            ' A reconciled drawer is returned as loaded; otherwise its stored totals are
            ' overwritten below.
            If Not DS.CashDrawerMgt.Rows(0)("Reconciled") Then
                DS.Merge(LoadRangeRecords(StartDate, EndDate))
                Dim dr As SolvaRex.SolvaRexDataSet.EODRow
                If DS.EOD.Rows.Count = 0 Then
                    dr = DS.EOD.NewEODRow
                    dr.EODDate = StartDate
                    DS.EOD.AddEODRow(dr)
                End If
                dr = DS.EOD.Rows(0)
                If dr.IsCashInNull = True Then dr.CashIn = 0
                If dr.IsCashOutNull = True Then dr.CashOut = 0
                If dr.IsCheckinNull = True Then dr.Checkin = 0
                If dr.IsCCInNull = True Then dr.CCIn = 0
                If dr.IsCouponInNull = True Then dr.CouponIn = 0
                If dr.IsPointsInNull = True Then dr.PointsIn = 0
                If dr.IsGiftInNull = True Then dr.GiftIn = 0
                If dr.IsOnAccountInNull = True Then dr.OnAccountIn = 0
                If dr.IsCCSurchargeNull = True Then dr.CCSurcharge = 0
                DS.CashDrawerMgt.Rows(0)("OpeningBalance") = DS.EOD.Rows(0)("OpeningBalance")
                DS.CashDrawerMgt.Rows(0)("CashOut") = DS.EOD.Rows(0)("CashOut")
                DS.CashDrawerMgt.Rows(0)("CashIn") = DS.EOD.Rows(0)("CashIn")
                DS.CashDrawerMgt.Rows(0)("Checkin") = DS.EOD.Rows(0)("Checkin")
                DS.CashDrawerMgt.Rows(0)("CCIn") = DS.EOD.Rows(0)("CCIn")
                DS.CashDrawerMgt.Rows(0)("OnAccountIn") = DS.EOD.Rows(0)("OnAccountIn")
                DS.CashDrawerMgt.Rows(0)("CCSurcharge") = DS.EOD.Rows(0)("CCSurcharge")
                ' CloseDate is taken from the first EOD row merged for the range. When none was
                ' loaded, that row was created above, so the value is StartDate.
                DS.CashDrawerMgt.Rows(0)("CloseDate") = DS.EOD.Rows(0)("EODDate")
                If DS.CashDrawerMgt.Rows(0).IsNull("ActualCheckin") Then DS.CashDrawerMgt.Rows(0)("ActualCheckin") = 0
                If DS.CashDrawerMgt.Rows(0).IsNull("NewCashIn") Then DS.CashDrawerMgt.Rows(0)("NewCashIn") = 0
                If DS.CashDrawerMgt.Rows(0)("ActualCheckin") = 0 Then DS.CashDrawerMgt.Rows(0)("ActualCheckin") = DS.CashDrawerMgt.Rows(0)("Checkin")
                If DS.CashDrawerMgt.Rows(0)("NewCashIn") = 0 Then DS.CashDrawerMgt.Rows(0)("NewCashIn") = DS.CashDrawerMgt.Rows(0)("CashIn")

                ' Addinfo and OtherAdvance are computed for StartDate alone rather than across the
                ' range, yet Addinfo still enters both cash sheet totals below.
                DS.CashDrawerMgt.Rows(0)("Addinfo") = GetDayTotal(StartDate)
                DS.CashDrawerMgt.Rows(0)("OtherAdvance") = GetDecimalTotalForDate(StartDate, "", "")

                DS.CashDrawerMgt.Rows(0)("C1000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C10000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C100_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C100000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C1000000_IN") = 0
                DS.CashDrawerMgt.Rows(0)("C1000000_OUT") = 0
                ' The range detail dataset and summary are read as in the daily version: first
                ' table only, and first matching row per TransType or SpentFor.
                Dim dsTemp = LoadRangeDataSet(StartDate, EndDate)
                Dim total As Decimal = 0
                Dim ExtraCashManualCh As Decimal = 0
                Dim ExtraCashManualCc As Decimal = 0
                If dsTemp.Tables.Count > 0 Then
                    Dim drs = dsTemp.Tables(0).Select("TransType=1000000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C1000000_IN") = drs(0)("Pennies")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=100000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C100000_IN") = drs(0)("CashAmount")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=10000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C10000_IN") = drs(0)("Pennies")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=1000")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C1000_IN") = drs(0)("CashAmount")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=100")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C100_IN") = drs(0)("Pennies")
                        total = total + drs(0)("CashAmount") - drs(0)("Pennies")
                    End If
                    drs = dsTemp.Tables(0).Select("TransType=110")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("ECash_IN") = drs(0)("CashAmount")
                        total += drs(0)("CashAmount")
                        ExtraCashManualCh += drs(0)("Checkin")
                        ExtraCashManualCc += drs(0)("CCAmount")
                    End If
                End If
                dsTemp = LoadRangeSummary(StartDate, EndDate)
                If dsTemp.Tables.Count > 0 Then
                    Dim drs = dsTemp.Tables(0).Select("SpentFor=0")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C1000_OUT") = drs(0)("Amount")
                        DS.CashDrawerMgt.Rows(0)("") = drs(0)("")
                    Else
                        DS.CashDrawerMgt.Rows(0)("C1000_OUT") = 0
                        DS.CashDrawerMgt.Rows(0)("") = 0
                    End If
                    drs = dsTemp.Tables(0).Select("SpentFor=1")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C100_OUT") = drs(0)("Amount")
                        DS.CashDrawerMgt.Rows(0)("") = drs(0)("")
                    Else
                        DS.CashDrawerMgt.Rows(0)("C100_OUT") = 0
                        DS.CashDrawerMgt.Rows(0)("") = 0
                    End If

                    drs = dsTemp.Tables(0).Select("SpentFor=2")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C10_OUT") = drs(0)("Amount")
                    Else
                        DS.CashDrawerMgt.Rows(0)("C10_OUT") = 0
                    End If

                    drs = dsTemp.Tables(0).Select("SpentFor=3")
                    If drs.Length > 0 Then
                        DS.CashDrawerMgt.Rows(0)("C10_OUT") = DS.CashDrawerMgt.Rows(0)("C10_OUT") + drs(0)("Amount")
                    End If
                End If
                DS.CashDrawerMgt.Rows(0)("CashIn") = DS.CashDrawerMgt.Rows(0)("CashIn") + ExtraCashManualCh
                DS.CashDrawerMgt.Rows(0)("Checkin") = DS.CashDrawerMgt.Rows(0)("Checkin") + ExtraCashManualCc

                ' Same opening and closing arithmetic as the daily version. Null fields are
                ' skipped, and CashIn and Checkin include the manual extras added just above.
                If Not DS.CashDrawerMgt.Rows(0).IsNull("Addinfo") Then total += DS.CashDrawerMgt.Rows(0)("Addinfo")
                If Not DS.CashDrawerMgt.Rows(0).IsNull("CashOut") Then total += DS.CashDrawerMgt.Rows(0)("CashOut")
                If Not DS.CashDrawerMgt.Rows(0).IsNull("OpeningBalance") Then total -= DS.CashDrawerMgt.Rows(0)("OpeningBalance")
                DS.CashDrawerMgt.Rows(0)("CashSheetOpening") = total
                If Not DS.CashDrawerMgt.Rows(0).IsNull("Checkin") Then total += DS.CashDrawerMgt.Rows(0)("Checkin")
                If Not DS.CashDrawerMgt.Rows(0).IsNull("CashIn") Then total += DS.CashDrawerMgt.Rows(0)("CashIn")
                DS.CashDrawerMgt.Rows(0)("CashSheetClosing") = total
            End If
            Return DS
        End Function

        ''' <summary>
        ''' Returns the drawer's closedate with the time of day dropped, because it passes through a
        ''' short-date string. When no drawer matches or it is still open, the result is Nothing, which
        ''' for Date is its default value rather than a null.
        ''' </summary>
        Function GetDrawerDateById(ByVal Cashref As Integer) As Date
            Dim DS As New SolvaRex.SolvaRexDataSet
            ' The secondary connection is shared application state. It is opened here only when
            ' not already open, and it is left open for later callers.
            If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then Session.AppState.SecondaryConnection.Open()
            Dim sSQL As String = "Select closedate from cashdrawer where cashref=" & Cashref

            Dim daCustomers = New OleDb.OleDbDataAdapter(sSQL, Session.AppState.SecondaryConnection)
            Dim dsCustomers As DataSet = New DataSet
            ' Fill builds the table from the query, so a reference with no drawer gives a table
            ' with zero rows, which the combined check below treats like a missing closedate.
            daCustomers.Fill(dsCustomers)
            If dsCustomers.Tables.Count > 0 AndAlso dsCustomers.Tables(0).Rows.Count > 0 AndAlso Not dsCustomers.Tables(0).Rows(0).IsNull("closedate") Then
                ' Format produces a short-date string, which Visual Basic converts back to Date
                ' using the current culture. This round trip is what discards the time of day.
                GetDrawerDateById = Format(dsCustomers.Tables(0).Rows(0)("closedate"), "Short Date")
            Else
                GetDrawerDateById = Nothing
            End If
        End Function

        ''' <summary>
        ''' Same lookup as GetDrawerDateById, but returns dt when the query yields no table, no row
        ''' or a drawer still open (no closedate).
        ''' </summary>
        Function GetDrawerDateOrDefault(ByVal Cashref As Integer, ByVal dt As Date) As Date
            Dim DS As New SolvaRex.SolvaRexDataSet
            ' Uses the same shared connection handling as GetDrawerDateById: it is opened if
            ' needed and left open afterwards.
            If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then Session.AppState.SecondaryConnection.Open()
            Dim sSQL As String = "Select closedate from cashdrawer where cashref=" & Cashref

            Dim daCustomers = New OleDb.OleDbDataAdapter(sSQL, Session.AppState.SecondaryConnection)
            Dim dsCustomers As DataSet = New DataSet
            daCustomers.Fill(dsCustomers)
            If dsCustomers.Tables.Count > 0 Then
                If dsCustomers.Tables(0).Rows.Count > 0 AndAlso Not dsCustomers.Tables(0).Rows(0).IsNull("closedate") Then
                    ' The same short-date round trip applies here, so a date found in the table
                    ' comes back without its time portion, while dt is returned unchanged.
                    GetDrawerDateOrDefault = Format(dsCustomers.Tables(0).Rows(0)("closedate"), "Short Date")
                Else
                    GetDrawerDateOrDefault = dt
                End If
            Else
                GetDrawerDateOrDefault = dt
            End If
        End Function
    End Module
End Namespace
