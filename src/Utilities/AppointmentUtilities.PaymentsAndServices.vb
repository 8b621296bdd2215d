' Adjusts and writes back one stored count, builds appointment schedule emails, folds services
' into group rows and expands them again, resolves an employee's price and duration for a service,
' and exports client lists to text files. Methods that query directly share
' AppState.SecondaryConnection: they open it only when it is not open and leave it open. The other
' methods go through DatabaseHelper.FillPbDataSet. SQL text is assembled from ResourceStrings.aced
' fragments joined to ids and values. GetServicePrice, GetServiceDuration and
' ClearZeroServicePrices all start from GetPricingLevel, and BuildServiceSummary produces the
' negative group ids that SelectGroupServices expands.
Imports System.Data.OleDb
Imports AppointmentMail
Imports DataAccess
Imports Localization
Imports Logging
Imports Session
Imports SolvaRex

Namespace Utilities
    Partial Friend Module AppointmentUtilities

        ''' <summary>
        ''' Reads the row for source, subtracts adjustment from the column keyed aced(38680), and
        ''' writes that value back. It then shows a message when the new value is at or below the
        ''' column keyed aced(121954). With backup True, source is appended to both statements as it
        ''' stands. Otherwise it is passed through EscapeLiteral and closed with aced(26240). If the
        ''' select returns no rows, nothing is updated or shown.
        ''' </summary>
        Public Sub ApplyPayment(source As String, adjustment As Integer, Optional backup As Boolean = False)
            Dim H_Ds As New DataSet
            Dim H_Adapt As OleDbDataAdapter

            ' dr1 is the new value that is written back, dr2 is the threshold read from the row,
            ' and dr3 is the text that opens the message.
            Dim dr1, dr2 As Integer
            Dim dr3 As String

            dr1 = 0
            dr2 = 0
            dr3 = ""
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            If backup Then
                H_Adapt = New OleDbDataAdapter(ResourceStrings.aced(422956) & source, AppState.SecondaryConnection)
            Else
                H_Adapt = New OleDbDataAdapter(ResourceStrings.aced(423124) & EscapeLiteral(source) & ResourceStrings.aced(26240), AppState.SecondaryConnection)
            End If
            H_Adapt.Fill(H_Ds)

            If H_Ds.Tables.Count > 0 Then
                If H_Ds.Tables(0).Rows.Count > 0 Then

                    ' Nulls are replaced with 0 in the in-memory row only, so the subtraction and
                    ' comparison below do not read DBNull. The row itself is never saved from this
                    ' dataset.
                    If H_Ds.Tables(0).Rows(0).IsNull(ResourceStrings.aced(38680)) Then
                        H_Ds.Tables(0).Rows(0).Item(ResourceStrings.aced(38680)) = 0
                    End If
                    If H_Ds.Tables(0).Rows(0).IsNull(ResourceStrings.aced(121954)) Then
                        H_Ds.Tables(0).Rows(0).Item(ResourceStrings.aced(121954)) = 0
                    End If
                    dr3 = H_Ds.Tables(0).Rows(0).Item(ResourceStrings.aced(38642)) & ResourceStrings.aced(23544) & H_Ds.Tables(0).Rows(0).Item(ResourceStrings.aced(2392))
                    dr2 = H_Ds.Tables(0).Rows(0).Item(ResourceStrings.aced(121954))

                    ' Example: a stored 10 with adjustment 3 gives dr1 = 7. A negative adjustment
                    ' raises the stored value.
                    dr1 = H_Ds.Tables(0).Rows(0).Item(ResourceStrings.aced(38680)) - adjustment

                    If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                        AppState.SecondaryConnection.Open()
                    End If
                    Dim cmd As OleDbCommand
                    If backup Then
                        ' The UPDATE is built the same way as the select. Backup appends source
                        ' raw, and the other path escapes and delimits it.
                        cmd = New OleDbCommand(ResourceStrings.aced(423298) & dr1 & ResourceStrings.aced(423358) & source, AppState.SecondaryConnection)
                    Else
                        cmd = New OleDbCommand(ResourceStrings.aced(423298) & dr1 & ResourceStrings.aced(423396) & EscapeLiteral(source) & ResourceStrings.aced(26240), AppState.SecondaryConnection)
                    End If
                    ' The update runs before the threshold check, so the new value is stored
                    ' whether or not the message appears.
                    cmd.ExecuteNonQuery()

                    ' Example: dr1 7 against a threshold of 7 shows the message, while a threshold
                    ' of 6 shows nothing. Equality counts as reaching the threshold.
                    If (dr1 <= dr2) Then
                        MsgBox(dr3 & ResourceStrings.aced(423440) & dr1 & ResourceStrings.aced(423464), vbOKOnly)
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Doubles every occurrence of the aced(26240) delimiter, which is the same fragment
        ''' ApplyPayment uses to close the quoted value. A Nothing value becomes an empty string.
        ''' </summary>
        Private Function EscapeLiteral(value As String) As String
            Dim delimiter As String = ResourceStrings.aced(26240)
            Return If(value, "").Replace(delimiter, delimiter & delimiter)
        End Function

        ''' <summary>
        ''' An employee qualifies when Email is not null. When AppState.IsQueued is set, SendSch
        ''' must also be True. A non-null but empty address passes here, and the caller's length
        ''' check rejects it.
        ''' </summary>
        Private Function ShouldSendReminder(myEmp As SolvaRexDataSet.EmployeeRow) As Boolean
            Dim bRead As Boolean = False
            bRead = Not myEmp.IsEmailNull
            If AppState.IsQueued Then
                bRead = bRead And myEmp.SendSch
            End If
            Return bRead
        End Function

        ''' <summary>
        ''' Returns the number of messages sent, one per qualifying employee with at least one
        ''' appointment in the bMonth–eMonth range. The result is 0 when there is no email settings
        ''' row.
        ''' </summary>
        Public Function SendAppointmentEmails(bMonth As Date, eMonth As Date) As Integer
            Dim emailadapt As OleDbDataAdapter
            Dim emp3 As SolvaRexDataSet
            Dim Email1 As SolvaRexDataSet.EmployeeRow
            Dim empAdapt As OleDbDataAdapter
            Dim objemail As AppointmentMailer
            Dim sMsg = ""
            objemail = New AppointmentMailer
            Dim EmCount As Integer = 0
            Dim lp As New SolvaRexDataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            emailadapt = New OleDbDataAdapter(ResourceStrings.aced(423514), AppState.SecondaryConnection)
            emailadapt.Fill(lp, ResourceStrings.aced(281880))

            Dim sr As SolvaRexDataSet.ApptEmailRow
            Dim startdate As String
            Dim mydate As Date

            ' The email settings table is checked first. When it is empty, the method returns 0
            ' before employees are read and before AppState.RowSet is assigned.
            If lp.EmailSettings.Rows.Count = 0 Then
                Return 0
            Else
                ' The first settings row is stored in AppState.RowSet before any message is built
                ' or sent.
                AppState.RowSet = CType(lp.EmailSettings.Rows(0), SolvaRexDataSet.EmailSettingsRow)

                empAdapt = New OleDbDataAdapter(ResourceStrings.aced(423604), AppState.SecondaryConnection)
                empAdapt.Fill(lp, ResourceStrings.aced(17884))

                For Each Email1 In lp.Employee.Rows
                    If ShouldSendReminder(Email1) Then
                        If Email1.Email.Length > 0 Then
                            ' The employee's appointments for the range arrive in the ApptEmail
                            ' table. An employee with none gets no message and is not counted.
                            emp3 = LoadItemRecords(Email1.Emp_ID, bMonth, eMonth)
                            If emp3.ApptEmail.Rows.Count > 0 Then
                                'Need to format the email to loop thru employee by services
                                mydate = bMonth

                                ' sMsg is reset for each employee, so a message holds only that
                                ' employee's appointments. The first heading is always bMonth,
                                ' even when the first appointment falls later.
                                sMsg = Email1.Name & ResourceStrings.aced(303474) & Format(mydate, ResourceStrings.aced(423652)) & ResourceStrings.aced(303484)
                                For Each sr In emp3.ApptEmail.Rows

                                    ' Null descriptions become "" on the in-memory row, so the
                                    ' concatenation below works with a string.
                                    If sr.IsDescriptionNull Then
                                        sr.Description = ""
                                    End If

                                    ' Dates are compared as text formatted with aced(24666), so
                                    ' appointments on the same formatted day share one heading.
                                    ' Rows are taken in the order returned. Example: days A, A, B
                                    ' produce headings A and B, but A, B, A produces A, B, A.
                                    If (Format(sr.ApptDate, ResourceStrings.aced(24666)) <> Format(mydate, ResourceStrings.aced(24666))) Then
                                        mydate = sr.ApptDate
                                        sMsg = sMsg & ResourceStrings.aced(16418) & Format(mydate, ResourceStrings.aced(423652)) & ResourceStrings.aced(303484)

                                    End If
                                    ' One line per appointment holds the time formatted with
                                    ' aced(22786), the trimmed first and last names, the
                                    ' description and the duration, joined by fixed fragments.
                                    sMsg = sMsg & Format(sr.ApptDate, ResourceStrings.aced(22786)) & ResourceStrings.aced(115414) & Trim(sr.Fname) & ResourceStrings.aced(23544) & Trim(sr.Lname) & ResourceStrings.aced(57498) & sr.Description & ResourceStrings.aced(57614) & sr.duration & ResourceStrings.aced(303528)
                                Next

                                ' The subject suffix is bMonth alone, or bMonth and eMonth joined
                                ' by aced(57498) when the two differ.
                                startdate = Format(bMonth, ResourceStrings.aced(24666))
                                If bMonth <> eMonth Then
                                    startdate = startdate & ResourceStrings.aced(57498) & Format(eMonth, ResourceStrings.aced(24666))
                                End If

                                objemail.SendPlainEmail(Email1.Email, sMsg, ResourceStrings.aced(303546) & startdate, "")

                                ' EmCount counts messages handed to SendPlainEmail, not
                                ' appointments.
                                EmCount = EmCount + 1
                            End If
                        End If
                    End If
                Next
                Return EmCount
            End If
        End Function

        ''' <summary>
        ''' Builds one combined message for every employee row that has appointments in the range
        ''' and sends it to myUserName. Unlike SendAppointmentEmails, it applies neither
        ''' ShouldSendReminder nor an email check. Returns the number of employees included.
        ''' </summary>
        Public Function ExportAppointmentEmails(bMonth As Date, eMonth As Date, myUserName As String) As Integer
            Dim startdate As String
            Dim emailadapt As OleDbDataAdapter
            Dim emp3 As SolvaRexDataSet
            Dim Email1 As SolvaRexDataSet.EmployeeRow
            Dim empAdapt As OleDbDataAdapter
            Dim SendM As AppointmentMailer
            Dim sMsg = ""
            SendM = New AppointmentMailer
            Dim EmCount As Integer = 0
            Dim lp As New SolvaRexDataSet
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then
                AppState.SecondaryConnection.Open()
            End If
            emailadapt = New OleDbDataAdapter(ResourceStrings.aced(423514), AppState.SecondaryConnection)
            emailadapt.Fill(lp, ResourceStrings.aced(281880))

            Dim sr As SolvaRexDataSet.ApptEmailRow
            Dim mydate As Date

            If lp.EmailSettings.Rows.Count = 0 Then
                Return 0
            Else
                AppState.RowSet = CType(lp.EmailSettings.Rows(0), SolvaRexDataSet.EmailSettingsRow)

                empAdapt = New OleDbDataAdapter(ResourceStrings.aced(423604), AppState.SecondaryConnection)
                empAdapt.Fill(lp, ResourceStrings.aced(17884))

                ' startdate starts as bMonth alone. The range end is added at most once, inside
                ' the loop.
                startdate = Format(bMonth, ResourceStrings.aced(24666))
                For Each Email1 In lp.Employee.Rows

                    emp3 = LoadItemRecords(Email1.Emp_ID, bMonth, eMonth)
                    If emp3.ApptEmail.Rows.Count > 0 Then
                        'Need to format the email to loop thru employee by services
                        mydate = bMonth

                        ' sMsg is appended to and never reset, so each employee's section follows
                        ' the previous one in a single body.
                        sMsg = sMsg & Email1.Name & ResourceStrings.aced(303474) & Format(mydate, ResourceStrings.aced(423652)) & ResourceStrings.aced(303484)
                        For Each sr In emp3.ApptEmail.Rows

                            ' Area3 and Phone3 are set to "" when null because both are written
                            ' into every appointment's contact line below.
                            If sr.IsArea3Null Then
                                sr.Area3 = ""
                            End If
                            If sr.IsPhone3Null Then
                                sr.Phone3 = ""
                            End If
                            If sr.IsDescriptionNull Then
                                sr.Description = ""
                            End If
                            If (Format(sr.ApptDate, ResourceStrings.aced(24666)) <> Format(mydate, ResourceStrings.aced(24666))) Then
                                mydate = sr.ApptDate
                                sMsg = sMsg & ResourceStrings.aced(16418) & Format(mydate, ResourceStrings.aced(423652)) & ResourceStrings.aced(303484)

                            End If
                            sMsg = sMsg & Format(sr.ApptDate, ResourceStrings.aced(22786)) & ResourceStrings.aced(115414) & Trim(sr.Fname) & ResourceStrings.aced(23544) & Trim(sr.Lname) & ResourceStrings.aced(57498) & sr.Description & ResourceStrings.aced(57614) & sr.duration & ResourceStrings.aced(303528)
                            ' Each appointment line is followed by a contact line holding Area3
                            ' and Phone3.
                            sMsg = sMsg & ResourceStrings.aced(423688) & sr.Area3 & ResourceStrings.aced(57468) & sr.Phone3 & ResourceStrings.aced(16418)
                        Next

                        ' The range end is added only when the first employee with appointments is
                        ' reached. If no employee has any, the subject keeps bMonth alone.
                        If EmCount = 0 AndAlso bMonth <> eMonth Then
                            startdate = startdate & ResourceStrings.aced(57498) & Format(eMonth, ResourceStrings.aced(24666))
                        End If
                        EmCount = EmCount + 1
                        ' aced(423724) closes each employee's section.
                        sMsg &= ResourceStrings.aced(423724)
                    End If
                Next

                ' The single send runs after the loop whatever EmCount is.
                SendM.SendPlainEmail(myUserName, sMsg, ResourceStrings.aced(423736) & startdate, "")

                Return EmCount
            End If
        End Function

        ''' <summary>
        ''' Reads services with a query built from four fragments and folds each run of consecutive
        ''' rows sharing a Color into one summary row in a new dataset. A summary row has Service_ID
        ''' = -Color and a fixed Service_Number. Its Description is the first row's Name and
        ''' Description, then the following descriptions joined by aced(131050), closed with
        ''' aced(28346). Its duration and cost are the sums over the run.
        ''' </summary>
        Public Function BuildServiceSummary() As SolvaRexDataSet
            Dim sg As Integer
            Dim mymultipleSelect As New SolvaRexDataSet
            Dim Temp3 As String
            Dim CurrentUpdate As SolvaRexDataSet.ServiceRow = Nothing
            Dim MultipleReturn As New SolvaRexDataSet

            Temp3 = ""

            Temp3 = ResourceStrings.aced(423792)
            Temp3 = Temp3 & ResourceStrings.aced(424078)
            Temp3 = Temp3 & ResourceStrings.aced(424286)
            Temp3 = Temp3 & ResourceStrings.aced(424434)

            mymultipleSelect = DatabaseHelper.FillPbDataSet(Temp3, ResourceStrings.aced(139624))

            sg = 0

            For Each rt As SolvaRexDataSet.ServiceRow In mymultipleSelect.Service.Rows

                ' Grouping depends on the query's row order. Example: Colors 3, 3, 7 give two
                ' rows, -3 with both durations and costs summed, and -7. Colors 3, 7, 3 give three
                ' rows.
                If (sg <> rt.Color) Then

                    If Not (CurrentUpdate Is Nothing) Then
                        CurrentUpdate.Description = CurrentUpdate.Description & ResourceStrings.aced(28346)
                        MultipleReturn.Service.AddServiceRow(CurrentUpdate)
                    End If
                    sg = rt.Color
                    CurrentUpdate = MultipleReturn.Service.NewServiceRow

                    ' The negative id marks the row as a group. SelectGroupServices detects this
                    ' with Service_ID < 0 and negates it back.
                    CurrentUpdate.Service_ID = -rt.Color
                    CurrentUpdate.Service_Number = ResourceStrings.aced(424554)
                    CurrentUpdate.Description = rt.Name & ResourceStrings.aced(57614) & rt.Description.Trim
                    CurrentUpdate.duration = 0
                    CurrentUpdate.cost = 0

                Else
                    CurrentUpdate.Description = CurrentUpdate.Description & ResourceStrings.aced(131050) & rt.Description
                End If
                ' Totals are added for the row that opened the group too, since the new row starts
                ' at 0.
                CurrentUpdate.duration = CurrentUpdate.duration + rt.duration
                CurrentUpdate.cost = CurrentUpdate.cost + rt.cost

            Next
            ' The last group has no following Color change, so it is added here after the loop.
            If Not (CurrentUpdate Is Nothing) Then
                CurrentUpdate.Description = CurrentUpdate.Description & ResourceStrings.aced(28346)
                MultipleReturn.Service.AddServiceRow(CurrentUpdate)
            End If
            Return MultipleReturn

        End Function

        ''' <summary>
        ''' Appends recordId to the aced(424564) prefix, which SelectGroupServices also uses, and
        ''' fills the aced(424682) table.
        ''' </summary>
        Public Function LoadPricingRecord(recordId As Integer) As SolvaRexDataSet
            Dim selectSql As String
            Dim pricingDs As New SolvaRexDataSet
            selectSql = ResourceStrings.aced(424564) & recordId
            pricingDs = DatabaseHelper.FillPbDataSet(selectSql, ResourceStrings.aced(424682))
            Return pricingDs
        End Function

        ''' <summary>
        ''' For each selected row with a negative Service_ID, clears its selection and loads the
        ''' group items for id -Service_ID. Each item's service is then marked Selected in the same
        ''' table. Example: a selected row -3 loads group 3, and the matching rows become selected.
        ''' </summary>
        Public Sub SelectGroupServices(services As SolvaRexDataSet)
            Dim serviceRow As SolvaRexDataSet.ServiceRow
            Dim matches As SolvaRexDataSet.ServiceRow()
            Dim groupItem As SolvaRexDataSet.ServiceGroupItemRow
            Dim selectSql As String
            Dim groupDs As SolvaRexDataSet

            For Each serviceRow In services.Service.Rows
                If serviceRow.Selected Then
                    If serviceRow.Service_ID < 0 Then
                        serviceRow.Selected = False
                        groupDs = New SolvaRexDataSet
                        selectSql = ResourceStrings.aced(424564) & -serviceRow.Service_ID & ResourceStrings.aced(424718)
                        groupDs = DatabaseHelper.FillPbDataSet(selectSql, ResourceStrings.aced(424682))
                        For Each groupItem In groupDs.ServiceGroupItem.Rows
                            ' Only the first row matching the item's Service_ID is marked. An item
                            ' whose service is not in the table is skipped.
                            matches = CType(services.Service.Select(ResourceStrings.aced(162624) & groupItem.Service_ID), SolvaRexDataSet.ServiceRow())
                            If matches.Length > 0 Then
                                matches(0).Selected = True
                            End If
                        Next
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the employee's PricingLevel, or 0 when the employee row is missing or the value
        ''' is null. The callers below treat 0 as no level pricing.
        ''' </summary>
        Public Function GetPricingLevel(empId As Integer) As Integer
            Dim empRow As SolvaRexDataSet.EmployeeRow
            Dim level As Integer = 0
            Dim empDs As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(424758) & empId, ResourceStrings.aced(17884))
            If empDs.Employee.Rows.Count > 0 Then
                empRow = CType(empDs.Employee.Rows(0), SolvaRexDataSet.EmployeeRow)
                If Not empRow.IsPricingLevelNull Then
                    level = empRow.PricingLevel
                End If
            End If
            Return level
        End Function

        ''' <summary>
        ''' Follows the same pattern as GetPricingLevel, returning 0 for a missing row or a null
        ''' BoothRental.
        ''' </summary>
        Public Function GetBoothRental(empId As Integer) As Double
            Dim empRow As SolvaRexDataSet.EmployeeRow
            Dim rental As Double = 0
            Dim empDs As SolvaRexDataSet = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(424860) & empId, ResourceStrings.aced(17884))
            If empDs.Employee.Rows.Count > 0 Then
                empRow = CType(empDs.Employee.Rows(0), SolvaRexDataSet.EmployeeRow)
                If Not empRow.IsBoothRentalNull Then
                    rental = CDbl(empRow.BoothRental)
                End If
            End If
            Return rental
        End Function

        ''' <summary>
        ''' Level 0 returns an empty dataset without querying. Level 5 selects price rows by
        ''' employee id, and any other level selects by the level number. In both cases Delete is
        ''' called on each row whose Amount is null or 0.
        ''' </summary>
        Public Function ClearZeroServicePrices(empId As Integer) As SolvaRexDataSet
            Dim priceDs As New SolvaRexDataSet
            Dim priceRow As SolvaRexDataSet.EmpServicePriceLevelRow
            Dim level As Integer = GetPricingLevel(empId)

            If level = 0 Then
                Return priceDs
            ElseIf level = 5 Then
                priceDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(424960) & empId & ResourceStrings.aced(28346), ResourceStrings.aced(425116))
                For Each priceRow In priceDs.EmpServicePriceLevel.Rows
                    If priceRow.IsAmountNull Then
                        priceRow.Amount = 0
                    End If
                    If priceRow.Amount = 0 Then
                        priceRow.Delete()
                    End If
                Next
                Return priceDs
            Else
                priceDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425160) & level & ResourceStrings.aced(28346), ResourceStrings.aced(425116))
                For Each priceRow In priceDs.EmpServicePriceLevel.Rows
                    If priceRow.IsAmountNull Then
                        priceRow.Amount = 0
                    End If
                    If priceRow.Amount = 0 Then
                        priceRow.Delete()
                    End If
                Next
                Return priceDs
            End If
        End Function

        ''' <summary>
        ''' Falls back through three sources. First comes the employee's own price at level 5, then
        ''' the price for the level, then the service's base price. A null or zero value at a step
        ''' moves on to the next. Example: level 2 with a level price of 25 returns 25, and a level
        ''' price of 0 falls to the base price.
        ''' </summary>
        Public Function GetServicePrice(empId As Integer, serviceId As Integer) As Double
            Dim price As Double
            Dim level As Integer
            Dim priceDs As SolvaRexDataSet

            price = 0
            level = GetPricingLevel(empId)
            If level = 5 Then
                priceDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425304) & empId & ResourceStrings.aced(425420) & serviceId & ResourceStrings.aced(28346), ResourceStrings.aced(425116))
                If priceDs.EmpServicePriceLevel.Rows.Count > 0 Then
                    If Not priceDs.EmpServicePriceLevel.Rows(0).IsNull(ResourceStrings.aced(256)) Then
                        price = CDbl(priceDs.EmpServicePriceLevel.Rows(0)(ResourceStrings.aced(256)))
                        ' A zero or null employee price sets level to 0, which skips the level
                        ' table and goes straight to the base price.
                        If price = 0 Then
                            level = 0
                        Else
                            Return price
                        End If
                    Else
                        level = 0
                    End If
                End If
            End If

            ' Level 5 still reaches this step when no employee price row exists, and the level
            ' table is then queried with 5.
            If level <> 0 Then
                priceDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425460) & level & ResourceStrings.aced(425420) & serviceId & ResourceStrings.aced(28346), ResourceStrings.aced(425582))
                If priceDs.ServicePriceLevel.Rows.Count > 0 Then
                    If Not priceDs.ServicePriceLevel.Rows(0).IsNull(ResourceStrings.aced(256)) Then
                        price = CDbl(priceDs.ServicePriceLevel.Rows(0)(ResourceStrings.aced(256)))
                        If price = 0 Then
                            level = 0
                        Else
                            Return price
                        End If
                    Else
                        level = 0
                    End If
                Else
                    level = 0
                End If
            End If

            ' The base price from column aced(38668) is the last step. The result is 0 when the
            ' service row is missing or the value is null.
            priceDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425620) & serviceId & ResourceStrings.aced(28346), ResourceStrings.aced(17904))
            If priceDs.Service.Rows.Count > 0 Then
                If Not priceDs.Service.Rows(0).IsNull(ResourceStrings.aced(38668)) Then
                    price = CDbl(priceDs.Service.Rows(0)(ResourceStrings.aced(38668)))
                End If
            End If
            Return price
        End Function

        ''' <summary>
        ''' Level 5 returns the employee's duration from column aced(425830) whenever it is not
        ''' null, even when it is 0. Levels other than 5 do not affect the result. Otherwise the
        ''' duration comes from the package part when packageId is nonzero, or from the service row,
        ''' and it is 0 when no value is found.
        ''' </summary>
        Public Function GetServiceDuration(empId As Integer, serviceId As Integer, packageId As Integer) As Integer
            Dim duration As Integer
            Dim level As Integer
            Dim durationDs As SolvaRexDataSet

            duration = 0
            level = GetPricingLevel(empId)
            If level = 5 Then
                durationDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425712) & empId & ResourceStrings.aced(425420) & serviceId, ResourceStrings.aced(425116))
                If durationDs.EmpServicePriceLevel.Rows.Count > 0 Then
                    If Not durationDs.EmpServicePriceLevel.Rows(0).IsNull(ResourceStrings.aced(425830)) Then
                        duration = CInt(durationDs.EmpServicePriceLevel.Rows(0)(ResourceStrings.aced(425830)))
                        Return duration
                    End If
                End If
            End If

            If packageId <> 0 Then
                durationDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425950) & serviceId & ResourceStrings.aced(426058) & packageId & ResourceStrings.aced(28346), ResourceStrings.aced(426108))
                If durationDs.PackagePart.Rows.Count > 0 Then
                    If Not durationDs.PackagePart.Rows(0).IsNull(ResourceStrings.aced(18758)) Then
                        duration = CInt(durationDs.PackagePart.Rows(0)(ResourceStrings.aced(18758)))
                    End If
                End If
            Else
                durationDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(425850) & serviceId & ResourceStrings.aced(28346), ResourceStrings.aced(17904))
                If durationDs.Service.Rows.Count > 0 Then
                    If Not durationDs.Service.Rows(0).IsNull(ResourceStrings.aced(18758)) Then
                        duration = CInt(durationDs.Service.Rows(0)(ResourceStrings.aced(18758)))
                    End If
                End If
            End If
            Return duration
        End Function

        ''' <summary>
        ''' Asks for a file, and cancelling writes nothing. shortList False writes the full layout
        ''' and ignores withEmail. shortList True writes the name, email and phone layout when
        ''' withEmail is set, and the name and phone layout otherwise. The writer is closed in
        ''' Finally even when the query or a write throws.
        ''' </summary>
        Public Sub ExportClientList(Optional shortList As Boolean = False, Optional withEmail As Boolean = False)
            Dim saveDialog As New SaveFileDialog
            saveDialog.Title = ResourceStrings.aced(426134)
            saveDialog.Filter = ResourceStrings.aced(426176)
            saveDialog.DefaultExt = ResourceStrings.aced(396486)
            Dim fileName As String
            Dim client As SolvaRexDataSet.ClientRow
            Dim writer As TextLogWriter
            Dim line As String
            Dim clientDs As SolvaRexDataSet

            If saveDialog.ShowDialog() = DialogResult.OK Then
                fileName = saveDialog.FileName
                writer = New TextLogWriter(fileName, False)
                Try
                clientDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(426238), ResourceStrings.aced(782))
                line = ""
                If Not shortList Then
                    writer.WriteLine(ResourceStrings.aced(426768), False)
                    For Each client In clientDs.Client.Rows
                        ' Fields are joined with aced(131050). Each of the three phones is written
                        ' as aced(57462), area, aced(28346), number.
                        line = client.Fname & ResourceStrings.aced(131050) & client.Lname & ResourceStrings.aced(131050) & client.Address & ResourceStrings.aced(131050) & client.City & ResourceStrings.aced(131050) & client.State & ResourceStrings.aced(131050) & client.Zip & ResourceStrings.aced(131050)
                        line = line & ResourceStrings.aced(57462) & client.Area1 & ResourceStrings.aced(28346) & client.Phone1 & ResourceStrings.aced(131050)
                        line = line & ResourceStrings.aced(57462) & client.Area2 & ResourceStrings.aced(28346) & client.Phone2 & ResourceStrings.aced(131050)
                        line = line & ResourceStrings.aced(57462) & client.Area3 & ResourceStrings.aced(28346) & client.Phone3 & ResourceStrings.aced(131050)
                        ' A null DOB still writes its separator, so the email and notes columns
                        ' stay aligned.
                        If client.IsDOBNull Then
                            line &= ResourceStrings.aced(131050)
                        Else
                            line = line & Format(client.DOB, ResourceStrings.aced(285962)) & ResourceStrings.aced(131050)
                        End If
                        line = line & client.Email & ResourceStrings.aced(131050) & client.notes
                        writer.WriteLine(line, False)
                    Next
                ElseIf withEmail Then
                    writer.WriteLine(ResourceStrings.aced(426958), False)
                    For Each client In clientDs.Client.Rows
                        ' Rows with a blank name are skipped, as are rows with neither Phone3 nor
                        ' Email.
                        If (client.Fname.Trim & ResourceStrings.aced(23544) & client.Lname).Trim.Length > 0 Then
                            If client.Phone3.Trim.Length + client.Email.Trim.Length > 0 Then
                                ' aced(131050) and aced(26240) are removed from the name, so a
                                ' name containing them cannot split or quote the field.
                                line = (client.Fname.Trim & ResourceStrings.aced(23544) & client.Lname).Trim.Replace(ResourceStrings.aced(131050), "").Replace(ResourceStrings.aced(26240), "") & ResourceStrings.aced(131050)
                                line = line & client.Email & ResourceStrings.aced(131050)
                                ' The phone field is added only when Area3 or Phone3 is nonblank,
                                ' with aced(26352) removed from Phone3.
                                If (client.Area3.Trim & client.Phone3.Trim).Length > 0 Then
                                    line = line & ResourceStrings.aced(12050) & client.Area3 & client.Phone3.Replace(ResourceStrings.aced(26352), "")
                                End If
                                writer.WriteLine(line, False)
                            End If
                        End If
                    Next
                Else
                    writer.WriteLine(ResourceStrings.aced(427004), False)
                    For Each client In clientDs.Client.Rows
                        line = client.Fname & ResourceStrings.aced(131050) & client.Lname & ResourceStrings.aced(131050)
                        line = line & ResourceStrings.aced(57462) & client.Area3 & ResourceStrings.aced(28346) & client.Phone3
                        writer.WriteLine(line, False)
                    Next
                End If
                Finally
                    writer.Close()
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Writes every client from the same query ExportClientList uses to a fixed file name in
        ''' the executable's folder. Each line holds the name, the email and Area3/Phone3.
        ''' </summary>
        Public Sub ExportClientsToAppFolder()
            Dim client As SolvaRexDataSet.ClientRow
            Dim filePath As String
            Dim writer As TextLogWriter
            Dim line As String
            Dim clientDs As SolvaRexDataSet

            filePath = GetDirectoryPath(Application.ExecutablePath) & ResourceStrings.aced(382386)
            writer = New TextLogWriter(filePath, False)
            clientDs = DatabaseHelper.FillPbDataSet(ResourceStrings.aced(426238), ResourceStrings.aced(782))
            line = ""
            writer.WriteLine(ResourceStrings.aced(427066), False)
            For Each client In clientDs.Client.Rows
                line = client.Fname & ResourceStrings.aced(23544) & client.Lname & ResourceStrings.aced(131050) & client.Email & ResourceStrings.aced(131050)
                line = line & ResourceStrings.aced(57462) & client.Area3 & ResourceStrings.aced(28346) & client.Phone3
                writer.WriteLine(line, False)
            Next
            writer.Close()
        End Sub

    End Module
End Namespace
