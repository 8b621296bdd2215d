' Stand-in for the System.Management (WMI) members that receipt printing calls: Win32_Printer
' objects for the printers this machine has (System.Drawing.Printing.PrinterSettings, CUPS under
' Mono) and their SetDefaultPrinter method (CUPS "lpoptions -d"). Mono's System.Management throws
' NotImplementedException.
Namespace System.Management
Public Class ManagementObject
    Private ReadOnly _name As String

    Public Sub New(name As String)
        _name = name
    End Sub

    Public Function GetPropertyValue(propertyName As String) As Object
        ' Only Name is served; other Win32_Printer properties, such as Default, throw here instead
        ' of returning WMI's value.
        If String.Equals(propertyName, "Name", StringComparison.OrdinalIgnoreCase) Then Return _name
        Throw New ManagementException("Not found")
    End Function

    Public Function InvokeMethod(methodName As String, args As Object) As Object
        If Not String.Equals(methodName, "SetDefaultPrinter", StringComparison.OrdinalIgnoreCase) Then Throw New ManagementException("Not supported")
        Try
            Using p As Process = Process.Start(New ProcessStartInfo("lpoptions", "-d """ & _name.Replace("""", "") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                p.WaitForExit(5000)
                Return If(p.ExitCode = 0, 0, 1)
            End Using
        Catch ex As ComponentModel.Win32Exception
            Return 1
        End Try
    End Function
End Class

Public Class ManagementObjectCollection
    Inherits List(Of ManagementObject)
End Class

Public Class ManagementObjectSearcher
    Private ReadOnly _query As String

    Public Sub New(queryString As String)
        _query = queryString
    End Sub

    ''' <summary>Only the class Win32_Printer is served.</summary>
    Public Function [Get]() As ManagementObjectCollection
        Dim result As New ManagementObjectCollection
        If _query.IndexOf("Win32_Printer", StringComparison.OrdinalIgnoreCase) < 0 Then Throw New ManagementException("Invalid class")
        ' A WHERE clause is ignored: every installed printer comes back, unfiltered.
        For Each name As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            result.Add(New ManagementObject(name))
        Next
        Return result
    End Function
End Class

Public Class ManagementException
    Inherits Exception

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
End Namespace
