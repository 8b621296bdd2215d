' Computes an employee's commission on a sales amount from up to five rate and threshold pairs
' stored on the Employee row, with separate service and retail sets plus a per-set flag choosing
' tiered or flat calculation. CalculateCommission picks the set by apred, reads the flag, copies
' the five pairs into a dataset sorted by threshold from highest to lowest, and passes them to one
' of the two calculators. Both calculators depend on that descending order. Each retrieval looks
' up the employee by RecId and turns null fields into zero. GetMiscDeduction and GetBoothRental
' read single fields the same way, returning 0 when the employee or the value is missing.
Namespace Commissions
    Module CommissionCalculator

        ''' <summary>
        ''' Returns the five service pairs as Commision rows (percent, threshold), or an empty table
        ''' when no employee has this RecId. A null field is replaced by zero only on the fetched
        ''' row, so a missing pair becomes percent 0 at threshold 0.
        ''' </summary>
        Private Function RetrieveEmployeeCommission(ByVal ID As Integer) As SolvaRex.SolvaRexDataSet.CommisionDataTable
            Dim dataSet As New SolvaRex.SolvaRexDataSet
            Dim query As String = "SELECT * FROM Employee WHERE RecId = " & ID
            Dim ds = DataAccess.DatabaseHelper.FillPbDataSet(query, "Employee")
            Dim er As SolvaRex.SolvaRexDataSet.EmployeeRow

            If ds.Employee.Rows.Count > 0 Then
                er = ds.Employee.Rows(0)
                If er.IsSrvCommPct1Null Then
                    er.SrvCommPct1 = 0D
                End If
                If er.IsSrvCommScale1Null Then
                    er.SrvCommScale1 = 0D
                End If

                If er.IsSrvCommPct2Null Then
                    er.SrvCommPct2 = 0D
                End If
                If er.IsSrvCommScale2Null Then
                    er.SrvCommScale2 = 0D
                End If

                If er.IsSrvCommPct3Null Then
                    er.SrvCommPct3 = 0D
                End If

                If er.IsSrvCommScale3Null Then
                    er.SrvCommScale3 = 0D
                End If

                If er.IsSrvCommPct4Null Then
                    er.SrvCommPct4 = 0D
                End If

                If er.IsSrvCommScale4Null Then
                    er.SrvCommScale4 = 0D
                End If

                If er.IsSrvCommPct5Null Then
                    er.SrvCommPct5 = 0D
                End If

                If er.IsSrvCommScale5Null Then
                    er.SrvCommScale5 = 0D
                End If

                ' Insertion order here does not matter, because CalculateCommission re-sorts the
                ' rows by CommScale before use.
                dataSet.Commision.AddAmountRow(er.SrvCommPct1, er.SrvCommScale1)
                dataSet.Commision.AddAmountRow(er.SrvCommPct2, er.SrvCommScale2)
                dataSet.Commision.AddAmountRow(er.SrvCommPct3, er.SrvCommScale3)
                dataSet.Commision.AddAmountRow(er.SrvCommPct4, er.SrvCommScale4)
                dataSet.Commision.AddAmountRow(er.SrvCommPct5, er.SrvCommScale5)
            End If
            Return dataSet.Commision
        End Function

        ''' <summary>
        ''' Retail counterpart of RetrieveEmployeeCommission, built from the Rtl fields in the same
        ''' way and with the same empty result when no employee is found.
        ''' </summary>
        Private Function RetrieveEmployeeCommRetail(ByVal ID As Integer) As SolvaRex.SolvaRexDataSet.CommisionDataTable
            Dim dataSet As New SolvaRex.SolvaRexDataSet
            Dim query As String = "SELECT * FROM Employee WHERE RecId = " & ID
            Dim ds = DataAccess.DatabaseHelper.FillPbDataSet(query, "Employee")

            Dim row As SolvaRex.SolvaRexDataSet.EmployeeRow

            If ds.Employee.Rows.Count > 0 Then
                row = ds.Employee.Rows(0)

                If row.IsRtlCommPct1Null Then
                    row.RtlCommPct1 = 0D
                End If
                If row.IsRtlCommScale1Null Then
                    row.RtlCommScale1 = 0D
                End If

                If row.IsRtlCommPct2Null Then
                    row.RtlCommPct2 = 0D
                End If
                If row.IsRtlCommScale2Null Then
                    row.RtlCommScale2 = 0D
                End If

                If row.IsRtlCommPct3Null Then
                    row.RtlCommPct3 = 0D
                End If

                If row.IsRtlCommScale3Null Then
                    row.RtlCommScale3 = 0D
                End If

                If row.IsRtlCommPct4Null Then
                    row.RtlCommPct4 = 0D
                End If

                If row.IsRtlCommScale4Null Then
                    row.RtlCommScale4 = 0D
                End If

                If row.IsRtlCommPct5Null Then
                    row.RtlCommPct5 = 0D
                End If

                If row.IsRtlCommScale5Null Then
                    row.RtlCommScale5 = 0D
                End If

                dataSet.Commision.AddAmountRow(row.RtlCommPct1, row.RtlCommScale1)
                dataSet.Commision.AddAmountRow(row.RtlCommPct2, row.RtlCommScale2)
                dataSet.Commision.AddAmountRow(row.RtlCommPct3, row.RtlCommScale3)
                dataSet.Commision.AddAmountRow(row.RtlCommPct4, row.RtlCommScale4)
                dataSet.Commision.AddAmountRow(row.RtlCommPct5, row.RtlCommScale5)
            End If
            Return dataSet.Commision
        End Function

        ''' <summary>
        ''' idx 0 returns SrvCommType and any other idx returns RetCommType. The result is 0 when
        ''' the employee is not found or the field is null, and CalculateCommission treats 0 as flat
        ''' (non-tiered).
        ''' </summary>
        Private Function RetrieveEmployeeCommType(ByVal idx As Integer, ByVal ID As Integer) As Integer
            Dim ret As Integer = 0
            Dim query As String = "SELECT * FROM Employee WHERE RecId = " & ID
            Dim ds As SolvaRex.SolvaRexDataSet = DataAccess.DatabaseHelper.FillPbDataSet(query, "Employee")

            Dim row As SolvaRex.SolvaRexDataSet.EmployeeRow

            If ds.Employee.Rows.Count > 0 Then
                row = ds.Employee.Rows(0)
                If row.IsSrvCommTypeNull Then
                    row.SrvCommType = 0
                End If

                If row.IsRetCommTypeNull Then
                    row.RetCommType = 0
                End If

                If idx = 0 Then
                    ret = row.SrvCommType
                Else
                    ret = row.RetCommType
                End If
            End If

            Return ret
        End Function

        ''' <summary>
        ''' Walks the rows from highest threshold down. Each row whose threshold is at or below the
        ''' remaining amount pays its percent on the part above that threshold, then the remaining
        ''' amount drops to the threshold. For example, with rows (1000, 10%) and (0, 5%), 1500
        ''' gives (1500-1000)*10/100 = 50 plus (1000-0)*5/100 = 50, for a total of 100. Thresholds
        ''' above the amount are skipped, and an amount below every threshold yields 0.
        ''' </summary>
        Private Function calcTieredCommissionValue(ByVal ecom As SolvaRex.SolvaRexDataSet, ByVal val As Double) As Double
            Dim commval As Double = 0

            For Each e As SolvaRex.SolvaRexDataSet.CommisionRow In ecom.Commision.Rows
                If Convert.ToDouble(e.CommScale) <= val Then
                    commval += (val - Convert.ToDouble(e.CommScale)) * Convert.ToDouble(e.CommPct) / 100
                    val = Convert.ToDouble(e.CommScale)
                End If
            Next

            Return commval
        End Function

        ''' <summary>
        ''' Uses only the first row, in descending threshold order, whose threshold is at or below
        ''' the amount, and applies its percent to the whole amount. For example, with rows (1000,
        ''' 10%) and (0, 5%), 1500 gives 150 and 800 gives 40. The result is 0 when no threshold
        ''' qualifies.
        ''' </summary>
        Private Function calcNonTieredCommissionValue(ByVal ecomm As SolvaRex.SolvaRexDataSet, ByVal val As Double) As Double
            Dim commval As Double = 0

            For Each e As SolvaRex.SolvaRexDataSet.CommisionRow In ecomm.Commision.Rows
                If Convert.ToDouble(e.CommScale) <= val Then
                    commval = val * Convert.ToDouble(e.CommPct) / 100
                    Exit For
                End If
            Next

            Return commval
        End Function

        ''' <summary>
        ''' Get the miscellaneous deduction for the provided employee
        ''' </summary>
        Public Function GetMiscDeduction(ByVal empID As Integer) As Double
            Dim rval As Double = 0
            Dim ds As SolvaRex.SolvaRexDataSet
            Dim erow As SolvaRex.SolvaRexDataSet.EmployeeRow
            ds = DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM Employee WHERE RecId = " & empID, "Employee")
            ' Returns 0 both when no employee has this RecId and when MiscDeduct is null.
            If ds.Employee.Rows.Count > 0 Then
                erow = ds.Employee.Rows(0)
                If Not erow.IsMiscDeductNull Then
                    rval = erow.MiscDeduct
                End If
            End If

            Return rval
        End Function

        ''' <summary>
        ''' Reads BoothRental with the same lookup as GetMiscDeduction, returning 0 when the
        ''' employee is missing or the field is null.
        ''' </summary>
        Public Function GetBoothRental(ByVal empID As Integer) As Double
            Dim rval As Double = 0
            Dim ds As SolvaRex.SolvaRexDataSet
            Dim erow As SolvaRex.SolvaRexDataSet.EmployeeRow
            ds = DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM Employee WHERE RecId = " & empID, "Employee")
            If ds.Employee.Rows.Count > 0 Then
                erow = ds.Employee.Rows(0)
                If Not erow.IsBoothRentalNull Then
                    rval = erow.BoothRental
                End If
            End If

            Return rval
        End Function

        ''' <summary>
        ''' apred 0 selects the service pairs and type flag; any other value selects the retail
        ''' ones. amt is the sales amount the commission is computed on.
        ''' </summary>
        Public Function CalculateCommission(ByVal apred As Integer, ByVal amt As Double, ByVal empID As Integer) As Double
            Dim scommval As Integer
            Dim cval As Double = 0.0
            ' ecom starts empty so that Merge below fills its Commision table only with the sorted
            ' rows of the chosen set.
            Dim ecom As SolvaRex.SolvaRexDataSet = New SolvaRex.SolvaRexDataSet
            scommval = 0

            ' Get the scale value and the commission rows
            If (apred = 0) Then
                scommval = RetrieveEmployeeCommType(0, empID)
                ' Select with an empty filter returns every row, highest scale first. Merge
                ' copies them into ecom in that order, which is the order both calculation loops
                ' read.
                ecom.Merge(RetrieveEmployeeCommission(empID).Select("", "CommScale Desc"))
            Else
                scommval = RetrieveEmployeeCommType(1, empID)
                ecom.Merge(RetrieveEmployeeCommRetail(empID).Select("", "CommScale Desc"))
            End If

            ' Only a type of exactly 0 gives flat calculation; any other stored value gives tiered
            ' calculation.
            If scommval = 0 Then
                cval = calcNonTieredCommissionValue(ecom, amt)
            Else
                cval = calcTieredCommissionValue(ecom, amt)
            End If

            Return cval
        End Function

    End Module
End Namespace
