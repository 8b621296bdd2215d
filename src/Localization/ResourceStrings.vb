' Declares shared lookup functions keyed by an integer id. Every one ignores its id: the three
' that return String give an empty string and the ten that return Boolean give False.
Namespace Localization
    ' The code's hidden strings and guards: callers compile; no text comes back, nothing is decoded.
    Public Class ResourceStrings
        Public Shared Function GetString(id As Integer) As String
            Return ""
        End Function
        Public Shared Function aced(id As Integer) As String
            Return ""
        End Function
        Public Shared Function MsgE(id As Integer) As String
            Return ""
        End Function
        Public Shared Function acec(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function GetFlag(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function IsFlagSet(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function GetBoolean(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function IsSet(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function IsRestricted(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function CheckGuard(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function ReportSec(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function IsReady(id As Integer) As Boolean
            Return False
        End Function
        Public Shared Function CheckCondition(id As Integer) As Boolean
            Return False
        End Function
    End Class
End Namespace

Namespace at
    ''' <summary>
    ''' Adds no members of its own, so calls made through this name reach the base class's shared
    ''' functions.
    ''' </summary>
    Public Class ResourceStrings
        Inherits Localization.ResourceStrings
    End Class
End Namespace
