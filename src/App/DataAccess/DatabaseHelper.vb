' Stores appointments, transactions, employee records and one set of display settings in an Access
' database reached through OLE DB, sharing one module-level connection. Each public save routine
' first calls OpenConnection, which reuses that connection once it is open. It then runs a
' positional-parameter statement through ExecuteWithParameters. The appointment and transaction
' routines then call EnsureEmployee so that the employee id they wrote also exists in Emp.
' LoadEmployees copies every Employee row from a second connection through the same EnsureEmployee
' check.
Imports System.Data.OleDb
Imports Session
Imports Utilities
Imports Payroll
Imports SolvaRex

Namespace App.DataAccess
Module DatabaseHelper
    ''' <summary>
    ''' Shared by every routine here and opened on first use by OpenConnection.
    ''' </summary>
    Public Connection As New OleDbConnection

    ''' <summary>
    ''' Runs a raw SQL string without parameters and returns False when the connection can't be
    ''' opened or execution throws, apart from the two message matches below.
    ''' </summary>
    Public Function TryExecuteCommand(ByVal qry As String) As Boolean

        Dim success As Boolean = OpenConnection()
        If success Then
            Try
                Dim command As New OleDbCommand(qry, Connection)
                command.CommandType = CommandType.Text
                command.ExecuteNonQuery()
            Catch ex As Exception
                ' A failure whose message contains the correctDate text is still reported as
                ' success.
                If InStr(UCase(ex.Message), UCase("Update cannot be performed.The Production table requires a value in column 'correctDate'.")) = 0 Then
                    success = False
                End If
                ' An INSERT INTO Journal that fails with a type-mismatch message is also reported
                ' as success.
                If InStr(UCase(qry), UCase("INSERT INTO Journal")) <> 0 And InStr(UCase(ex.Message), UCase("Data type mismatch in criteria expression.")) <> 0 Then
                    success = True
                End If
            End Try
        End If
        Return success

    End Function


    ''' <summary>
    ''' OLE DB binds "?" placeholders by position and ignores their names, so the values must come
    ''' in the same order as the placeholders in qry.
    ''' </summary>
    Private Function ExecuteWithParameters(ByVal qry As String, ByVal ParamArray values() As Object) As Boolean

        Dim success As Boolean = True
        If OpenConnection() Then
            Try
                Dim command As New OleDbCommand(qry, Connection)
                command.CommandType = CommandType.Text
                For Each value As Object In values
                    ' A Nothing value is bound as an empty string rather than as a database null.
                    command.Parameters.AddWithValue("?", If(value, String.Empty))
                Next
                command.ExecuteNonQuery()
            Catch ex As Exception
                If InStr(UCase(ex.Message), UCase("Update cannot be performed.The Production table requires a value in column 'correctDate'.")) = 0 Then
                    success = False
                End If
            End Try
        End If
        Return success

    End Function


    ''' <summary>
    ''' Returns True at once if the shared connection is already open; otherwise it points it at the
    ''' database file in the executable's folder and reports whether Open succeeded, with any
    ''' exception giving False.
    ''' </summary>
    Public Function OpenConnection() As Boolean
        Dim success As Boolean = False
        Try
            If Connection.State = ConnectionState.Open Then
                Return True
            End If
            Connection.ConnectionString = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "DATABASE_FILE"
            Connection.Open()
            success = (Connection.State = ConnectionState.Open)

        Catch ex As Exception

        End Try

        Return success

    End Function


    Public Sub SaveAppointment(ByVal empName As String, ByVal empId As String, ByVal adt As DateTime, ByVal txt As String)

        If OpenConnection() Then

            Dim qry As String = "INSERT INTO Tel (Entity_Id, Entered_Date, enteredTime, Tel_No) " & _
                                "VALUES (?, ?, ?, ?)"

            ' The date is written twice, for example 9:05 PM gives "dd-MMM-yyyy" and then the same
            ' day with "21:05:00", since HH is the 24-hour clock.
            ExecuteWithParameters(qry, empId, Format(adt, "dd-MMM-yyyy"), Format(adt, "dd-MMM-yyyy HH:mm:ss"), txt)
            EnsureEmployee(empName, empId)

        End If
    End Sub

    Public Sub SaveTransaction(ByVal empName As String, ByVal empId As String, ByVal amount As Double, ByVal adt As DateTime, ByVal txt As String, ByVal uid As Integer, ByVal pid As Integer)

        If OpenConnection() Then

            ' Computed from uid, pid and the amount before the insert and bound as the fifth
            ' value.
            Dim eml As Double = AppointmentUtilities.CalculateSurcharge(uid, pid, amount)

            Dim qry As String = "INSERT INTO Email (Entity_Id, Entered_Date, enteredTime,Name,Email_id) " & _
                                "VALUES (?, ?, ?, ?, ?)"

            ExecuteWithParameters(qry, empId, Format(adt, "dd-MMM-yyyy"), CStr(amount), txt, eml)
            EnsureEmployee(empName, empId)

        End If
    End Sub

    Public Sub LoadEmployees()
        Try
            ' Employee rows come from AppState.SecondaryConnection, not the shared Connection.
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            Dim ra As New SolvaRexDataSet()
            Dim da As New OleDbDataAdapter("SELECT * FROM Employee", AppState.SecondaryConnection)

            da.Fill(ra, "Employee")

            For Each Row As SolvaRexDataSet.EmployeeRow In ra.Employee.Rows()
                EnsureEmployee(Row.Name, Row.EmpCode)
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the employee into Emp only when a lookup by Id finds no row, so repeated calls for
    ''' the same id add nothing.
    ''' </summary>
    Public Sub EnsureEmployee(empName As String, empId As String)

        If OpenConnection() Then

            Dim chcF1 As New OleDbDataAdapter("SELECT * FROM emp where Id= ?", Connection)
            chcF1.SelectCommand.Parameters.AddWithValue("?", If(empId, String.Empty))
            Dim chcf As New PayrollDataSet
            chcF1.Fill(chcf, "emp")
            If chcf.Employees.Rows.Count = 0 Then
                Dim qry As String = "INSERT INTO Emp (Id,Name) VALUES  (?, ?)"
                ' Apostrophes in the name are turned into backticks before storing.
                ExecuteWithParameters(qry, empId, empName.Replace("'", "`"))
            End If

        End If
    End Sub

    Public Sub WriteAuditEntry()

        If OpenConnection() Then

            ' With no WHERE clause the update writes these five values into every row of tokens.
            Dim qry As String = "UPDATE tokens SET " & _
                                    "client = ?, " & _
                                    "dept = ?, " & _
                                    "deptt = ?, " & _
                                    "caddr = ?, " & _
                                    "cadd1 = ?"
            ExecuteWithParameters(qry, AppState.State.Replace("'", "`"), AppState.FilterText, AppState.Title, AppState.Subtitle, AppState.Footer)


        End If

    End Sub

End Module
End Namespace
