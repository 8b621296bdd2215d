' Stands in for the Jet engine's SQL dialect under System.Data.OleDb: turns the Jet SQL that the program sends into
' SQLite's and registers Jet's functions as SQLite functions. Dates are kept as text "yyyy-MM-dd HH:mm:ss" (so they
' compare in order), True is -1 and False 0, as in Jet.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Friend NotInheritable Class JetSql
        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Shared ReadOnly EndOfLike As String() = {"AND", "OR", "ORDER", "GROUP", "HAVING", "WHERE", "UNION", "ESCAPE", "FROM", "SET", "VALUES", "THEN", "ELSE", "WHEN", "END"}
        ' Words that end an operand of & (which binds looser than arithmetic and tighter than comparisons).
        Private Shared ReadOnly EndOfJoin As String() = EndOfLike.Concat({"SELECT", "DISTINCT", "AS", "NOT", "LIKE", "IS", "IN", "BETWEEN", "ON", "BY", "JOIN", "INTO", "CASE", "ASC", "DESC"}).ToArray()
        Private Shared _registered As Boolean

        Friend Shared Function DateText(d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
        End Function

        ' TOP n, #date#, & and + on text, ? and @name parameters, @@IDENTITY, dbo., LIKE wildcards, True/False,
        ' DISTINCTROW, Mod, Left( and Right( and the column name Check (keywords in SQLite), "text", DELETE <fields> FROM, a m/d/yyyy or yyyy/m/d text compared
        ' (as Jet turns it into a date) and Date()/Now() plus or minus days. a & b & c becomes JetJoin(a, b, c), which
        ' takes a Null as empty text as Jet's & does (SQLite's || makes the whole text Null).
        Friend Shared Function Translate(sql As String, likeParameters As List(Of Integer), ByRef count As Integer) As String
            Dim o As New StringBuilder
            Dim limits As New Dictionary(Of Integer, String)
            Dim depth, i, plusAt As Integer
            Dim n As Integer = sql.Length
            Dim prev As String = ""
            Dim inLike As Boolean
            Dim joins As New Dictionary(Of Integer, List(Of Integer)), operandAt As New Dictionary(Of Integer, Integer)
            Dim endJoin = Sub(d As Integer)
                              If Not joins.ContainsKey(d) Then Return
                              For Each p As Integer In joins(d) : o(p) = ","c : o(p + 1) = " "c : Next
                              o.Append(")"c).Insert(If(operandAt.ContainsKey(d), operandAt(d), 0), " JetJoin(") : joins.Remove(d)
                          End Sub
            count = 0 : plusAt = -1
            While i < n
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c Then
                    Dim j As Integer = i + 1
                    Dim s As New StringBuilder
                    While j < n
                        If sql(j) = c Then
                            If j + 1 < n AndAlso sql(j + 1) = c Then s.Append(c) : j += 2 : Continue While
                            Exit While
                        End If
                        s.Append(sql(j)) : j += 1
                    End While
                    Dim text As String = s.ToString()
                    ' Only * and ? are mapped. Jet's # (any digit) and [a-z] lists stay literal
                    ' characters in SQLite's LIKE. A % or _ already in the text becomes a wildcard
                    ' there. SQLite also ignores case only for ASCII letters, where Jet ignores it
                    ' for all letters.
                    If inLike Then text = text.Replace("*"c, "%"c).Replace("?"c, "_"c)
                    Dim d As Date
                    If (prev = "=" OrElse prev = "<" OrElse prev = ">") AndAlso Regex.IsMatch(text, "^(\d{1,2}/\d{1,2}/\d{4}|\d{4}/\d{1,2}/\d{1,2})\b") AndAlso
                       Date.TryParse(text, Inv, DateTimeStyles.None, d) Then text = DateText(d)
                    If prev = "+" AndAlso plusAt >= 0 Then o.Remove(plusAt, 1).Insert(plusAt, "||")
                    o.Append("'"c).Append(text.Replace("'", "''")).Append("'"c)
                    prev = "'" : i = j + 1
                    Continue While
                End If
                If c = "#"c Then
                    Dim j As Integer = sql.IndexOf("#"c, i + 1)
                    Dim d As Date
                    If j > i AndAlso (Date.TryParse(sql.Substring(i + 1, j - i - 1), Inv, DateTimeStyles.None, d) OrElse
                                      Date.TryParse(sql.Substring(i + 1, j - i - 1), d)) Then
                        o.Append("'"c).Append(DateText(d)).Append("'"c)
                        prev = "'" : i = j + 1
                        Continue While
                    End If
                End If
                If c = "["c OrElse c = "`"c Then
                    Dim j As Integer = sql.IndexOf(If(c = "["c, "]"c, "`"c), i + 1)
                    If j < 0 Then j = n - 1
                    o.Append(sql, i, j - i + 1) : prev = "]" : i = j + 1
                    Continue While
                End If
                If Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c Then
                    Dim j As Integer = i + 1
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "$"c)
                        j += 1
                    End While
                    Dim word As String = sql.Substring(i, j - i)
                    Dim up As String = word.ToUpperInvariant()
                    Dim endsOperand As Boolean = Array.IndexOf(EndOfJoin, up) >= 0
                    If endsOperand Then endJoin(depth)
                    i = j
                    If up = "DBO" AndAlso i < n AndAlso sql(i) = "."c Then i += 1 : Continue While
                    If up = "TOP" AndAlso (prev = "SELECT" OrElse prev = "DISTINCT" OrElse prev = "DISTINCTROW" OrElse prev = "ALL") Then
                        Dim m As Match = Regex.Match(sql.Substring(i), "^\s*\(?\s*(\d+)\s*\)?")
                        ' TOP n becomes a plain LIMIT n, added at the closing bracket or the end
                        ' of this depth. Rows tied with the n-th on the ORDER BY are cut off,
                        ' where Jet's TOP returns them too.
                        If m.Success Then limits(depth) = m.Groups(1).Value : i += m.Length : Continue While
                    End If
                    If up.StartsWith("@@") Then
                        o.Append(If(up = "@@IDENTITY", "last_insert_rowid()", word))
                    ElseIf up.StartsWith("@") Then
                        If inLike Then likeParameters.Add(count)
                        o.Append("@p").Append(count) : count += 1
                    ElseIf (up = "TRUE" OrElse up = "FALSE") AndAlso prev <> "." Then
                        o.Append(If(up = "TRUE", "-1", "0"))
                    ElseIf up = "DISTINCTROW" Then
                        o.Append("DISTINCT")
                    ElseIf (up = "LEFT" OrElse up = "RIGHT") AndAlso i < n AndAlso sql(i) = "("c Then
                        o.Append("Jet").Append(word)
                    ElseIf up = "CHECK" Then
                        o.Append("["c).Append(word).Append("]"c)
                    ElseIf up = "MOD" Then
                        o.Append("%"c)
                    ElseIf up = "DELETE" Then
                        o.Append(word)
                        Dim m As Match = Regex.Match(sql.Substring(i), "^\s+(?!FROM\b)[^;]*?(?=\bFROM\b)", RegexOptions.IgnoreCase)
                        If m.Success Then o.Append(" "c) : i += m.Length
                    Else
                        o.Append(word)
                    End If
                    If up = "LIKE" Then inLike = True
                    If Array.IndexOf(EndOfLike, up) >= 0 Then inLike = False
                    If endsOperand Then operandAt(depth) = o.Length
                    prev = up
                    Continue While
                End If
                Select Case c
                    Case "?"c
                        If inLike Then likeParameters.Add(count)
                        o.Append("@p").Append(count) : count += 1 : prev = "?"
                    Case "&"c
                        If Not joins.ContainsKey(depth) Then joins(depth) = New List(Of Integer)
                        joins(depth).Add(o.Length) : o.Append("||") : prev = "&"
                    Case "+"c
                        plusAt = o.Length
                        ' A + becomes || only next to a quoted literal: here when the literal
                        ' comes before it, and when the literal follows it once that literal is
                        ' read. Between two text columns it stays SQLite's numeric +, which turns
                        ' both texts into numbers where Jet would join them.
                        o.Append(If(prev = "'", "||", "+")) : prev = "+"
                    Case "("c
                        depth += 1 : o.Append(c) : prev = "(" : operandAt(depth) = o.Length
                    Case ")"c, ";"c
                        Dim d As Integer = If(c = ")"c, depth, 0)
                        endJoin(depth)
                        If limits.ContainsKey(d) Then o.Append(" LIMIT ").Append(limits(d)) : limits.Remove(d)
                        If c = ")"c Then depth -= 1
                        o.Append(c) : inLike = False : prev = c
                    Case ","c, "="c, "<"c, ">"c
                        endJoin(depth)
                        o.Append(c) : operandAt(depth) = o.Length
                        If c = ","c Then inLike = False
                        prev = c
                    Case Else
                        o.Append(c)
                        If Not Char.IsWhiteSpace(c) Then prev = c
                End Select
                i += 1
            End While
            endJoin(0)
            If limits.ContainsKey(0) Then o.Append(" LIMIT ").Append(limits(0))
            ' Only Date() or Now() followed by a literal number becomes a DATEADD in hours: Now()
            ' - 1.5 turns into DATEADD('h', -1.5 * 24, Now()), 36 hours back. Any other date plus
            ' a number, such as a date column + 7, stays SQLite arithmetic on the date text, which
            ' reads only its leading year, where Jet would add days.
            Return Regex.Replace(o.ToString(), "\b(Date|Now)\(\)\s*([-+])\s*(\d+(\.\d+)?)", "DATEADD('h', $2$3 * 24, $1())", RegexOptions.IgnoreCase)
        End Function

        ' A parameter value as SQLite keeps it: dates as text, True as -1, LIKE patterns with % and _.
        Friend Shared Function ToSqlite(v As Object, isLike As Boolean, isDate As Boolean) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            If TypeOf v Is Date Then Return DateText(CDate(v))
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            If TypeOf v Is Decimal Then Return Convert.ToDouble(v)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is Char Then Return v.ToString()
            If TypeOf v Is String Then
                Dim d As Date
                If isDate AndAlso Date.TryParse(CStr(v), d) Then Return DateText(d)
                If isLike Then Return CStr(v).Replace("*"c, "%"c).Replace("?"c, "_"c)
            End If
            Return v
        End Function

        Friend Shared Sub RegisterFunctions()
            If _registered Then Return
            _registered = True
            For Each t As Type In GetType(JetFunction).GetNestedTypes()
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        Private Shared Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse v Is DBNull.Value
        End Function

        Private Shared Function ToDate(v As Object) As Date
            If TypeOf v Is Date Then Return CDate(v)
            If TypeOf v Is Double OrElse TypeOf v Is Long Then Return Date.FromOADate(Convert.ToDouble(v))
            Dim d As Date
            If Date.TryParse(CStr(v), Inv, DateTimeStyles.None, d) Then Return d
            Return Date.Parse(CStr(v))
        End Function

        ' Jet's Format: m is month unless it follows an hour, n is minutes.
        Private Shared Function JetFormat(v As Object, f As String) As String
            Dim d As Date
            If TypeOf v Is String AndAlso Date.TryParseExact(CStr(v), {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"}, Inv, DateTimeStyles.None, d) Then v = d
            If TypeOf v Is Date Then
                If f.Contains("Date") OrElse f.Contains("Time") Then Return Strings.Format(v, f)
                Dim s As New StringBuilder
                Dim afterHour As Boolean
                For Each ch As Char In f.Replace("AM/PM", ChrW(1))
                    ' Letters are mapped one by one. Jet's y alone means day of the year but here
                    ' gives a .NET year form. Jet's q, w and ww (quarter, weekday, week) have no
                    ' .NET letter and pass through unchanged.
                    Select Case Char.ToLowerInvariant(ch)
                        Case "h"c : afterHour = True : s.Append(ch)
                        Case "d"c, "y"c : afterHour = False : s.Append(ch)
                        Case "n"c : s.Append("m"c)
                        Case "m"c : s.Append(If(afterHour, "m"c, "M"c))
                        Case Else : s.Append(ch)
                    End Select
                Next
                Return CDate(v).ToString(s.ToString().Replace(ChrW(1), "tt"), Inv)
            End If
            If TypeOf v Is String AndAlso IsNumeric(v) Then v = CDbl(v)
            Return Strings.Format(v, f)
        End Function

        Friend Shared Function Evaluate(name As String, a As Object()) As Object
            If name <> "NZ" AndAlso name <> "ISNULL" AndAlso name <> "JETJOIN" AndAlso Array.Exists(a, AddressOf IsNull) Then Return DBNull.Value
            ' Any failure inside gives Null here, where Jet stops the query with an error.
            ' Examples are CDbl of text that is not a number, or DateAdd with an unknown interval.
            Try
                Select Case name
                    Case "NOW" : Return DateText(Date.Now)
                    Case "DATE" : Return DateText(Date.Today)
                    Case "JETLEFT" : Return Strings.Left(CStr(a(0)), CInt(a(1)))
                    Case "JETRIGHT" : Return Strings.Right(CStr(a(0)), CInt(a(1)))
                    Case "MID" : Return If(a.Length = 2, Strings.Mid(CStr(a(0)), CInt(a(1))), Strings.Mid(CStr(a(0)), CInt(a(1)), CInt(a(2))))
                    Case "LEN" : Return CLng(CStr(a(0)).Length)
                    Case "UCASE" : Return CStr(a(0)).ToUpper()
                    Case "LCASE" : Return CStr(a(0)).ToLower()
                    Case "JETJOIN" : Return If(Array.TrueForAll(a, AddressOf IsNull), DBNull.Value, String.Concat(Array.ConvertAll(a, Function(v) If(IsNull(v), "", CStr(v)))))
                    Case "NZ" : Return If(IsNull(a(0)), If(a.Length > 1, a(1), ""), a(0))
                    Case "ISNULL" : Return If(a.Length = 1, If(IsNull(a(0)), -1L, 0L), If(IsNull(a(0)), a(1), a(0)))
                    Case "FORMAT" : Return JetFormat(a(0), CStr(a(1)))
                    Case "YEAR" : Return CLng(ToDate(a(0)).Year)
                    Case "MONTH" : Return CLng(ToDate(a(0)).Month)
                    Case "DAY" : Return CLng(ToDate(a(0)).Day)
                    Case "DATEADD" : Return DateText(DateAndTime.DateAdd(CStr(a(0)), CDbl(a(1)), ToDate(a(2))))
                    Case "DATEDIFF" : Return DateAndTime.DateDiff(CStr(a(0)), ToDate(a(1)), ToDate(a(2)))
                    Case "DATEPART" : Return CLng(DateAndTime.DatePart(CStr(a(0)), ToDate(a(1))))
                    Case "DATEVALUE" : Return DateText(ToDate(a(0)).Date)
                    Case "CDATE" : Return DateText(ToDate(a(0)))
                    Case "CINT", "CLNG" : Return CLng(Math.Round(CDbl(a(0)), MidpointRounding.ToEven))
                    Case "CDBL" : Return CDbl(a(0))
                    Case "VAL" : Return Conversion.Val(CStr(a(0)))
                    Case "INT" : Return Conversion.Int(CDbl(a(0)))
                    Case "INSTR"
                        If a.Length = 2 Then Return CLng(InStr(CStr(a(0)), CStr(a(1)), CompareMethod.Text))
                        Return CLng(InStr(CInt(a(0)), CStr(a(1)), CStr(a(2)), CompareMethod.Text))
                End Select
            Catch ex As Exception
            End Try
            Return DBNull.Value
        End Function
    End Class

    ' Each nested class registers one Jet function under its name; Evaluate does the work.
    Public MustInherit Class JetFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            Dim a As SqliteFunctionAttribute = DirectCast(Attribute.GetCustomAttribute(Me.GetType(), GetType(SqliteFunctionAttribute)), SqliteFunctionAttribute)
            Return JetSql.Evaluate(a.Name, args)
        End Function

        <SqliteFunction(Name:="NOW", Arguments:=0)> Public Class FnNow : Inherits JetFunction : End Class
        <SqliteFunction(Name:="DATE", Arguments:=0)> Public Class FnDate : Inherits JetFunction : End Class
        <SqliteFunction(Name:="JETLEFT", Arguments:=2)> Public Class FnLeft : Inherits JetFunction : End Class
        <SqliteFunction(Name:="JETRIGHT", Arguments:=2)> Public Class FnRight : Inherits JetFunction : End Class
        <SqliteFunction(Name:="MID", Arguments:=-1)> Public Class FnMid : Inherits JetFunction : End Class
        <SqliteFunction(Name:="LEN", Arguments:=1)> Public Class FnLen : Inherits JetFunction : End Class
        <SqliteFunction(Name:="UCASE", Arguments:=1)> Public Class FnUCase : Inherits JetFunction : End Class
        <SqliteFunction(Name:="LCASE", Arguments:=1)> Public Class FnLCase : Inherits JetFunction : End Class
        <SqliteFunction(Name:="JETJOIN", Arguments:=-1)> Public Class FnJetJoin : Inherits JetFunction : End Class
        <SqliteFunction(Name:="NZ", Arguments:=-1)> Public Class FnNz : Inherits JetFunction : End Class
        <SqliteFunction(Name:="ISNULL", Arguments:=-1)> Public Class FnIsNull : Inherits JetFunction : End Class
        <SqliteFunction(Name:="FORMAT", Arguments:=2)> Public Class FnFormat : Inherits JetFunction : End Class
        <SqliteFunction(Name:="YEAR", Arguments:=1)> Public Class FnYear : Inherits JetFunction : End Class
        <SqliteFunction(Name:="MONTH", Arguments:=1)> Public Class FnMonth : Inherits JetFunction : End Class
        <SqliteFunction(Name:="DAY", Arguments:=1)> Public Class FnDay : Inherits JetFunction : End Class
        <SqliteFunction(Name:="DATEADD", Arguments:=3)> Public Class FnDateAdd : Inherits JetFunction : End Class
        <SqliteFunction(Name:="DATEDIFF", Arguments:=3)> Public Class FnDateDiff : Inherits JetFunction : End Class
        <SqliteFunction(Name:="DATEPART", Arguments:=2)> Public Class FnDatePart : Inherits JetFunction : End Class
        <SqliteFunction(Name:="DATEVALUE", Arguments:=1)> Public Class FnDateValue : Inherits JetFunction : End Class
        <SqliteFunction(Name:="CDATE", Arguments:=1)> Public Class FnCDate : Inherits JetFunction : End Class
        <SqliteFunction(Name:="CINT", Arguments:=1)> Public Class FnCInt : Inherits JetFunction : End Class
        <SqliteFunction(Name:="CLNG", Arguments:=1)> Public Class FnCLng : Inherits JetFunction : End Class
        <SqliteFunction(Name:="CDBL", Arguments:=1)> Public Class FnCDbl : Inherits JetFunction : End Class
        <SqliteFunction(Name:="VAL", Arguments:=1)> Public Class FnVal : Inherits JetFunction : End Class
        <SqliteFunction(Name:="INT", Arguments:=1)> Public Class FnInt : Inherits JetFunction : End Class
        <SqliteFunction(Name:="INSTR", Arguments:=2)> Public Class FnInStr2 : Inherits JetFunction : End Class
        <SqliteFunction(Name:="INSTR", Arguments:=3)> Public Class FnInStr3 : Inherits JetFunction : End Class
    End Class
End Namespace
