' A typed DataSet built in code around one Updates table of six Integer counter columns. The
' table's two overrides make every row it creates an UpdateInfo, whose read-only properties return
' the counters by column name.
Namespace k
    ''' <summary>
    ''' The Updates data set: one row of change counters per table (Appt, Client, Service, Retail, Employee,
    ''' EmployeeSchedule), filled from the Updates table by AppointmentUtilities.LoadUpdates.
    ''' </summary>
    Public Class UpdateService
        Inherits DataSet

        Public ReadOnly Updates As New UpdatesTable()

        Public Sub New()
            DataSetName = "UpdateService"
            Tables.Add(Updates)
        End Sub

        Public Class UpdatesTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("Updates")
                For Each n As String In {"Appt", "Client", "Service", "Retail", "Employee", "EmployeeSchedule"}
                    ' With DefaultValue 0, a row from NewUpdateInfo reads 0 for a counter that was
                    ' never set, rather than DBNull, which the CInt getters would reject.
                    Columns.Add(n, GetType(Integer)).DefaultValue = 0
                Next
            End Sub

            Public Function NewUpdateInfo() As UpdateInfo
                ' The cast holds because NewRow builds its rows through NewRowFromBuilder below.
                Return CType(NewRow(), UpdateInfo)
            End Function

            ''' <summary>
            ''' Reports UpdateInfo as the row type, which matches what NewRowFromBuilder creates.
            ''' </summary>
            Protected Overrides Function GetRowType() As Type
                Return GetType(UpdateInfo)
            End Function

            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New UpdateInfo(builder)
            End Function
        End Class

        ''' <summary>
        ''' Only getters are offered, so values are written through the row's indexer, for example
        ''' row("Appt") = 3. A column set to DBNull makes its getter throw InvalidCastException.
        ''' </summary>
        Public Class UpdateInfo
            Inherits DataRow

            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public ReadOnly Property Appt() As Integer
                Get
                    Return CInt(Me("Appt"))
                End Get
            End Property

            Public ReadOnly Property Client() As Integer
                Get
                    Return CInt(Me("Client"))
                End Get
            End Property

            Public ReadOnly Property Service() As Integer
                Get
                    Return CInt(Me("Service"))
                End Get
            End Property

            Public ReadOnly Property Retail() As Integer
                Get
                    Return CInt(Me("Retail"))
                End Get
            End Property

            Public ReadOnly Property Employee() As Integer
                Get
                    Return CInt(Me("Employee"))
                End Get
            End Property

            Public ReadOnly Property EmployeeSchedule() As Integer
                Get
                    Return CInt(Me("EmployeeSchedule"))
                End Get
            End Property
        End Class
    End Class
End Namespace
