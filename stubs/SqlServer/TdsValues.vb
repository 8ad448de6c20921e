' Part of the plain SQL Server stand-in for this program: reads TDS parameter values and writes result columns and rows.
Public Class ResultColumn
    Public Name As String
    Public Declared As String
    Public Kind As String
    Public Precision As Byte = 18
    Public Scale As Byte
End Class

Public Module TdsValues
    Private ReadOnly Epoch1900 As New DateTime(1900, 1, 1)
    Private ReadOnly DateLike As New Regex("^\d{4}-\d{2}-\d{2}( \d{2}:\d{2}(:\d{2}(\.\d+)?)?)?$")

    ' ---- parameters of an RPC: TYPE_INFO followed by the value ----

    Public Function ReadParameter(r As BinaryReader, Optional info As BinaryReader = Nothing) As Object
        Dim m = If(info, r) ' TYPE_INFO from m, the value from r (a bulk load gives the TYPE_INFO once, in its COLMETADATA)
        Dim t = m.ReadByte()
        Select Case t
            Case &H1F : Return DBNull.Value
            Case &H30 : Return CLng(r.ReadByte())
            Case &H32 : Return r.ReadByte() <> 0
            Case &H34 : Return CLng(r.ReadInt16())
            Case &H38 : Return CLng(r.ReadInt32())
            Case &H7F : Return r.ReadInt64()
            Case &H3B : Return CDbl(r.ReadSingle())
            Case &H3E : Return r.ReadDouble()
            Case &H3D : Return ReadDateTime(r)
            Case &H3A : Return Epoch1900.AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
            Case &H3C : Return ReadMoney(r)
            Case &H7A : Return r.ReadInt32() / 10000D
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                m.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Select Case t
                    Case &H26 : Return If(n = 1, CLng(r.ReadByte()), If(n = 2, CLng(r.ReadInt16()), If(n = 4, CLng(r.ReadInt32()), r.ReadInt64())))
                    Case &H68 : Return r.ReadByte() <> 0
                    Case &H6D : Return If(n = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                    Case &H6E : Return If(n = 4, r.ReadInt32() / 10000D, ReadMoney(r))
                    Case &H6F
                        If n = 4 Then Return Epoch1900.AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
                        Return ReadDateTime(r)
                    Case Else : Return New Guid(r.ReadBytes(16)).ToString().ToUpperInvariant()
                End Select
            Case &H6A, &H6C
                m.ReadByte() : m.ReadByte()
                Dim scale = m.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim positive = r.ReadByte() = 1
                Dim magnitude = r.ReadBytes(n - 1)
                Array.Resize(magnitude, 16)
                Return New Decimal(BitConverter.ToInt32(magnitude, 0), BitConverter.ToInt32(magnitude, 4), BitConverter.ToInt32(magnitude, 8), Not positive, scale)
            Case &H28
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Return ReadDays(r)
            Case &H29, &H2A, &H2B
                Dim scale = m.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim timeLength = If(t = &H29, n, If(t = &H2A, n - 3, n - 5))
                Dim timeBytes = r.ReadBytes(timeLength)
                Array.Resize(timeBytes, 8)
                Dim ticks = BitConverter.ToInt64(timeBytes, 0) * CLng(10 ^ (7 - scale))
                If t = &H29 Then Return TimeSpan.FromTicks(ticks).ToString()
                Dim value = ReadDays(r).AddTicks(ticks)
                If t = &H2B Then value = value.AddMinutes(r.ReadInt16())
                Return value
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD, &HF1
                Dim maxLength = If(t = &HF1, &HFFFF, CInt(m.ReadUInt16()))
                If t = &HF1 Then m.ReadByte()
                Dim collation = If(t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF, m.ReadBytes(5), Nothing)
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    If r.ReadUInt64() = UInt64.MaxValue Then Return DBNull.Value
                    Dim all As New MemoryStream
                    Do
                        Dim chunk = r.ReadInt32()
                        If chunk = 0 Then Exit Do
                        all.Write(r.ReadBytes(chunk), 0, chunk)
                    Loop
                    data = all.ToArray()
                Else
                    Dim n = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    data = r.ReadBytes(n)
                End If
                Return Decode(t, data, collation)
            Case &H63, &H23, &H22
                m.ReadInt32()
                Dim collation = If(t = &H22, Nothing, m.ReadBytes(5))
                Dim n = r.ReadInt32()
                If n = -1 Then Return DBNull.Value
                Return Decode(t, r.ReadBytes(n), collation)
            Case Else
                ' Parameter types not listed here, among them sql_variant, user-defined and
                ' table-valued types, are refused by this stub, whereas SQL Server accepts them.
                Throw New NotSupportedException("parameter type 0x" & t.ToString("X2"))
        End Select
    End Function

    ''' <summary>Length of the TYPE_INFO after its type byte, as COLMETADATA gives it for the types this server sends.</summary>
    Public Function InfoLength(t As Byte) As Integer
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H29, &H2A, &H2B : Return 1
            Case &H6A, &H6C : Return 3
            Case &HA7, &HAF, &HE7, &HEF : Return 7
            Case &HA5, &HAD : Return 2
            Case &H1F, &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3D, &H3A, &H3C, &H7A, &H28 : Return 0
            Case Else : Throw New NotSupportedException("bulk load column type 0x" & t.ToString("X2"))
        End Select
    End Function

    Private Function Decode(t As Byte, data As Byte(), collation As Byte()) As Object
        If collation Is Nothing Then Return data
        If t = &HE7 OrElse t = &HEF OrElse t = &H63 OrElse t = &HF1 Then Return Encoding.Unicode.GetString(data)
        Dim codePage = 1252
        Try
            codePage = New CultureInfo(BitConverter.ToInt32(collation, 0) And &HFFFFF).TextInfo.ANSICodePage
            Return Encoding.GetEncoding(codePage).GetString(data)
        Catch ex As Exception
            Return Encoding.GetEncoding(1252).GetString(data)
        End Try
    End Function

    Private Function ReadDateTime(r As BinaryReader) As DateTime
        Dim days = r.ReadInt32()
        Dim ticks = r.ReadUInt32()
        Return Epoch1900.AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0))
    End Function

    Private Function ReadDays(r As BinaryReader) As DateTime
        Dim b = r.ReadBytes(3)
        Return New DateTime(1, 1, 1).AddDays(b(0) + b(1) * 256 + b(2) * 65536)
    End Function

    Private Function ReadMoney(r As BinaryReader) As Decimal
        Dim high = r.ReadInt32()
        Dim low = r.ReadUInt32()
        Return ((CLng(high) << 32) Or low) / 10000D
    End Function

    ' ---- result sets ----

    ''' <summary>The column's SQL Server type: from the declared column type, a CONVERT/CAST alias, or the values.</summary>
    Public Sub DecideType(c As ResultColumn, rows As List(Of Object()), index As Integer, hints As Dictionary(Of String, String))
        Dim declared = If(c.Declared, "").ToLowerInvariant()
        If declared.StartsWith("sql_") Then declared = declared.Substring(4)
        If declared = "" AndAlso hints.ContainsKey(c.Name.ToLowerInvariant()) Then declared = hints(c.Name.ToLowerInvariant())
        If declared = "" AndAlso Not Regex.IsMatch(c.Name, "^[\w@#$]+$") OrElse Regex.IsMatch(c.Name, "^\d") Then c.Name = ""
        Dim baseType = Regex.Match(declared, "^\s*(\w*)").Groups(1).Value
        Select Case baseType
            Case "int", "integer", "smallint", "tinyint", "bigint", "bit", "float", "real", "datetime", "smalldatetime", "date", "datetime2"
                ' In this stub, smallint and tinyint columns go out as a 4-byte int, real as an
                ' 8-byte float, and date, smalldatetime and datetime2 as an 8-byte datetime,
                ' whereas SQL Server sends each with its own type and length.
                c.Kind = If(baseType = "integer" OrElse baseType = "smallint" OrElse baseType = "tinyint", "int", If(baseType = "real", "float", If(baseType.Contains("date"), "datetime", baseType)))
            Case "decimal", "numeric", "money", "smallmoney"
                ' money and smallmoney columns are sent as decimal here, with precision 19 and
                ' scale 4 when no length is given, whereas SQL Server sends them as its money
                ' types.
                c.Kind = "decimal"
                Dim m = Regex.Match(declared, "\(\s*(\d+)\s*(,\s*(\d+))?")
                If m.Success Then
                    c.Precision = CByte(Math.Min(38, CInt(m.Groups(1).Value)))
                    c.Scale = CByte(If(m.Groups(3).Success, CInt(m.Groups(3).Value), 0))
                ElseIf baseType.EndsWith("money") Then
                    c.Precision = 19 : c.Scale = 4
                End If
            Case "binary", "varbinary", "image", "timestamp", "blob"
                ' Binary, image and timestamp columns are all sent as varbinary(max) here, unlike
                ' SQL Server, which keeps the declared type and length.
                c.Kind = "varbinary"
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "uniqueidentifier", "xml", "sysname"
                ' Every character, uniqueidentifier and xml column is sent as nvarchar(max) in
                ' this stub; SQL Server sends char and varchar with their own code-page collation,
                ' uniqueidentifier as a 16-byte GUID and xml as xml.
                c.Kind = "nvarchar"
            Case Else
                c.Kind = InferKind(rows, index)
                If hints.ContainsKey("?" & c.Name.ToLowerInvariant()) AndAlso rows.All(Function(r) r(index) Is Nothing OrElse TypeOf r(index) Is DBNull) Then c.Kind = hints("?" & c.Name.ToLowerInvariant())
        End Select
    End Sub

    Private Function InferKind(rows As List(Of Object()), index As Integer) As String
        Dim kind As String = Nothing
        For Each row In rows
            Dim v = row(index)
            Dim k As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then
                Continue For
            ElseIf TypeOf v Is Long OrElse TypeOf v Is Integer Then
                k = If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int")
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                k = "float"
            ElseIf TypeOf v Is Byte() Then
                k = "varbinary"
            ElseIf TypeOf v Is String AndAlso DateLike.IsMatch(CStr(v)) Then
                k = "datetime"
            Else
                k = "nvarchar"
            End If
            If kind Is Nothing OrElse kind = k Then
                kind = k
            ElseIf (kind = "int" OrElse kind = "bigint") AndAlso (k = "int" OrElse k = "bigint") Then
                kind = "bigint"
            ElseIf (kind = "int" OrElse kind = "bigint" OrElse kind = "float") AndAlso (k = "int" OrElse k = "bigint" OrElse k = "float") Then
                kind = "float"
            Else
                kind = "nvarchar"
            End If
        Next
        Return If(kind, "nvarchar")
    End Function

    Public Sub WriteColumns(w As BinaryWriter, columns As ResultColumn(), collation As Byte())
        w.Write(CByte(&H81))
        w.Write(CUShort(columns.Length))
        For Each c In columns
            w.Write(0UI)
            w.Write(CUShort(&H9))
            Select Case c.Kind
                Case "int" : w.Write(New Byte() {&H26, 4})
                Case "bigint" : w.Write(New Byte() {&H26, 8})
                Case "bit" : w.Write(New Byte() {&H68, 1})
                Case "float" : w.Write(New Byte() {&H6D, 8})
                Case "datetime" : w.Write(New Byte() {&H6F, 8})
                ' The 17-byte length is declared for every precision, whereas SQL Server gives 5,
                ' 9, 13 or 17 bytes according to the precision.
                Case "decimal" : w.Write(New Byte() {&H6A, 17, c.Precision, c.Scale})
                Case "varbinary" : w.Write(New Byte() {&HA5, &HFF, &HFF})
                Case Else
                    w.Write(New Byte() {&HE7, &HFF, &HFF})
                    w.Write(collation)
            End Select
            w.Write(CByte(c.Name.Length))
            w.Write(Encoding.Unicode.GetBytes(c.Name))
        Next
    End Sub

    ''' <summary>One value of a ROW token; a value SQLite holds that does not fit the column's type is sent as NULL.</summary>
    Public Sub WriteValue(w As BinaryWriter, c As ResultColumn, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Try
            Select Case c.Kind
                Case "int"
                    If isNull Then w.Write(CByte(0)) Else Dim x = CInt(ToNumber(v)) : w.Write(CByte(4)) : w.Write(x)
                Case "bigint"
                    If isNull Then w.Write(CByte(0)) Else Dim x = CLng(ToNumber(v)) : w.Write(CByte(8)) : w.Write(x)
                Case "bit"
                    If isNull Then w.Write(CByte(0)) Else Dim x = CByte(If(ToNumber(v) <> 0, 1, 0)) : w.Write(CByte(1)) : w.Write(x)
                Case "float"
                    If isNull Then w.Write(CByte(0)) Else Dim x = ToNumber(v) : w.Write(CByte(8)) : w.Write(x)
                Case "datetime"
                    Dim d = If(isNull, Nothing, SqlFunctions.ParseDate(v))
                    If d Is Nothing Then
                        w.Write(CByte(0))
                    Else
                        Dim value = CDate(d)
                        Dim ticks = Math.Min(25919999L, CLng(Math.Round(value.TimeOfDay.TotalMilliseconds * 0.3)))
                        w.Write(CByte(8))
                        w.Write(CInt((value.Date - Epoch1900).TotalDays))
                        w.Write(CUInt(ticks))
                    End If
                Case "decimal"
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim scaled = Decimal.Round(Math.Abs(Convert.ToDecimal(ToNumber(v))) * CDec(10 ^ c.Scale))
                        Dim bits = Decimal.GetBits(scaled)
                        w.Write(CByte(17))
                        w.Write(CByte(If(ToNumber(v) < 0, 0, 1)))
                        w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
                    End If
                Case Else
                    If isNull Then
                        w.Write(UInt64.MaxValue)
                    Else
                        Dim data = If(c.Kind = "varbinary" AndAlso TypeOf v Is Byte(), CType(v, Byte()), Encoding.Unicode.GetBytes(SqlFunctions.ToText(v)))
                        w.Write(CULng(data.Length))
                        If data.Length > 0 Then w.Write(data.Length) : w.Write(data)
                        w.Write(0)
                    End If
            End Select
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            ' A value that cannot be converted is sent as NULL in this stub, whereas SQL Server
            ' would end the statement with a conversion error.
            If c.Kind = "nvarchar" OrElse c.Kind = "varbinary" Then w.Write(UInt64.MaxValue) Else w.Write(CByte(0))
        End Try
    End Sub

    Private Function ToNumber(v As Object) As Double
        If TypeOf v Is String Then Return Double.Parse(CStr(v).Trim(), CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
    End Function
End Module
