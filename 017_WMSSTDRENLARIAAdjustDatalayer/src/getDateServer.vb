' Reads the database server's clock and generates tag and running numbers for a warehouse system,
' using the connection, command and adapter inherited from DBType_SQLServer. getServerDate and
' getServerTime split the text form of SQL Server's getDate(). GenTagNo builds a tag code from the
' server date, a production line id and the highest matching TAG_No already in tb_Tag. PalletNo
' advances a counter row in sy_temprunning. The private _dataTable is overwritten by the methods
' that query and is exposed through DATATABLE, while GenTagNo and PalletNo run their queries under
' a SqlTransaction they begin, then commit or roll back before disconnecting.
Imports WMS_STD_Formula
Public Class getDateServer
    Inherits DBType_SQLServer

#Region "Variable"
    ''' <summary>
    ''' Holds the result of whichever method queried last; the DATATABLE property returns this same
    ''' reference.
    ''' </summary>
    Private _dataTable As New DataTable
#End Region

#Region "Constructors"
#End Region

#Region "Properties"
    Public Property DATATABLE() As DataTable
        Get
            Return _dataTable
        End Get
        Set(ByVal Value As DataTable)
            _dataTable = Value
        End Set
    End Property
#End Region

#Region "Function"

    ''' <summary>
    ''' Returns the text of getDate() before its first space. Because the value arrives as a
    ''' DateTime and ToString applies the client's current culture, the output format depends on
    ''' that culture; for example, a dd/MM/yyyy HH:mm:ss culture yields the dd/MM/yyyy piece.
    ''' </summary>
    Public Function getServerDate() As String
        Dim StrGetServerDate As String 'ใช้เก็บ Value ที่คืน
        Dim strSql As String = "" 'sql statement
        Dim strsServerDate() As String
        Try
            strSql = "select getDate() AS ServerDate"
            ' SetSQLString is set before connectDB. EXEC_DataAdapter then runs the statement, and
            ' GetDataTable returns the filled table.
            Me.SetSQLString = strSql
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            StrGetServerDate = _dataTable.Rows(0).Item("ServerDate").ToString
            strsServerDate = StrGetServerDate.Split(" ")
            Return strsServerDate(0)

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try
    End Function


    ''' <summary>
    ''' Runs the same query as getServerDate but returns the second space-separated piece, the time.
    ''' Under a culture that appends an AM/PM designator, that designator becomes a third piece and
    ''' is not returned.
    ''' </summary>
    Public Function getServerTime() As String
        Dim StrGetServerDate As String 'ใช้เก็บ Value ที่คืน
        Dim strSql As String = "" 'sql statement
        Dim strsServerDate() As String
        Try
            strSql = "select getDate() AS ServerDate"
            Me.SetSQLString = strSql
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            StrGetServerDate = _dataTable.Rows(0).Item("ServerDate").ToString
            strsServerDate = StrGetServerDate.Split(" ")
            Return strsServerDate(1)

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try
    End Function


#End Region


    ''' <summary>
    ''' Builds a tag code from five parts: the pallet type (Q when chkQC is 1), the last digit of
    ''' the server year, a month letter, a day character and the production line id. These are
    ''' followed by a three-character running suffix that continues from the highest existing tag
    ''' with the same prefix. The suffix is read from characters 6 to 8 of TAG_No, so the prefix is
    ''' expected to be five characters long.
    ''' </summary>
    Public Function GenTagNo(ByVal PalletType As String, _
                             ByVal ProductLine_index As String, _
                             ByVal dateYMD As String, _
                             ByVal chkQC As Integer) As String

        Dim tagCode As String = ""
        Dim ProductLine_Id As String
        Dim MonthCode As String = ""
        Dim strDate() As String
        Dim ServerDate As String
        Dim DayCode As String = ""
        Dim Year As String = ""
        Dim sql As String = ""

        Dim CounterNo As Integer
        Dim strDate2 As String
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim Running As String = ""
        Dim numCount As Integer
        Dim num As Integer
        Dim m As Char
        Dim charCode As Integer
        Dim c As Char
        Dim i As Integer
        Dim PltClass As String
        Dim PltClass2 As String
        Dim strPalletType As String
        Dim Pallet As String
        Dim DayCode2(6) As String

        Dim MonCode2(12) As String


        'ยุบแล้ว MONTH สำหรับ 12 เดือนแรก
        DayCode2(0) = "0"
        DayCode2(1) = "F"
        DayCode2(2) = "Q"
        DayCode2(3) = "D"
        DayCode2(4) = "H"
        DayCode2(5) = "Y"
        DayCode2(6) = "Z"

        MonCode2(0) = "0"
        ' Months 1 to 12 map to the letters A to L.
        MonCode2(1) = "A"
        MonCode2(2) = "B"
        MonCode2(3) = "C"
        MonCode2(4) = "D"
        MonCode2(5) = "E"
        MonCode2(6) = "F"
        MonCode2(7) = "G"
        MonCode2(8) = "H"
        MonCode2(9) = "I"
        MonCode2(10) = "J"
        MonCode2(11) = "K"
        MonCode2(12) = "L"

        'ส่วนนี้ใหม่แบบตายตัว
        'สร้าง Array ตัวเลข ( Running ) 
        Dim DigitCode2(31) As String

        ' Days of the month 1 to 31 map to 1-9 and then A-V, so the day fits in one character; for
        ' example, day 10 gives A and day 31 gives V.
        DigitCode2(0) = "0"
        DigitCode2(1) = "1"
        DigitCode2(2) = "2"
        DigitCode2(3) = "3"
        DigitCode2(4) = "4"
        DigitCode2(5) = "5"
        DigitCode2(6) = "6"
        DigitCode2(7) = "7"
        DigitCode2(8) = "8"
        DigitCode2(9) = "9"
        DigitCode2(10) = "A"
        DigitCode2(11) = "B"
        DigitCode2(12) = "C"
        DigitCode2(13) = "D"
        DigitCode2(14) = "E"
        DigitCode2(15) = "F"
        DigitCode2(16) = "G"
        DigitCode2(17) = "H"
        DigitCode2(18) = "I"
        DigitCode2(19) = "J"
        DigitCode2(20) = "K"
        DigitCode2(21) = "L"
        DigitCode2(22) = "M"
        DigitCode2(23) = "N"
        DigitCode2(24) = "O"
        DigitCode2(25) = "P"
        DigitCode2(26) = "Q"
        DigitCode2(27) = "R"
        DigitCode2(28) = "S"
        DigitCode2(29) = "T"
        DigitCode2(30) = "U"
        DigitCode2(31) = "V"


        Me.connectDB()

        Dim Tran As SqlClient.SqlTransaction
        ' All three lookups run inside this transaction on one connection. Nothing is inserted or
        ' updated, so the transaction only scopes the reads and is committed once the code is
        ' built.
        Tran = Me.Connection.BeginTransaction()
        Me.SQLServerCommand.Transaction = Tran


        Try
            _dataTable = New DataTable

            'Get Date Server━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
            sql = "select Convert(Varchar,getDate(),103) AS ServerDate"
            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = Tran
                .CommandText = sql
                .CommandTimeout = 0
            End With
            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Tran
            Me.DataAdapter.Fill(_dataTable)

            ' CONVERT style 103 renders the date as dd/mm/yyyy. This fixes the order of the pieces
            ' split below, regardless of the client's culture.
            ServerDate = _dataTable.Rows(0).Item("ServerDate")
            ' After GenTagNo runs, the DATATABLE property returns Nothing until another method
            ' refills _dataTable.
            _dataTable = Nothing
            '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━

            'Get ติ่ิจบ 1 ตัว━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
            strDate = ServerDate.Split("/")

            ' From dd/mm/yyyy, Year takes the fourth character of yyyy, which is its last digit.
            ' MonthCode and DayCode stay as text and are converted when used as array indexes; for
            ' example, "03" gives MonCode2(3) = C and "15" gives DigitCode2(15) = F.
            Year = Mid(strDate(2), 4, 1)
            MonthCode = strDate(1)
            DayCode = strDate(0)
            strDate2 = strDate(2) & "-" & strDate(1) & "-" & strDate(0)
            '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━

            'Get ProductionLine Id━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
            sql = " select isnull(ProductionLine_Id,0) AS ProductionLine_Id  "
            ' isnull turns a null id into 0. However, an index with no matching ms_ProductionLine
            ' row leaves the table empty, and the Rows(0) read below then throws, which rolls the
            ' transaction back.
            sql = sql & " from ms_ProductionLine "
            sql = sql & " where ProductionLine_Index = '" & Replace(ProductLine_index, "'", "''") & "' "

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = Tran
                .CommandText = sql
                .CommandTimeout = 0
            End With
            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Tran
            dt = New DataTable
            Me.DataAdapter.Fill(dt)
            ' ProductLine_Id completes the prefix built next. For example, pallet type P, chkQC 0,
            ' year digit 4, month 3, day 15 and line id 2 give the prefix P4CF2.
            ProductLine_Id = dt.Rows(0).Item("ProductionLine_Id")
            '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━

            'End Of Year Code ━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
            Pallet = CStr(IIf(chkQC = 1, "Q", PalletType)) & Year & MonCode2(MonthCode) & DigitCode2(DayCode) & ProductLine_Id
            '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━

            'Get LastTag━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
            sql = " select isnull(RIGHT(MAX(CASE WHEN SUBSTRING(TAG_No,8,1) LIKE '[0-9]' THEN '00' ELSE '1' + SUBSTRING(TAG_No,8,1) END + SUBSTRING(TAG_No,6,3)),3),0) AS LastTag  "
            ' A sort key is formed for each matching tag. If character 8 is a digit, the suffix is
            ' numeric and gets the prefix 00 (042 becomes 00042); if it is a letter, the key is 1
            ' plus that letter plus the suffix (05A becomes 1A05A). MAX therefore ranks letter
            ' series above numeric suffixes and later letters above earlier ones. RIGHT(...,3)
            ' returns the winning suffix, and no match yields 0.
            sql = sql & " from tb_Tag "
            sql = sql & " where  TAG_NO like '" & Replace(Pallet, "'", "''") & "%'"

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = Tran
                .CommandText = sql
                .CommandTimeout = 0
            End With
            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Tran
            dt2 = New DataTable
            Me.DataAdapter.Fill(dt2)
            CounterNo = 0
            PltClass = ""
            PltClass2 = ""

            ' Running holds either a numeric suffix, 0 when no tag matched, or a
            ' two-digit-plus-letter suffix.
            Running = dt2.Rows(0).Item("LastTag")


            ' The numeric series runs from 001 to 999: below 999 the next suffix is Running + 1
            ' (CounterNo 0), and 999 rolls over to the first letter suffix, 01A.
            If IsNumeric(Running) = True Then
                If CInt(Running) = 999 Then
                    PltClass2 = "01A"
                    CounterNo = 1
                Else
                    CounterNo = 0
                End If

            Else

                ' A letter suffix has the form NNL; for example, 05A gives numCount 5 and PltClass
                ' A.
                numCount = Mid(Running, 1, 2)
                PltClass = Mid(Running, 3, 1)
                ' At 99 the series moves to the next letter and restarts at 01. 99Z is the last
                ' suffix, so any further request throws.
                If numCount = 99 Then
                    If PltClass = "Z" Then
                        Throw New Exception("เลขพาเลทเต็ม")
                    Else
                        c = PltClass
                        m = Nothing
                        ' Finds the character code of the letter by scanning the upper-case codes,
                        ' then takes the next code; for example, 99A gives 01B.
                        For i = 65 To 91
                            If Chr(i) = c Then
                                charCode = i
                                Exit For
                            End If

                        Next
                        num = charCode + 1


                        m = Chr(num)
                        PltClass2 = "01" & m
                        CounterNo = 1

                    End If

                Else
                    ' Below 99, the number is incremented within the same letter; for example, 05A
                    ' becomes 06A.
                    PltClass2 = (numCount + 1).ToString("00") & PltClass
                    CounterNo = 1
                End If

            End If

            '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━

            'ต่อท้าย Pallet Type ที่ต้อง คิดใหม่ Q ต้อง Running แยกต่างหาก━━━━━━━━━━

            strPalletType = ""
            ' Recomputes the same pallet-type part used in the prefix above, so QC tags get their
            ' own Q-prefixed series.
            Select Case chkQC
                Case 1
                    strPalletType = "Q"
                Case Else
                    strPalletType = PalletType
            End Select

            'สร้าง LOT NO.
            Select Case CounterNo
                Case 0
                    ' For example, Running 041 gives suffix 042, so with prefix P4CF2 the tag is
                    ' P4CF2042. A Running of 0 gives suffix 001.
                    tagCode = strPalletType & Year & MonCode2(MonthCode) & DigitCode2(DayCode) & ProductLine_Id & (CType(Running, Integer) + 1).ToString("000")
                Case 1
                    tagCode = strPalletType & Year & MonCode2(MonthCode) & DigitCode2(DayCode) & ProductLine_Id & PltClass2
            End Select

            '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━

            Tran.Commit()
            ' The code is only returned, not stored. Later calls treat it as used only once a row
            ' with this TAG_No exists in tb_Tag.
            Return tagCode
        Catch ex As Exception
            ' Any failure, including the exhausted-series exception, rolls the transaction back
            ' before rethrowing, and Finally then closes the connection.
            Tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Function


    ''' <summary>
    ''' Standalone form of the production line lookup in GenTagNo. It returns ProductionLine_Id as
    ''' text, returns 0 for a null id, and raises an error when no ms_ProductionLine row matches.
    ''' </summary>
    Public Function ProductionLine(ByVal Pline_Index As String) As String
        Dim strGetProductionLine As String = "" 'ใช้เก็บ Value ที่คืน
        Dim strSql As String = "" 'sql statement
        Try
            strSql = " select isnull(ProductionLine_Id,0) AS ProductionLine_Id  "
            strSql = strSql & " from ms_ProductionLine "
            strSql = strSql & " where ProductionLine_Index = '" & Replace(Pline_Index, "'", "''") & "' "

            Me.SetSQLString = strSql
            Me.connectDB()

            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            strGetProductionLine = _dataTable.Rows(0).Item("ProductionLine_Id")
            Return strGetProductionLine

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try
    End Function 'ใช้สำหรับการหา Pline ID จาก Pline Index

    ''' <summary>
    ''' Returns the highest text found at characters 6 to 8 of TAG_No among tags dated within the
    ''' given day, or 0 when there are none. MAX here compares text, not numbers.
    ''' </summary>
    Public Function CounterNo(ByVal dateServer As String) As String
        Dim strGetCounterNo As String = "" 'ใช้เก็บ Value ที่คืน
        Dim strSql As String = "" 'sql statement
        Try
            strSql = " select isnull(MAX(SUBSTRING (TAG_No,6,3)),0) AS LastTag  "
            strSql = strSql & " from tb_Tag "
            ' dateServer is inserted as text before 00:00:00 and 23:59:59, so it must be a date
            ' string that SQL Server can convert in that form.
            strSql = strSql & " where Document_Date between '" & Replace(dateServer, "'", "''") & " 00:00:00' and '" & Replace(dateServer, "'", "''") & " 23:59:59'"

            Me.SetSQLString = strSql

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            strGetCounterNo = _dataTable.Rows(0).Item("LastTag")
            Return strGetCounterNo

        Catch ex As Exception
            Throw ex
        Finally

            Me.disconnectDB()

        End Try
    End Function 'ใช้สำหรับการหา ล่าสุด

    ''' <summary>
    ''' Reads and advances a named counter in sy_temprunning, keyed by TempName, TempIndex1 and
    ''' TempIndex2, and returns the new value as text. The digits are not padded, so the result is 8
    ''' rather than 0008.
    ''' </summary>
    Public Function PalletNo(ByVal TempName As String, ByVal TempIndex1 As String, ByVal TempIndex2 As String, ByVal chkQC As Integer) As String
        Me.connectDB()
        Dim Tran As SqlClient.SqlTransaction
        Tran = Me.Connection.BeginTransaction()
        Me.SQLServerCommand.Transaction = Tran
        Try
            Dim strReturn As String = "" 'ใช้เก็บ Value ที่คืน
            Dim strSql As String = "" 'sql statement
            Dim intPalletNo As Integer = 1
            Dim numDigit As Integer = 4
            Dim strPalletNo As String = ""

            strSql = "   SELECT	Running_no" & "," & "Digit "
            ' UPDLOCK with HOLDLOCK makes SQL Server hold an update lock on the matching row, or
            ' on the key range when no row exists, until this transaction commits or rolls back.
            strSql = strSql & "  FROM   sy_temprunning WITH (UPDLOCK, HOLDLOCK) "
            strSql = strSql & "  WHERE   Running_Name = '" & Replace(TempName, "'", "''") & "'"
            strSql = strSql & " 	AND Running_tempIndex1 = '" & Replace(TempIndex1, "'", "''") & "'"
            strSql = strSql & " 	AND Running_tempIndex2 = '" & Replace(TempIndex2, "'", "''") & "'"

            With SQLServerCommand
                .Connection = Me.Connection
                .Transaction = Tran
                .CommandText = strSql
                .CommandTimeout = 0
            End With
            Me.DataAdapter.SelectCommand = Me.SQLServerCommand
            Me.DataAdapter.SelectCommand.Transaction = Tran
            _dataTable = New DataTable
            Me.DataAdapter.Fill(_dataTable)
            ' For an existing counter, the result is Running_no + 1. For chkQC 1 the value is only
            ' reported and the stored counter is left unchanged, so repeated QC requests see the
            ' same number.
            If _dataTable.Rows.Count > 0 Then
                intPalletNo = _dataTable.Rows(0).Item("Running_no")
                intPalletNo = intPalletNo + 1

                Select Case chkQC
                    Case 1 '----- สำหรับ QC
                    Case Else '----- สำหรับอื่นๆ

                        ' Non-QC callers save the incremented value, so the next call returns one
                        ' higher; for example, a stored 7 returns 8 and stores 8.
                        strSql = "  UPDATE  sy_temprunning SET "
                        strSql = strSql & " 	    Running_no ='" & intPalletNo & "'"
                        strSql = strSql & " WHERE  Running_Name ='" & Replace(TempName, "'", "''") & "'"
                        strSql = strSql & "   AND  Running_tempIndex1 ='" & Replace(TempIndex1, "'", "''") & "'"
                        strSql = strSql & "   AND  Running_tempIndex2 ='" & Replace(TempIndex2, "'", "''") & "'"

                        Me.connectDB()
                        Me.SetSQLString = strSql
                        Me.SetCommandType = Me.enuCommandType.StoreProcedure
                        Me.SetEXEC_TYPE = Me.EXEC.NonQuery
                        Me.EXEC_Command()
                End Select
            Else

                ' When no counter row exists yet, the first number is 1. QC requests return 1
                ' without creating the row, while other requests insert the row with Running_no 1.
                Select Case chkQC
                    Case 1 '----- สำหรับ QC
                        intPalletNo = 1
                    Case Else '----- สำหรับอื่นๆ
                        strSql = " INSERT INTO sy_temprunning  ("
                        strSql = strSql & "		Running_Name ,"
                        strSql = strSql & "		Running_tempIndex1 ,"
                        strSql = strSql & "		Running_tempIndex2 ,"
                        strSql = strSql & "        Running_no"
                        strSql = strSql & "	) VALUES ("
                        strSql = strSql & "	    '" & Replace(TempName, "'", "''") & "',"
                        strSql = strSql & "	    '" & Replace(TempIndex1, "'", "''") & "',"
                        strSql = strSql & "		'" & Replace(TempIndex2, "'", "''") & "',"
                        strSql = strSql & "     " & intPalletNo & ""
                        strSql = strSql & " )"

                        Me.connectDB()
                        Me.SetSQLString = strSql
                        Me.SetCommandType = Me.enuCommandType.StoreProcedure
                        Me.SetEXEC_TYPE = Me.EXEC.NonQuery
                        Me.EXEC_Command()
                End Select
            End If

            strReturn = intPalletNo.ToString

            Tran.Commit()

            Return strReturn
        Catch ex As Exception
            ' Rolls back the reads and writes made under this transaction before rethrowing, and
            ' Finally then closes the connection.
            Tran.Rollback()
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

End Class
