Imports System.IO

Namespace Logging
    ''' <summary>
    ''' Holds one StreamWriter open from construction until Close. Each write is flushed right away.
    ''' </summary>
    Public Class TextLogWriter

#Region "Private Variables"

        Private LogFile As StreamWriter
        Private LogName As String = ""

#End Region

#Region "Properties"

        ''' <summary>
        ''' Name and location of the active log file.
        ''' </summary>
        Public ReadOnly Property FilePath As String
            Get
                Return LogName
            End Get
        End Property

#End Region

#Region "Constructor"

        ''' <summary>
        ''' Creates a new log file.
        ''' When an append value of true is passed, the log file
        ''' is created or opened for writing.
        ''' </summary>
        ''' <param name="FileName">Name and location of log file to create</param>
        ''' <param name="Append">[Optional] True value indicates file will not be overwritten 
        ''' If omitted, file is rewritten (default)</param>
        Public Sub New(ByVal FileName As String, Optional ByVal Append As Boolean = False)
            LogName = FileName

            If Append Then
                ' AppendText creates the file if it is missing and otherwise adds to its end.
                LogFile = IO.File.AppendText(LogName)
            Else
                ' CreateText replaces any existing file of that name.
                LogFile = IO.File.CreateText(LogName)
            End If
        End Sub

#End Region

#Region "Private Methods"

        ''' <summary>
        ''' Parse a string to find the last backslash.
        ''' </summary>
        ''' <param name="Expr">String to be parsed</param>
        ''' <returns>Portion of string up to and including the last backslash</returns>
        Private Function ParseBackSlash(ByVal Expr As String) As String
            Dim i As Integer

            ' Scans from the end for either separator. If none is found, or the string is empty, i
            ' ends at -1 and an empty string is returned.
            For i = Expr.Length - 1 To 0 Step -1
                If Expr.Substring(i, 1) = "\" Or Expr.Substring(i, 1) = "/" Then Exit For
            Next

            ' For example, "C:\logs\app.txt" gives "C:\logs\".
            Return Expr.Substring(0, (i + 1))

        End Function

#End Region

#Region "Public Methods"


        ''' <summary>
        ''' Writes the passed string to the log file without a carriage return.
        ''' </summary>
        ''' <param name="LogItem">String to be written to file</param>
        ''' <param name="AddDateTime">[Optional] If the value is 'True', date and time
        ''' will be added to the line item written to the file</param>
        Public Sub Write(ByVal LogItem As String, Optional ByVal AddDateTime As Boolean = False)
            ' Any failure, including a write after Close, is ignored and the item is lost.
            Try
                If AddDateTime Then
                    ' The timestamp uses the current culture's default date and time format.
                    LogItem = Now() & " - " & LogItem
                Else

                End If

                LogFile.Write(LogItem)
                ' Flushing each item keeps it on disk even if Close is never called.
                LogFile.Flush()
            Catch ex As Exception

            End Try
        End Sub


        ''' <summary>
        ''' Writes the passed string to the log file, including a carriage return
        ''' </summary>
        ''' <param name="LogItem">String to be written to file</param>
        ''' <param name="AddDateTime">[Optional] If the value is 'True', date and time
        ''' will be added to the line item written to the file</param>
        Public Sub WriteLine(ByVal LogItem As String, Optional ByVal AddDateTime As Boolean = False)
            Try
                If AddDateTime Then
                    LogItem = Now() & " - " & LogItem
                Else

                End If

                LogFile.WriteLine(LogItem)
                LogFile.Flush()
            Catch ex As Exception

            End Try
        End Sub


        ''' <summary>
        ''' Closes the active log file.
        ''' </summary>
        Public Sub Close()
            ' A second Close throws, because a closed writer cannot be flushed.
            LogFile.Flush()
            LogFile.Close()
        End Sub

#End Region

    End Class

End Namespace
