' Part of the plain SQL Server stand-in for this program: the T-SQL functions the program's statements call that
' SQLite lacks (GETDATE, LEFT, RIGHT, LEN, YEAR, MONTH, DAY, DATEPART, DATEADD, DATEDIFF, CONVERT/CAST, ISNUMERIC, LIKE's [a-z] sets),
' the calls of the database script's own scalar functions (sql_udf), the text columns' collation, and the value conversions between TDS and SQLite. Dates are kept as text: yyyy-MM-dd HH:mm:ss.fff.
Public Module SqlFunctions
    Private ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy/M/d H:mm:ss.FFFFFFF", "yyyy/M/d H:mm:ss", "yyyy/M/d H:mm", "yyyy/M/d", "yyyy-M-d", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
        "M/d/yyyy H:mm:ss.FFFFFFF", "M/d/yyyy H:mm:ss", "M/d/yyyy H:mm", "M/d/yyyy", "yyyyMMdd", "MMM d yyyy h:mmtt"}
    Private ReadOnly DayFirstFormats As String() = {"d/M/yyyy H:mm:ss.FFFFFFF", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm", "d/M/yyyy", "d-M-yyyy", "d.M.yyyy"}

    Public Sub RegisterAll()
        For Each fn In {GetType(FnGetDate), GetType(FnLeft), GetType(FnRight), GetType(FnLen), GetType(FnYear), GetType(FnMonth), GetType(FnDay),
                        GetType(FnDatePart), GetType(FnDateAdd), GetType(FnDateDiff), GetType(FnConvert), GetType(FnIsNumeric), GetType(FnLike), GetType(FnUdf), GetType(CollationCaseBlind)}
            SqliteFunction.RegisterFunction(fn)
        Next
    End Sub

    Public Sub Exec(sql As String)
        Using cmd As New SqliteCommand(sql, Db)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function DateText(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A date from a value the database holds or a statement names; Nothing when it is none.</summary>
    Public Function ParseDate(v As Object, Optional dayFirst As Boolean = False) As DateTime?
        If TypeOf v Is DateTime Then Return CDate(v)
        If Not TypeOf v Is String Then Return Nothing
        Dim s = Regex.Replace(CStr(v).Trim(), "\s+", " ")
        Dim d As DateTime
        Dim formats = If(dayFirst, DayFirstFormats.Concat(DateFormats), DateFormats.Concat(DayFirstFormats)).ToArray()
        If DateTime.TryParseExact(s, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>A date written as text (yyyy-MM-dd, yyyy/MM/dd, dd/MM/yyyy, with or without a time), which SQL Server
    ''' converts when it meets a date column.</summary>
    Public ReadOnly DateWritten As New Regex("^\s*(\d{4}[-/]\d{1,2}[-/]\d{1,2}|\d{1,2}/\d{1,2}/\d{4})(\s+\d{1,2}:\d{2}(:\d{2}(\.\d+)?)?)?\s*$")

    ''' <summary>A date written as text becomes the form the database keeps dates in (yyyy-MM-dd HH:mm:ss.fff).</summary>
    Public Function NormalizeDateText(text As String) As String
        If Not DateWritten.IsMatch(text) Then Return text
        Dim d = ParseDate(text)
        Return If(d Is Nothing, text, DateText(CDate(d)))
    End Function

    ''' <summary>A parameter value as SQLite keeps it.</summary>
    Public Function ToSqlite(v As Object) As Object
        If TypeOf v Is DateTime Then Return DateText(CDate(v))
        If TypeOf v Is String Then Return NormalizeDateText(CStr(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return Convert.ToInt64(v)
        Return v
    End Function

    Public Function ToText(v As Object) As String
        If TypeOf v Is DateTime Then Return DateText(CDate(v))
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return BitConverter.ToString(CType(v, Byte())).Replace("-", "")
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Private Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Private Function Part(name As Object) As String
        Select Case CStr(name).ToLowerInvariant().Trim("'"c)
            Case "year", "yy", "yyyy" : Return "year"
            Case "quarter", "qq", "q" : Return "quarter"
            Case "month", "mm", "m" : Return "month"
            Case "dayofyear", "dy", "y" : Return "dayofyear"
            Case "day", "dd", "d" : Return "day"
            Case "week", "wk", "ww" : Return "week"
            Case "weekday", "dw", "w" : Return "weekday"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
            Case "second", "ss", "s" : Return "second"
            Case "millisecond", "ms" : Return "millisecond"
            ' A part name outside this list, such as microsecond, nanosecond or iso_week, throws
            ' ArgumentException here, while SQL Server accepts those names.
            Case Else : Throw New ArgumentException("Invalid date part " & CStr(name))
        End Select
    End Function

    Public Function DatePart(name As Object, v As Object) As Object
        Dim d = ParseDate(v)
        ' A string that does not parse as a date gives NULL here, and so does a non-string value.
        ' DatePart, DateAdd and DateDiff all behave this way, where SQL Server raises a conversion
        ' error for a string that is not a date.
        If d Is Nothing Then Return DBNull.Value
        Dim x = CDate(d)
        Select Case Part(name)
            Case "year" : Return CLng(x.Year)
            Case "quarter" : Return CLng((x.Month + 2) \ 3)
            Case "month" : Return CLng(x.Month)
            Case "dayofyear" : Return CLng(x.DayOfYear)
            Case "day" : Return CLng(x.Day)
            Case "week" : Return CLng(CultureInfo.InvariantCulture.Calendar.GetWeekOfYear(x, CalendarWeekRule.FirstDay, DayOfWeek.Sunday))
            ' The weekday number is always counted from Sunday as 1 here, whereas SQL Server
            ' numbers weekdays from the first day set by SET DATEFIRST. Sunday is 1 there only
            ' under the us_english default.
            Case "weekday" : Return CLng(x.DayOfWeek) + 1
            Case "hour" : Return CLng(x.Hour)
            Case "minute" : Return CLng(x.Minute)
            Case "second" : Return CLng(x.Second)
            Case Else : Return CLng(x.Millisecond)
        End Select
    End Function

    Public Function DateAdd(name As Object, n As Object, v As Object) As Object
        Dim d = ParseDate(v)
        If d Is Nothing OrElse IsNull(n) Then Return DBNull.Value
        Dim x = CDate(d), k = Convert.ToDouble(n, CultureInfo.InvariantCulture)
        Select Case Part(name)
            Case "year" : x = x.AddYears(CInt(Math.Truncate(k)))
            Case "quarter" : x = x.AddMonths(3 * CInt(Math.Truncate(k)))
            Case "month" : x = x.AddMonths(CInt(Math.Truncate(k)))
            Case "week" : x = x.AddDays(7 * Math.Truncate(k))
            Case "hour" : x = x.AddHours(Math.Truncate(k))
            Case "minute" : x = x.AddMinutes(Math.Truncate(k))
            Case "second" : x = x.AddSeconds(Math.Truncate(k))
            Case "millisecond" : x = x.AddMilliseconds(Math.Truncate(k))
            Case Else : x = x.AddDays(Math.Truncate(k))
        End Select
        Return DateText(x)
    End Function

    ''' <summary>DATEDIFF counts the boundaries crossed between the two dates, as SQL Server does.</summary>
    Public Function DateDiff(name As Object, a As Object, b As Object) As Object
        Dim d1 = ParseDate(a), d2 = ParseDate(b)
        If d1 Is Nothing OrElse d2 Is Nothing Then Return DBNull.Value
        Dim x = CDate(d1), y = CDate(d2)
        Select Case Part(name)
            Case "year" : Return CLng(y.Year - x.Year)
            Case "quarter" : Return CLng((y.Year - x.Year) * 4 + (y.Month - 1) \ 3 - (x.Month - 1) \ 3)
            Case "month" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "week" : Return CLng((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays / 7)
            Case "hour" : Return CLng(Math.Floor((y - x.Date).TotalHours) - Math.Floor((x - x.Date).TotalHours))
            Case "minute" : Return CLng(Math.Floor((y - x.Date).TotalMinutes) - Math.Floor((x - x.Date).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((y - x.Date).TotalSeconds) - Math.Floor((x - x.Date).TotalSeconds))
            Case "millisecond" : Return CLng((y - x).TotalMilliseconds)
            Case Else : Return CLng((y.Date - x.Date).TotalDays)
        End Select
    End Function

    ''' <summary>CONVERT(type, value[, style]) and CAST(value AS type).</summary>
    Public Function ConvertTo(args As Object()) As Object
        Dim typeText = CStr(args(0)).ToLowerInvariant()
        Dim v = If(args.Length > 1, args(1), DBNull.Value)
        If IsNull(v) Then Return DBNull.Value
        Dim style = If(args.Length > 2 AndAlso Not IsNull(args(2)), Convert.ToInt32(args(2)), -1)
        Dim baseType = Regex.Match(typeText, "^\w+").Value
        Dim size = Regex.Match(typeText, "\((\d+)").Groups(1).Value
        Select Case baseType
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname"
                Dim s As String
                Dim d = If(TypeOf v Is String AndAlso Not Regex.IsMatch(CStr(v), "^\d{4}-\d{2}-\d{2}"), Nothing, ParseDate(v))
                If d IsNot Nothing Then
                    Dim format = "MMM d yyyy h:mmtt"
                    Select Case style
                        Case 1, 101 : format = "MM/dd/yyyy"
                        Case 3, 103 : format = "dd/MM/yyyy"
                        Case 4, 104 : format = "dd.MM.yyyy"
                        Case 5, 105 : format = "dd-MM-yyyy"
                        Case 8, 108 : format = "HH:mm:ss"
                        Case 11, 111 : format = "yyyy/MM/dd"
                        Case 12, 112 : format = "yyyyMMdd"
                        Case 13, 113 : format = "dd MMM yyyy HH:mm:ss:fff"
                        Case 20, 120 : format = "yyyy-MM-dd HH:mm:ss"
                        Case 21, 121 : format = "yyyy-MM-dd HH:mm:ss.fff"
                        Case 23 : format = "yyyy-MM-dd"
                    End Select
                    s = CDate(d).ToString(format, CultureInfo.InvariantCulture)
                Else
                    s = ToText(v)
                End If
                ' With no length in the type, such as CONVERT(varchar, x), the text is never cut
                ' here, while SQL Server's CAST and CONVERT give such a type a length of 30.
                If size <> "" AndAlso s.Length > CInt(size) Then s = s.Substring(0, CInt(size))
                If (baseType = "char" OrElse baseType = "nchar") AndAlso size <> "" Then s = s.PadRight(CInt(size))
                Return s
            Case "int", "integer", "bigint", "smallint", "tinyint"
                ' A string such as '1.5' converts to 1 here by truncation, where SQL Server fails
                ' to convert a string with a decimal point to an integer type.
                Return CLng(Math.Truncate(Number(v)))
            Case "bit"
                If TypeOf v Is String AndAlso {"true", "false"}.Contains(CStr(v).Trim().ToLowerInvariant()) Then Return If(CStr(v).Trim().ToLowerInvariant() = "true", 1L, 0L)
                Return If(Number(v) <> 0, 1L, 0L)
            Case "float", "real"
                Return Number(v)
            Case "decimal", "numeric", "money", "smallmoney"
                Dim scale = Regex.Match(typeText, ",\s*(\d+)").Groups(1).Value
                Return Math.Round(Number(v), If(scale = "", If(baseType.EndsWith("money"), 4, 0), CInt(scale)), MidpointRounding.AwayFromZero)
            Case "datetime", "smalldatetime", "date", "datetime2"
                Dim d = ParseDate(v, style = 3 OrElse style = 103 OrElse style = 4 OrElse style = 104 OrElse style = 5 OrElse style = 105)
                If d Is Nothing Then Throw New FormatException("Conversion failed when converting date and/or time from character string.")
                ' A value converted to date keeps a midnight time in its text here, for example
                ' 2020-05-01 00:00:00.000, unlike SQL Server's date type, which holds no time.
                Return DateText(If(baseType = "date", CDate(d).Date, CDate(d)))
            Case Else
                Return v
        End Select
    End Function

    Private Function Number(v As Object) As Double
        If TypeOf v Is String Then
            Dim x As Double
            If Double.TryParse(CStr(v).Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, x) Then Return x
            Throw New FormatException("Conversion failed when converting the value '" & CStr(v) & "' to a number.")
        End If
        Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
    End Function

    Public Function Substr(v As Object, n As Object, fromRight As Boolean) As Object
        If IsNull(v) OrElse IsNull(n) Then Return DBNull.Value
        ' A negative length is clamped to 0 here and gives an empty string, where SQL Server's
        ' LEFT and RIGHT raise an invalid length parameter error.
        Dim s = ToText(v), k = Math.Max(0, Math.Min(s.Length, Convert.ToInt32(n)))
        Return If(fromRight, s.Substring(s.Length - k), s.Substring(0, k))
    End Function

    Public Function DateOf(v As Object, name As String) As Object
        Return DatePart(name, v)
    End Function
End Module

<SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnGetDate : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DateText(DateTime.Now)
    End Function
End Class

<SqliteFunction(Name:="sql_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLeft : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return Substr(args(0), args(1), False)
    End Function
End Class

<SqliteFunction(Name:="sql_right", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRight : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return Substr(args(0), args(1), True)
    End Function
End Class

<SqliteFunction(Name:="len", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLen : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return If(args(0) Is Nothing OrElse TypeOf args(0) Is DBNull, DBNull.Value, CObj(CLng(ToText(args(0)).TrimEnd(" "c).Length)))
    End Function
End Class

<SqliteFunction(Name:="year", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnYear : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DateOf(args(0), "year")
    End Function
End Class

<SqliteFunction(Name:="month", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnMonth : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DateOf(args(0), "month")
    End Function
End Class

<SqliteFunction(Name:="day", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDay : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DateOf(args(0), "day")
    End Function
End Class

<SqliteFunction(Name:="datepart", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnDatePart : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DatePart(args(0), args(1))
    End Function
End Class

<SqliteFunction(Name:="dateadd", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateAdd : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DateAdd(args(0), args(1), args(2))
    End Function
End Class

<SqliteFunction(Name:="datediff", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateDiff : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return DateDiff(args(0), args(1), args(2))
    End Function
End Class

<SqliteFunction(Name:="convert", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnConvert : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Return ConvertTo(args)
    End Function
End Class

<SqliteFunction(Name:="isnumeric", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnIsNumeric : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Dim v = args(0), x As Double
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return 1L
        Return If(TypeOf v Is String AndAlso Double.TryParse(CStr(v).Trim(), NumberStyles.Any, CultureInfo.InvariantCulture, x), 1L, 0L)
    End Function
End Class

''' <summary>value LIKE pattern (SQLite calls like(pattern, value)): % and _ as in SQLite, and SQL Server's [abc], [a-z] and
''' [^a-z] sets; case does not count.</summary>
<SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLike : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        If args.Any(Function(a) a Is Nothing OrElse TypeOf a Is DBNull) Then Return DBNull.Value
        Dim pattern = "^" & Regex.Replace(ToText(args(0)), "\[\^?[^\]]+\]|[%_]|[^%_]", AddressOf PatternPart) & "$"
        Return If(Regex.IsMatch(ToText(args(1)), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline), 1L, 0L)
    End Function

    Private Shared Function PatternPart(m As Match) As String
        If m.Value = "%" Then Return ".*"
        If m.Value = "_" Then Return "."
        If m.Length > 1 Then Return m.Value.Replace("\", "\\")
        Return Regex.Escape(m.Value)
    End Function
End Class

''' <summary>sql_udf('name', arguments...): a scalar function of the database script (TSql.Functions), its RETURN expression
''' run with each argument converted to its parameter's type, the result to the function's type.</summary>
<SqliteFunction(Name:="sql_udf", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnUdf : Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Dim fn = TSql.Functions(CStr(args(0)))
        If args.Length - 1 <> fn.Parameters.Count Then Throw New ArgumentException("An insufficient number of arguments were supplied for the procedure or function " & fn.Name & ".")
        If fn.Translated Is Nothing Then fn.Translated = TSql.Translate("SELECT " & fn.Body)
        Using cmd As New SqliteCommand(fn.Translated, Db)
            For i = 0 To fn.Parameters.Count - 1
                cmd.Parameters.Add(New SqliteParameter(fn.Parameters(i).Key, ToSqlite(ConvertTo({fn.Parameters(i).Value, args(i + 1)}))))
            Next
            Return ConvertTo({fn.ReturnType, cmd.ExecuteScalar()})
        End Using
    End Function
End Class

''' <summary>The collation of the text columns (sql_ci), as SQL Server's case-insensitive ones: neither case nor trailing
''' spaces count ('Borrow_No ' = 'borrow_no').</summary>
<SqliteFunction(Name:="sql_ci", FuncType:=FunctionType.Collation)>
Public Class CollationCaseBlind : Inherits SqliteFunction
    Public Overrides Function Compare(a As String, b As String) As Integer
        Return String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class
