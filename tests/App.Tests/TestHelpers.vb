Imports System.Reflection

' Helpers the test classes share: parameterised inserts on the program's connection, and reaching the Friend/Private
' members and handlers of the program's forms as their designers made them.
Public Module TestHelpers
    Private Const AnyInstance As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ' Runs one statement on AppState.SecondaryConnection (opened if needed) with its ? values in order.
    Public Sub Exec(ByVal sql As String, ParamArray values As Object())
        Dim cn = Session.AppState.SecondaryConnection
        If cn.State <> ConnectionState.Open Then cn.Open()
        Dim cmd = cn.CreateCommand()
        cmd.CommandText = sql
        For Each v As Object In values
            Dim p = cmd.CreateParameter()
            p.Value = v
            cmd.Parameters.Add(p)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Public Function Member(ByVal o As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = o.GetType().GetProperty(name, AnyInstance)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(name, AnyInstance).GetValue(o))
    End Function

    ' Calls an event handler as its event would: (sender = the object, EventArgs.Empty).
    Public Sub Handler(ByVal o As Object, ByVal name As String)
        Run(o, name, o, EventArgs.Empty)
    End Sub

    Public Sub Run(ByVal o As Object, ByVal name As String, ParamArray args As Object())
        o.GetType().GetMethod(name, AnyInstance).Invoke(o, args)
    End Sub

    ' Runs act under the named culture, as a workstation set to it would, and puts the thread's culture back.
    Public Sub InCulture(ByVal name As String, ByVal act As Action)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            act()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub
End Module
