' Part of the Access/Jet stand-in (System.Data.OleDb over SQLite): turns the program's Jet SQL into
' SQLite's and supplies the Jet functions it uses (iif, right, Mid, Val, Format, date, Now,
' DateDiff, DatePart) as Mono.Data.Sqlite functions, so that each query gives the results Access gives.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql
        ' Quoted text, [names] and #dates#: the pieces outside them are SQL to translate.
        Private Shared ReadOnly Quoted As New Regex("('(?:[^']|'')*'|\[[^\]]*\]|#[^#]*#)")

        ''' <summary>
        ''' Jet SQL as SQLite reads it: each ? becomes @pN (bound by position), right( becomes
        ''' jet_right( (RIGHT is a join word in SQLite), 'text'+x becomes 'text'||x, select top N
        ''' becomes a limit, delete * from becomes delete from, and #date# a stored date.
        ''' </summary>
        Public Shared Function Translate(ByVal sql As String) As String
            Dim parts() As String = Quoted.Split(sql)
            Dim n As Integer = 0
            Dim limit As String = ""
            For i As Integer = 0 To parts.Length - 1
                Dim p As String = parts(i)
                If i Mod 2 = 1 Then
                    If p.StartsWith("#") Then parts(i) = "'" & ToStored(Date.Parse(p.Trim("#"c), CultureInfo.CurrentCulture)) & "'"
                    Continue For
                End If
                If i > 0 AndAlso parts(i - 1).StartsWith("'") Then p = Regex.Replace(p, "^(\s*)\+", "$1||")
                If i = 0 Then
                    p = Regex.Replace(p, "^\s*delete\s+\*", "delete", RegexOptions.IgnoreCase)
                    Dim top As Match = Regex.Match(p, "^\s*select\s+top\s+(\d+)", RegexOptions.IgnoreCase)
                    If top.Success Then
                        limit = " limit " & top.Groups(1).Value
                        p = "select" & p.Substring(top.Length)
                    End If
                End If
                p = Regex.Replace(p, "(?<![\w.])right\s*\(", "jet_right(", RegexOptions.IgnoreCase)
                parts(i) = Regex.Replace(p, "\?", Function(m As Match)
                                                       n += 1
                                                       Return "@p" & (n - 1) & " "
                                                   End Function)
            Next
            Return String.Concat(parts) & limit
        End Function

        ''' <summary>
        ''' A value as the database stores it: dates as 'yyyy-MM-dd HH:mm:ss', Nothing as NULL.
        ''' </summary>
        Public Shared Function ToStored(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Return value
        End Function

        ''' <summary>
        ''' A stored date handed to a function, or Nothing for NULL.
        ''' </summary>
        Public Shared Function ToDate(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return Date.Parse(CStr(value), CultureInfo.InvariantCulture)
        End Function

        Public Shared Sub RegisterFunctions()
            For Each t As Type In New Type() {GetType(JetIif), GetType(JetRight), GetType(JetMid), GetType(JetVal), GetType(JetFormat), _
                                              GetType(JetDate), GetType(JetNow), GetType(JetDateDiff), GetType(JetDatePart)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        ''' <summary>
        ''' VBA's Format for dates: the letters ignore case, m after h or before s is minutes, / and :
        ''' are the date and time separators, anything else is copied.
        ''' </summary>
        Public Shared Function FormatDate(ByVal d As Date, ByVal pattern As String) As String
            Dim p As String = pattern.ToLowerInvariant()
            Dim sb As New Text.StringBuilder()
            Dim last As Char = " "c
            Dim i As Integer = 0
            While i < p.Length
                Dim c As Char = p(i)
                Dim n As Integer = 1
                If "ymdhns".IndexOf(c) < 0 Then
                    If c = "/"c Then
                        sb.Append(CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator)
                    ElseIf c = ":"c Then
                        sb.Append(CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator)
                    Else
                        sb.Append(pattern(i))
                    End If
                Else
                    While i + n < p.Length AndAlso p(i + n) = c
                        n += 1
                    End While
                    Dim nextLetter As Integer = p.IndexOfAny("ymdhns".ToCharArray(), i + n)
                    If c = "m"c AndAlso (last = "h"c OrElse (nextLetter >= 0 AndAlso p(nextLetter) = "s"c)) Then c = "n"c
                    Select Case c
                        Case "y"c : sb.Append(If(n > 2, d.Year.ToString("0000"), (d.Year Mod 100).ToString("00")))
                        Case "m"c : sb.Append(d.Month.ToString(If(n > 1, "00", "0")))
                        Case "d"c : sb.Append(d.Day.ToString(If(n > 1, "00", "0")))
                        Case "h"c : sb.Append(d.Hour.ToString(If(n > 1, "00", "0")))
                        Case "n"c : sb.Append(d.Minute.ToString(If(n > 1, "00", "0")))
                        Case "s"c : sb.Append(d.Second.ToString(If(n > 1, "00", "0")))
                    End Select
                    last = c
                End If
                i += n
            End While
            Return sb.ToString()
        End Function
    End Class

    ''' <summary>
    ''' iif(condition, a[, b]): a when the condition is true; b, or NULL without it, otherwise
    ''' (NULL counts as false).
    ''' </summary>
    <SqliteFunction(Name:="iif", Arguments:=-1, FuncType:=FunctionType.Scalar)> _
    Friend Class JetIif
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If Not TypeOf args(0) Is DBNull AndAlso CDbl(args(0)) <> 0 Then Return args(1)
            Return If(args.Length > 2, args(2), DBNull.Value)
        End Function
    End Class

    <SqliteFunction(Name:="jet_right", Arguments:=2, FuncType:=FunctionType.Scalar)> _
    Friend Class JetRight
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            Return Strings.Right(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="mid", Arguments:=2, FuncType:=FunctionType.Scalar)> _
    Friend Class JetMid
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Mid(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    ''' <summary>Val(s): the number its leading digits make, so ids' counters compare as numbers.</summary>
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)> _
    Friend Class JetVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Val(CStr(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="format", Arguments:=2, FuncType:=FunctionType.Scalar)> _
    Friend Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As Object = JetSql.ToDate(args(0))
            If d Is Nothing Then Return DBNull.Value
            Return JetSql.FormatDate(CDate(d), CStr(args(1)))
        End Function
    End Class

    ''' <summary>
    ''' date(): today, local time.
    ''' </summary>
    <SqliteFunction(Name:="date", Arguments:=0, FuncType:=FunctionType.Scalar)> _
    Friend Class JetDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.ToStored(Date.Today)
        End Function
    End Class

    <SqliteFunction(Name:="now", Arguments:=0, FuncType:=FunctionType.Scalar)> _
    Friend Class JetNow
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.ToStored(Date.Now)
        End Function
    End Class

    ''' <summary>
    ''' DateDiff('d', a, b): the calendar days from a to b (midnights crossed).
    ''' </summary>
    <SqliteFunction(Name:="datediff", Arguments:=3, FuncType:=FunctionType.Scalar)> _
    Friend Class JetDateDiff
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim a As Object = JetSql.ToDate(args(1))
            Dim b As Object = JetSql.ToDate(args(2))
            If a Is Nothing OrElse b Is Nothing OrElse LCase(CStr(args(0))) <> "d" Then Return DBNull.Value
            Return CLng((CDate(b).Date - CDate(a).Date).TotalDays)
        End Function
    End Class

    <SqliteFunction(Name:="datepart", Arguments:=2, FuncType:=FunctionType.Scalar)> _
    Friend Class JetDatePart
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As Object = JetSql.ToDate(args(1))
            If d Is Nothing Then Return DBNull.Value
            Return CLng(DatePart(CStr(args(0)), d))
        End Function
    End Class

End Namespace
