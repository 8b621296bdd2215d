' A Windows Forms dialog that edits two fixed-position strings of T/F flags held in
' Session.AppState and offers one-off maintenance actions: named database commands, bulk record
' updates driven by text files, and exports to text files that are then opened. On Load each flag
' character is copied into a checkbox, and OK_Button or Button16 writes the checkboxes back by
' position and calls SaveSystemFlags. The file-driven updates read the chosen file line by line,
' build one command per record, run it through DatabaseHelper, and append a status line to
' TextBox1 and a running tally to lblStatus.
Imports System.IO

Namespace OptionsForms
Public Class OptionsForm

    ''' <summary>
    ''' Writes only the last two flag positions (index 11 from chkboxFlag12, index 10 from
    ''' chkboxFlag11), saves, reloads and closes with OK. Every other position is kept as it was,
    ''' but the rebuilt string is exactly 12 characters, so SystemFlags must be at least 12 long or
    ''' Substring throws.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Example: "FFFFFFFFFFFF" with chkboxFlag12 checked becomes "FFFFFFFFFFF" & "T" =
        ' "FFFFFFFFFFFT".
        If chkboxFlag12.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 11) & "T"
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 11) & "F"
        End If
        If chkboxFlag11.Checked = True Then
            ' Reads index 11 from the string already rebuilt above, so the chkboxFlag12 value just
            ' written is kept while index 10 is replaced.
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 10) & "T" & Session.AppState.SystemFlags.Substring(11, 1)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 10) & "F" & Session.AppState.SystemFlags.Substring(11, 1)
        End If
        Session.AppState.SaveSystemFlags()
        ' Reloading right after the save brings AppState back in step with whatever
        ' SaveSystemFlags stored.
        Session.AppState.LoadSystemFlags()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DataAccess.DatabaseHelper.TryExecuteCommand("checkdups")
        MsgBox("Done")
    End Sub

    ''' <summary>
    ''' Record N of the chosen file supplies the tax id for client ID N, so the file's line order
    ''' must match client IDs starting at 1. TextBox1 is cleared first and gets one status line per
    ''' record.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim TaxID As String

        Dim strPath As String

        Dim countO As Integer

        Dim countN As Integer

        Dim result As Integer

        Dim replaceText As String

        Dim o As New OpenFileDialog

        Dim strLine As String = ""
        Dim strSubLine As String = ""
        TaxID = ""
        strPath = ""
        countO = 0 : countN = 0 : result = 0

        TextBox1.Text = ""

        o.Title = "Files to change tax id to"
        o.Filter = "*.txt|*.txt|All files|*.*"
        If o.ShowDialog() = DialogResult.OK Then
            ' Runs once before the loop, ahead of every per-line rewrite command.
            DataAccess.DatabaseHelper.TryExecuteCommand("begin_setClientTaxID")

            Dim s As System.IO.StreamReader
            s = System.IO.File.OpenText(o.FileName)
            Do Until s.EndOfStream = True
                countN = countN + 1

                strLine = s.ReadLine()
                TaxID = strLine.Trim()

                replaceText = "execute rewrite client taxid " & TaxID.Replace("'", "") & " where iClientID = " & Format(countN, "0") & " ;"
                result = DataAccess.DatabaseHelper.ExecuteCommand(replaceText)
                ' A result of 0 is reported as good. Any other value is added as-is to countO,
                ' which the status label then reports as "found".
                If (result = 0) Then
                    strSubLine = " is good"
                Else
                    strSubLine = " not found or not updated"
                End If
                countO = countO + result
                ' The status text comes before the id, e.g. " is good12345", and lines are
                ' separated by a bare carriage return.
                TextBox1.Text = TextBox1.Text & strSubLine & TaxID & vbCr
            Loop
            ' Str puts a leading space before a non-negative number, so the label reads e.g. " 2
            ' found, out of 5 altogether".
            lblStatus.Text = Str(countO) & " found, out of " & countN & " altogether"
            s.Close()
        End If

    End Sub

    ''' <summary>
    ''' Each record spans two lines: an id line, then a name line. The file needs an even number of
    ''' lines, and each second line must contain "OF" in any case. Output is appended to TextBox1
    ''' without clearing it first.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim status As String

        Dim TaxID As String

        Dim dbName As String

        Dim countO As Integer

        Dim countN As Integer

        Dim result As Integer

        Dim replaceText As String

        Dim o As New OpenFileDialog

        Dim strLine As String = ""
        Dim strSubLine As String = ""
        status = ""
        TaxID = ""
        dbName = ""
        countO = 0 : countN = 0 : result = 0

        o.Title = "Files to change client cust id to"
        o.Filter = "*.txt|*.txt|All files|*.*"
        If o.ShowDialog() = DialogResult.OK Then
            DataAccess.DatabaseHelper.TryExecuteCommand("begin_setClientClientCustId")

            Dim s As System.IO.StreamReader
            s = System.IO.File.OpenText(o.FileName)
            Do Until s.EndOfStream = True
                countN = countN + 1

                strLine = s.ReadLine()
                TaxID = strLine.Trim()
                strLine = s.ReadLine()
                ' InStr is 1-based and finds the first "OF" anywhere, even inside a word. Example:
                ' "Main Office of X" upper-cases to "MAIN OFFICE OF X", the match is at 6, and
                ' Substring(0, 5) trimmed gives "Main". With no "OF" at all, InStr returns 0 and
                ' Substring(0, -1) throws.
                dbName = strLine.Substring(0, InStr(strLine.ToUpper, "OF") - 1).Trim()

                ' Client IDs are offset by 100, so record 1 targets iClientID 101. The id and name
                ' are sent together, joined by "|".
                replaceText = "execute rewrite client tax_id " & TaxID.Replace("'", "") & "|" & dbName.Trim() & " where iClientID = " & Format(countN + 100, "0") & " ;"
                result = DataAccess.DatabaseHelper.ExecuteCommand(replaceText)
                If (result = 0) Then
                    strSubLine = " is good"
                Else
                    strSubLine = " not found or not updated"
                    ' Only non-zero results are summed here, yet the label calls that total
                    ' "updated".
                    countO = countO + result
                End If
                TextBox1.Text = TextBox1.Text + strSubLine & TaxID & " maps to:" & dbName.Trim() & vbCr
            Loop
            lblStatus.Text = Str(countO) & " updated, out of " & countN & " altogether"
            s.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes one "Service_ID|description" line per Service row to TextExport.txt beside the
    ''' executable and opens it with the default program. This is the same layout that Button5 reads
    ''' back in.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim cs1 As New SolvaRex.SolvaRexDataSet
        Dim serviceRow As SolvaRex.SolvaRexDataSet.ServiceRow
        Dim outText As String
        Dim count As Integer
        Dim s As StreamWriter

        cs1 = DataAccess.DatabaseHelper.FillPbDataSet("allEmployes", "7")
        outText = ""
        count = 0
        ' CreateText overwrites any earlier export at this path.
        s = System.IO.File.CreateText(Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) + "\TextExport.txt")
        For Each serviceRow In cs1.Service.Rows
            ' Parentheses, apostrophes and hyphens are removed, so later edits to the file cannot
            ' restore them.
            outText = serviceRow.Service_ID & "|" & serviceRow.Description.Trim().Replace("(", "").Replace("'", "").Replace("-", "")
            If outText.Length = 0 Then
            Else
                count = count + 1
                s.WriteLine(outText)
                s.Flush()
            End If
        Next
        s.Close()
        Process.Start(Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) + "\TextExport.txt")
    End Sub

    ''' <summary>
    ''' Reads "id|description" lines, as written by Button4, and updates each service's description.
    ''' Only rows the update reports as changed are counted.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim o As New OpenFileDialog

        o.Title = "Files to update service descriptions from"
        o.Filter = "*.txt|*.txt|All files|*.*"
        If o.ShowDialog() = DialogResult.OK Then
            Dim countO As Integer
            Dim result As Integer
            Dim s As System.IO.StreamReader
            Dim countN As Integer
            Dim description As String
            Dim strLine As String = ""
            Dim serviceID As Integer
            Dim strSubLine As String = ""
            countN = 0
            countO = 0
            serviceID = 0
            description = ""
            result = 0
            s = System.IO.File.OpenText(o.FileName)
            TextBox1.Text = ""
            Do Until s.EndOfStream = True
                countN = countN + 1

                strLine = s.ReadLine()
                ' InStr returns the 1-based position of the first "|", so the id is everything
                ' before it. A line without "|" makes Substring(0, -1) throw, and a non-numeric id
                ' makes CInt throw.
                serviceID = CInt(strLine.Substring(0, InStr(strLine, "|") - 1))
                ' Takes everything after the first pipe. Example: "12|Hair cut" has the pipe at 3,
                ' so Substring(3, 11 - 3) = "Hair cut". Any later pipes stay in the description.
                description = strLine.Substring(InStr(strLine, "|"), Len(strLine) - InStr(strLine, "|"))

                ' Apostrophes and hyphens are stripped before the text goes into the quoted SQL
                ' literal.
                result = DataAccess.DatabaseHelper.ExecuteCommandRows("update services set description = '" & description.Replace("'", "").Replace("-", "") & "' where service_id = " & CStr(serviceID))
                If (result = 0) Then
                    strSubLine = " not updated "
                Else
                    strSubLine = " updated "
                    countO = countO + 1
                End If
                TextBox1.Text = TextBox1.Text & strSubLine & description & vbCr
            Loop
            lblStatus.Text = Str(countO) & " updated, out of " & countN & " altogether"
            s.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs both exports in sequence, employee names first.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Utilities.AppointmentUtilities.ExportEmployeeNames(True)
        Utilities.AppointmentUtilities.ExportServices(True)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Utilities.AppointmentUtilities.ExportClientsToFile(False, False, True)
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    ''' <summary>
    ''' Writes four lines per Service row with a non-empty description to TextExportCG.txt, then
    ''' opens the file. A null duration or cost is set to 0 on the in-memory row first, so every
    ''' block has numbers.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim cs As New SolvaRex.SolvaRexDataSet
        Dim service1 As SolvaRex.SolvaRexDataSet.ServiceRow
        Dim outText As String
        Dim count As Integer
        Dim s As StreamWriter

        cs = DataAccess.DatabaseHelper.FillPbDataSet("allClientIntegr", "7")
        outText = ""
        count = 0
        s = System.IO.File.CreateText(Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) + "\TextExportCG.txt")
        For Each service1 In cs.Service.Rows
            outText = service1.Description
            If service1.IsdurationNull() Then
                service1.duration = 0
            End If
            If service1.IscostNull() Then
                service1.cost = 0
            End If
            If outText.Length = 0 Then
            Else
                count = count + 1
                ' Example: the first written row, "Color" with duration 30 and cost 45.5, gives "
                ' 1Int,", "Color", "Int,30" and "Int,45.50". Str adds the leading space, and count
                ' only advances for written rows.
                s.WriteLine(Str(count) & "Int,")
                s.WriteLine(outText)
                outText = "Int," & service1.duration
                s.WriteLine(outText)
                outText = "Int," & Format(service1.cost, "0.00")
                s.WriteLine(outText)
                s.Flush()
            End If
        Next
        s.Close()
        Process.Start(Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) + "\TextExportCG.txt")

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If MsgBox("Rebake the UIDs for all clients - Warning!!!!", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then DataAccess.DatabaseHelper.TryExecuteCommand("reset_uids")
    End Sub

    ''' <summary>
    ''' One confirmation covers all four deletions, which run in the order listed.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If MsgBox("Remove Old Reports from Client Directories - Warning!!!!", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            DataAccess.DatabaseHelper.TryExecuteCommand("deleteOldReports")
            DataAccess.DatabaseHelper.TryExecuteCommand("deleteOldXLSReports")
            DataAccess.DatabaseHelper.TryExecuteCommand("deleteOldPDFBills")
            DataAccess.DatabaseHelper.TryExecuteCommand("deleteOldPDFReceipts")
        End If
    End Sub

    Private Sub btnPurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurge.Click
        Dim purgeForm As New App.CertPurge.CertPurgeForm()
        purgeForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The wait cursor stays up for the whole AssignArea3Codes call and is reset only after it
    ''' returns.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Me.Cursor = Cursors.WaitCursor
        Utilities.AppointmentUtilities.AssignArea3Codes()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exports the trimmed Name of every Employee row, skipping blank names, to EmployeeList.txt
    ''' beside the executable, overwriting any earlier copy, then opens it.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim cs As New SolvaRex.SolvaRexDataSet
        Dim employee As SolvaRex.SolvaRexDataSet.EmployeeRow
        Dim outText As String
        Dim s As StreamWriter

        cs = DataAccess.DatabaseHelper.FillPbDataSet("allEmployees", "28")
        outText = ""
        s = System.IO.File.CreateText(Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) + "\EmployeeList.txt")
        For Each employee In cs.Employee.Rows
            outText = employee.Name.Trim
            If outText.Length = 0 Then
            Else
                s.WriteLine(outText)
                s.Flush()
            End If
        Next
        s.Close()
        Process.Start(Utilities.AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) + "\EmployeeList.txt")
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        DataAccess.DatabaseHelper.TryExecuteCommand("import_merchantchoice")
    End Sub

    ''' <summary>
    ''' Writes all twelve SystemFlags positions plus index 11 of SystemFlags2, then saves. Unlike
    ''' OK_Button, it neither reloads nor closes the form. Each step rebuilds the string around a
    ''' single index and keeps the other eleven characters, so the steps can run in any order. Each
    ''' string must be at least 12 characters long.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If chkboxFlag12.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 11) & "T"
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 11) & "F"
        End If
        If chkboxFlag11.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 10) & "T" & Session.AppState.SystemFlags.Substring(11, 1)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 10) & "F" & Session.AppState.SystemFlags.Substring(11, 1)
        End If
        If chkboxFlag13.Checked = True Then
            ' Index 9: keep positions 0 to 8, insert the new character, and keep the two
            ' characters at 10 and 11.
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 9) & "T" & Session.AppState.SystemFlags.Substring(10, 2)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 9) & "F" & Session.AppState.SystemFlags.Substring(10, 2)
        End If
        If chkboxFlag14.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 8) & "T" & Session.AppState.SystemFlags.Substring(9, 3)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 8) & "F" & Session.AppState.SystemFlags.Substring(9, 3)
        End If
        If chkboxFlag15.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 7) & "T" & Session.AppState.SystemFlags.Substring(8, 4)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 7) & "F" & Session.AppState.SystemFlags.Substring(8, 4)
        End If
        If chkboxFlag16.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 6) & "T" & Session.AppState.SystemFlags.Substring(7, 5)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 6) & "F" & Session.AppState.SystemFlags.Substring(7, 5)
        End If
        If chkboxFlag17.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 5) & "T" & Session.AppState.SystemFlags.Substring(6, 6)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 5) & "F" & Session.AppState.SystemFlags.Substring(6, 6)
        End If
        If chkboxFlag18.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 4) & "T" & Session.AppState.SystemFlags.Substring(5, 7)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 4) & "F" & Session.AppState.SystemFlags.Substring(5, 7)
        End If
        If chkboxFlag19.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 3) & "T" & Session.AppState.SystemFlags.Substring(4, 8)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 3) & "F" & Session.AppState.SystemFlags.Substring(4, 8)
        End If
        If chkboxFlag20.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 2) & "T" & Session.AppState.SystemFlags.Substring(3, 9)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 2) & "F" & Session.AppState.SystemFlags.Substring(3, 9)
        End If
        If chkboxFlag21.Checked = True Then
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 1) & "T" & Session.AppState.SystemFlags.Substring(2, 10)
        Else
            Session.AppState.SystemFlags = Session.AppState.SystemFlags.Substring(0, 1) & "F" & Session.AppState.SystemFlags.Substring(2, 10)
        End If
        If chkboxFlag22.Checked = True Then
            ' Index 0 takes chkboxFlag22 and keeps positions 1 to 11.
            Session.AppState.SystemFlags = "T" & Session.AppState.SystemFlags.Substring(1, 11)
        Else
            Session.AppState.SystemFlags = "F" & Session.AppState.SystemFlags.Substring(1, 11)
        End If
        ' Only the last position of SystemFlags2 is edited. The result is again cut to 12
        ' characters.
        If chkboxFlag23.Checked = True Then
            Session.AppState.SystemFlags2 = Session.AppState.SystemFlags2.Substring(0, 11) & "T"
        Else
            Session.AppState.SystemFlags2 = Session.AppState.SystemFlags2.Substring(0, 11) & "F"
        End If
        Session.AppState.SaveSystemFlags()
    End Sub

    Private Sub chkboxFlag12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxFlag12.CheckedChanged

    End Sub

    ''' <summary>
    ''' Checkbox numbers run opposite to string positions: chkboxFlag11 and chkboxFlag12 sit at
    ''' indexes 10 and 11, then chkboxFlag13 through chkboxFlag22 count down from index 9 to index
    ''' 0. A checkbox is ticked only for an uppercase "T". Example: "TFFFFFFFFFFT" ticks
    ''' chkboxFlag22 and chkboxFlag12.
    ''' </summary>
    Private Sub OptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTwillo2.Text = "Secondary Twillo:" & Session.AppState.CompanyName
        lblTwillo.Text = "Twillo Number:" & Session.AppState.ProductName

        chkboxFlag12.Checked = Session.AppState.SystemFlags.Substring(11, 1) = "T"
        chkboxFlag11.Checked = Session.AppState.SystemFlags.Substring(10, 1) = "T"
        chkboxFlag13.Checked = Session.AppState.SystemFlags.Substring(9, 1) = "T"
        chkboxFlag14.Checked = Session.AppState.SystemFlags.Substring(8, 1) = "T"
        chkboxFlag15.Checked = Session.AppState.SystemFlags.Substring(7, 1) = "T"
        chkboxFlag16.Checked = Session.AppState.SystemFlags.Substring(6, 1) = "T"
        chkboxFlag17.Checked = Session.AppState.SystemFlags.Substring(5, 1) = "T"
        chkboxFlag18.Checked = Session.AppState.SystemFlags.Substring(4, 1) = "T"
        chkboxFlag19.Checked = Session.AppState.SystemFlags.Substring(3, 1) = "T"
        chkboxFlag20.Checked = Session.AppState.SystemFlags.Substring(2, 1) = "T"
        chkboxFlag21.Checked = Session.AppState.SystemFlags.Substring(1, 1) = "T"
        chkboxFlag22.Checked = Session.AppState.SystemFlags.Substring(0, 1) = "T"
        ' chkboxFlag23 reads the second flag string, at the same index 11 that Button16 writes.
        chkboxFlag23.Checked = Session.AppState.SystemFlags2.Substring(11, 1) = "T"

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Utilities.AppointmentUtilities.ShowNextTxnMessage()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        DataAccess.DatabaseHelper.TryExecuteCommand("rewrite_employeeState4")
    End Sub

    Private Sub btnClientMDBImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientMDBImport.Click
        Dim F As New ClientManagement.ClientForm()
        ' The import dialog is the project's default MDB_Import instance, shown modally. The
        ' ClientForm created just above is never displayed.
        My.Forms.MDB_Import.ShowDialog()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim sqlCommand As String
        sqlCommand = "execute extend_trial server "

        ' Builds a pipe-separated range from today to one month ahead, both formatted yyyy-MM-dd.
        ' AddMonths clamps to the last valid day, so January 31 maps to the end of February.
        ' Because the base text already ends in a space, the command contains two spaces before
        ' the first "|".
        sqlCommand = sqlCommand & " " & "|" & Format(Now, "yyyy-MM-dd") & "|" & Format(Now.AddMonths(1), "yyyy-MM-dd") & "|" & " ;"
        DataAccess.DatabaseHelper.TryExecuteCommand(sqlCommand)

    End Sub

    Private Sub chkboxFlag23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxFlag23.CheckedChanged

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        DataAccess.DatabaseHelper.TryExecuteCommand("readtaxexempt")
    End Sub
End Class
End Namespace
