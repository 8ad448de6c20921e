' Builds document numbers on top of the inherited SQL Server helper. Auto_DocumentType_Number
' reads one document type's formats and advances that type's counter in Sy_AutoNumber. It then
' fills the type's template with a date part and a zero-padded running number, and can switch to a
' per-prefix counter kept in sy_TempRunning. The getAuto_DocumentNumber overloads instead find the
' highest eight-digit suffix under a prefix for the current year and return the next one, either
' on their own connection or on a caller's connection and transaction. Each query sets
' SetSQLString, the execution type and the command type before EXEC_Command, and reads
' GetDataReader only after it.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.SqlClient
Public Class Sy_DocumentNumber
    Inherits DBType_SQLServer

    Private _dataTable As New DataTable()
    Private _scalarOutput As String

#Region "properties"
    Public ReadOnly Property DataTable() As DataTable
        Get
            ' return the data table
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            ' return the scalar output value
            Return _scalarOutput
        End Get
    End Property

#Region "properties"
    ''' <summary>
    ''' Holds the number most recently returned by either getAuto_DocumentNumber overload.
    ''' </summary>
    Private _DocumentNumber As String
    Public Property DocumentNumber() As String
        Get
            Return _DocumentNumber
        End Get
        Set(ByVal DocumentNumber As String)
            _DocumentNumber = DocumentNumber
        End Set
    End Property
#End Region
#End Region

#Region "Constructors"

    Sub New()

    End Sub
#End Region

#Region " Function  Insert "
    ''' <summary>
    ''' Returns the next number for one document type as a string, or an empty string when the type
    ''' has no Format_Document. strWhere is raw SQL joined with AND to the Sy_AutoNumber key filter.
    ''' A non-blank strORDDate replaces the current time as the date used for Format_Date.
    ''' </summary>
    Public Function Auto_DocumentType_Number(ByVal strDocumentType_index As String, ByVal strWhere As String, Optional ByVal strORDDate As String = "") As Object
        Dim strSql, strSql_running, strsqlsys, strFile, strFormatDate, strFormatRunning, strsyskey, strreturn, _
        strformatDocumentType, strFormatDate_M, strFormatDate_format, strFileDoc As String
        Dim drr, dr As SqlDataReader
        Dim curReceiptNumber As Long
        Dim _Cls_Sy_autoNumber As Sy_AutoNumber
        Dim _DTDocumentType, _DT As New DataTable
        Try
            strSql = ""
            strsqlsys = ""
            dr = Nothing
            drr = Nothing
            strFormatDate = ""
            strFormatRunning = ""
            strFile = ""
            strsyskey = ""
            strFormatDate_M = ""
            strreturn = ""
            strFormatDate_format = ""
            strformatDocumentType = ""
            strFileDoc = ""
            connectDB()
            '------------------------------------
            'Sy_DocumentType
            '-------------------------------------
            strSql = " select * "
            strSql = strSql & " From ms_DocumentType "
            ' Single quotes are doubled so the index stays inside the SQL literal; only the first
            ' matching row is used.
            strSql = strSql & "where DocumentType_Index ='" & Replace(strDocumentType_index, "'", "''") & "'"
            SetSQLString = strSql
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_Command()
            drr = GetDataReader
            _DT.Load(drr)
            _DTDocumentType = _DT
            If _DTDocumentType.Rows.Count > 0 Then
                strFormatDate = _DTDocumentType.Rows(0).Item("Format_Date").ToString
                strFormatDate_format = strFormatDate
                strFormatDate_M = strFormatDate
                ' strFormatDate_format is Format_Date without its year letters. strFormatDate_M is
                ' what remains once month and day letters are removed, which tells the code
                ' whether the year is a single y.
                strFormatDate_format = strFormatDate_format.Replace("Y", "")
                strFormatDate_format = strFormatDate_format.Replace("y", "")
                strFormatDate_M = strFormatDate_M.Replace("M", "")
                strFormatDate_M = strFormatDate_M.Replace("m", "")
                strFormatDate_M = strFormatDate_M.Replace("D", "")
                strFormatDate_M = strFormatDate_M.Replace("d", "")
                If Trim(strORDDate) = "" Then
                    ' A lone y next to only month and day letters becomes the last digit of the
                    ' four-digit year. For "yMM" in month 3 of a year ending in 4, "MM" becomes
                    ' "03", giving "y03", and y becomes "4", giving "403".
                    If strFormatDate_M = "y" Or strFormatDate_M = "Y" Then
                        Dim val_reverse As String = Now.ToString("yyyy")
                        Dim val_strFormatDate_format As String = Now.ToString(strFormatDate_format)
                        val_reverse = val_reverse.Substring(val_reverse.Length - 1, 1)
                        strFormatDate = Replace(strFormatDate, strFormatDate_format, val_strFormatDate_format)
                        strFormatDate = Replace(strFormatDate, strFormatDate_M, val_reverse)
                    Else
                        ' Any other Format_Date is used whole as a .NET custom date format; for
                        ' example, "yyMM" yields the two-digit year followed by the two-digit
                        ' month.
                        strFormatDate = Now.ToString(strFormatDate)
                    End If
                Else
                    If strFormatDate_M = "y" Or strFormatDate_M = "Y" Then
                        ' The same one-digit-year rule, applied to strORDDate, which CDate parses
                        ' under the current culture.
                        Dim val_reverse As String = CDate(strORDDate).ToString("yyyy")
                        Dim val_strFormatDate_format As String = CDate(strORDDate).ToString(strFormatDate_format)
                        val_reverse = val_reverse.Substring(val_reverse.Length - 1, 1)
                        strFormatDate = Replace(strFormatDate, strFormatDate_format, val_strFormatDate_format)
                        strFormatDate = Replace(strFormatDate, strFormatDate_M, val_reverse)
                    Else
                        strFormatDate = CDate(strORDDate).ToString(strFormatDate)
                    End If

                End If
                ' Format_Running sets the width of the running number, Format_Document is the
                ' template, and Sys_Key_Name selects the counter row in Sy_AutoNumber.
                strFormatRunning = _DTDocumentType.Rows(0).Item("Format_Running").ToString
                strFile = _DTDocumentType.Rows(0).Item("Format_Document").ToString
                strsyskey = _DTDocumentType.Rows(0).Item("Sys_Key_Name").ToString
                '----------------------------------------
                'Where
                '----------------------------------------
            End If
            ' When strWhere is empty, only Sys_Key filters the UPDATE and the SELECT; otherwise
            ' both statements receive the same extra condition.
            If strWhere <> "" Then
                strsqlsys = " where Sys_Key = '" & Replace(strsyskey, "'", "''") & " '  And " & strWhere & ""
            Else
                strsqlsys = " where Sys_Key = '" & Replace(strsyskey, "'", "''") & " ' "
            End If
            ' The counter is advanced and read back in one transaction, so users asking at the same
            ' time each read a value of their own.
            strsqlsys = " SET NOCOUNT ON; SET XACT_ABORT ON; BEGIN TRAN; UPDATE Sy_AutoNumber SET Sys_Value = CONVERT(bigint, Sys_Value) + 1" & strsqlsys & "; select * from Sy_AutoNumber" & strsqlsys & "; COMMIT TRAN;"
            SetSQLString = strsqlsys
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_Command()
            dr = GetDataReader
            If dr.Read() Then
                ' The Sys_Value read back is the value the UPDATE has just incremented, so it is
                ' the number to issue.
                curReceiptNumber = CDbl(dr("Sys_Value"))
                ' Right keeps only as many digits as Format_Running has characters. With "0000", a
                ' stored 41, advanced to 42, gives "0042", and 12345 would give "2345".
                strformatDocumentType = Right(curReceiptNumber.ToString(StrDup(strFormatRunning.Length, "0")), strFormatRunning.Length)
                Dim maxDoc As Integer = 9
                ' The nines in the format are copied as literal text, so max is as many nines as
                ' Format_Running has characters, for example "9999" for "0000".
                Dim max As String = maxDoc.ToString(StrDup(strFormatRunning.Length, "9"))
                ' When the next counter is all nines, it restarts at 1. With four digits, 9998 is
                ' followed by 0001, and 9999 is never issued. Only then is the counter written back.
                If strformatDocumentType = max Then
                    curReceiptNumber = 1
                    strformatDocumentType = curReceiptNumber.ToString(StrDup(strFormatRunning.Length, "0"))
                    _Cls_Sy_autoNumber = New Sy_AutoNumber
                    ' Storing 1 means the next call's increment yields 2.
                    _Cls_Sy_autoNumber.UpdateSys_Value(strsyskey, curReceiptNumber)
                End If
                dr.Close()
            End If
            ' The placeholders are replaced as text. For example,
            ' "PO[Format_Date]-[Format_Running]" with "403" and "0042" becomes "PO403-0042".
            If strFile <> "" Then
                strreturn = strFile
                strreturn = Replace(strreturn, "[Format_Date]", strFormatDate)
                strreturn = Replace(strreturn, "[Format_Running]", strformatDocumentType)
                strFileDoc = strreturn
                Dim RunningByMonth As Boolean = False
                ' RunningByMonth is read only when the ms_DocumentType row has that column;
                ' otherwise the Sy_AutoNumber number stands.
                If Not _DTDocumentType Is Nothing Then
                    If Not _DTDocumentType.Columns.Contains("RunningByMonth") Then
                        RunningByMonth = False
                    Else
                        RunningByMonth = _DTDocumentType.Rows(0).Item("RunningByMonth")
                    End If
                Else
                    RunningByMonth = False
                End If
                If RunningByMonth Then
                    Dim strVal_strFormatDate As String = strreturn
                    ' Desc is the finished number without its trailing running digits, for example
                    ' "PO403-" from "PO403-0042". This assumes [Format_Running] ends the template.
                    ' Each new date part gives a new Desc and therefore a fresh counter.
                    Dim Desc As String = strVal_strFormatDate.Substring(0, strVal_strFormatDate.Length - strformatDocumentType.Length)

                    strSql = "select *  "
                    strSql = strSql & " from sy_TempRunning "
                    ' This lookup only chooses the branch. Both branches increment the counter
                    ' inside their own transaction, and the number issued is the value read back
                    ' from it.
                    strSql = strSql & " where Running_Name ='" & Replace(Desc, "'", "''") & "'"
                    ' running no
                    Dim _SQLCmd As New SQLCommands
                    Dim _TbRunno As New DataTable
                    Dim _Irunno As Integer = 1

                    _SQLCmd.SQLComand(strSql)
                    _TbRunno = _SQLCmd.GetDataTable
                    ' No row exists yet for Desc, so the batch either increments a row that
                    ' another caller created in the meantime or inserts one that starts at 1.
                    If _TbRunno.Rows.Count = 0 Then
                        strSql_running = " SET NOCOUNT ON; SET XACT_ABORT ON; BEGIN TRAN;"
                        ' UPDLOCK with HOLDLOCK keeps the key range locked until COMMIT. Two
                        ' callers that both found no row therefore cannot both insert, and the
                        ' second one increments instead.
                        strSql_running = strSql_running & " UPDATE sy_temprunning WITH (UPDLOCK, HOLDLOCK) SET Running_no = Running_no + 1 WHERE Running_Name = @Running_Name;"
                        strSql_running = strSql_running & " IF @@ROWCOUNT = 0 INSERT INTO sy_temprunning  ("
                        strSql_running = strSql_running & "		Running_Name ,"
                        strSql_running = strSql_running & "     Running_no"
                        strSql_running = strSql_running & "	) VALUES ("
                        strSql_running = strSql_running & "	    @Running_Name,"
                        strSql_running = strSql_running & "     " & _Irunno & ""
                        strSql_running = strSql_running & " )"
                        strSql_running = strSql_running & "; SELECT TOP 1 Running_no FROM sy_temprunning WHERE Running_Name = @Running_Name; COMMIT TRAN;"
                        connectDB()
                        SetSQLString = strSql_running
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.Reader
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@Running_Name", SqlDbType.VarChar, 100).Value = Desc
                        EXEC_Command()
                        drr = GetDataReader
                        ' If no row comes back, _Irunno keeps its starting value of 1.
                        If drr.Read() Then _Irunno = drr("Running_no")
                        drr.Close()

                        ' Unlike the Sy_AutoNumber path, nothing is truncated here. A count of
                        ' 12345 with "0000" gives "12345".
                        strformatDocumentType = _Irunno.ToString(StrDup(strFormatRunning.Length, "0"))
                        strreturn = strFile
                        strreturn = Replace(strreturn, "[Format_Date]", strFormatDate)
                        strreturn = Replace(strreturn, "[Format_Running]", strformatDocumentType)
                        strFileDoc = strreturn
                    Else
                        ' This incremented copy is only provisional; the value read back from the
                        ' transaction replaces it.
                        _Irunno = _TbRunno.Rows(0).Item("Running_no")
                        _Irunno = _Irunno + 1
                        strSql_running = " SET NOCOUNT ON; SET XACT_ABORT ON; BEGIN TRAN;  UPDATE  sy_temprunning WITH (UPDLOCK, HOLDLOCK) SET "

                        strSql_running = strSql_running & " Running_no = Running_no + 1"
                        strSql_running = strSql_running & " WHERE  Running_Name = @Running_Name"
                        strSql_running = strSql_running & "; SELECT TOP 1 Running_no FROM sy_temprunning WHERE Running_Name = @Running_Name; COMMIT TRAN;"
                        connectDB()
                        SetSQLString = strSql_running
                        SetCommandType = enuCommandType.Text
                        SetEXEC_TYPE = EXEC.Reader
                        SQLServerCommand.Parameters.Clear()
                        SQLServerCommand.Parameters.Add("@Running_Name", SqlDbType.VarChar, 100).Value = Desc
                        EXEC_Command()
                        drr = GetDataReader
                        If drr.Read() Then _Irunno = drr("Running_no")
                        drr.Close()
                        ' The template is filled again, so this per-Desc number replaces the
                        ' earlier one, although the Sy_AutoNumber counter has already been
                        ' advanced.
                        strformatDocumentType = _Irunno.ToString(StrDup(strFormatRunning.Length, "0"))
                        strreturn = strFile
                        strreturn = Replace(strreturn, "[Format_Date]", strFormatDate)
                        strreturn = Replace(strreturn, "[Format_Running]", strformatDocumentType)
                        strFileDoc = strreturn
                    End If
                End If
            End If
            ' The Finally block closes the connection after this return and after a failure.
            Return (strFileDoc)
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

#Region "Document_Number"

    ''' <summary>
    ''' Returns Prefix, then the server's two-digit year, then an eight-digit number one above the
    ''' largest existing suffix. Only rows whose column starts with Prefix and whose Add_Date falls
    ''' in the current year count, so numbering restarts each year.
    ''' </summary>
    Private Function SelectMax_DocumentNumber(ByVal Prefix As String, ByVal ColumnName As String, ByVal TableName As String)
        Dim DocumentNumber As String
        Dim _runNumber As Integer
        Dim strYear As String = ""
        Dim dr As SqlDataReader = Nothing
        Try
            Dim strsql1 As String = ""
            Dim strsql2 As String = ""
            connectDB()
            ' The year comes from the database server's clock, matching the getdate() used in the
            ' filter.
            strsql1 = " select RIGHT(year(getdate()),2) as YY "
            SetSQLString = strsql1
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_Command()
            dr = GetDataReader
            If dr.Read() Then
                strYear = dr("YY").ToString()
                dr.Close()
                dr = Nothing
            End If

            ' The eight-character suffixes are compared as text, which gives the numeric maximum
            ' because the zero padding keeps every suffix the same length.
            strsql1 = " SELECT     Max( RIGHT(" & Trim(ColumnName).ToString & ",8))  as MaxDocumentNumber     FROM       " & TableName & "  "
            strsql2 = " WHERE   LEFT( " & ColumnName & ", " & Len(Prefix) & ") = '" & Replace(Prefix, "'", "''") & "' AND RIGHT(year(Add_Date),2)=RIGHT(year(getdate()),2)"
            SetSQLString = strsql1 & strsql2
            SetEXEC_TYPE = EXEC.Reader
            SetCommandType = enuCommandType.Text
            EXEC_Command()
            dr = GetDataReader
            If dr.Read() Then
                ' With existing suffixes up to "00000041", this yields 42, formatted as Prefix,
                ' year and "00000042". With no matching rows, MAX returns NULL, which reads as an
                ' empty string, so Val gives 0 and the first number ends in "00000001".
                _runNumber = Val(dr("MaxDocumentNumber").ToString()) + 1
                DocumentNumber = Trim(Prefix).ToString & strYear & _runNumber.ToString("00000000")
                Return (DocumentNumber)
            Else
                DocumentNumber = Trim(Prefix).ToString & strYear & _runNumber.ToString("00000000")
                Return (DocumentNumber)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Same numbering, but the queries run on the caller's connection and transaction. Results come
    ''' through the inherited DataAdapter into DS, and the connection is left open for the caller.
    ''' </summary>
    Private Function SelectMax_DocumentNumber(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction, ByVal Prefix As String, ByVal ColumnName As String, ByVal TableName As String)
        Dim DocumentNumber As String
        Dim _runNumber As Integer
        Dim strsql1 As String = ""
        Dim strsql2 As String = ""
        Dim strYear As String = ""
        Dim dtrow As DataRow
        Try

            strsql1 = " select RIGHT(year(getdate()),2) as YY "
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql1
            End With
            DataAdapter.Fill(DS, "YEAR")
            If DS.Tables("YEAR").Rows.Count > 0 Then strYear = Val(DS.Tables("YEAR").Rows(0).Item("YY").ToString)
            ' The YEAR and Max tables are cleared after reading, so repeated calls on the same DS
            ' do not read earlier rows.
            DS.Tables("YEAR").Clear()
            strsql1 = " SELECT     Max( RIGHT(" & Trim(ColumnName).ToString & ",8))  as MaxDocumentNumber     FROM       " & TableName & "  "
            strsql2 = " WHERE   LEFT( " & ColumnName & ", " & Len(Prefix) & ") = '" & Replace(Prefix, "'", "''") & "' AND RIGHT(year(Add_Date),2)=RIGHT(year(getdate()),2)"
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strsql1 & strsql2
            End With
            DataAdapter.Fill(DS, "Max")
            If DS.Tables("Max").Rows.Count > 0 Then
                dtrow = DS.Tables("Max").Rows(0)
                _runNumber = Val(dtrow.Item("MaxDocumentNumber").ToString()) + 1
                DocumentNumber = Trim(Prefix).ToString & strYear & _runNumber.ToString("00000000")
                DS.Tables("Max").Clear()
                Return (DocumentNumber)
            Else
                DocumentNumber = Trim(Prefix).ToString & strYear & _runNumber.ToString("00000000")
                DS.Tables("Max").Clear()
                Return (DocumentNumber)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Uses the caller's transaction, keeps the result in DocumentNumber, and passes any error back
    ''' to the caller.
    ''' </summary>
    Public Function getAuto_DocumentNumber(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction, ByVal Prefix As String, ByVal ColumnName As String, ByVal TableName As String) As String
        Try
            _DocumentNumber = SelectMax_DocumentNumber(Connection, myTrans, Prefix, ColumnName, TableName)
            Return (_DocumentNumber)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Opens and closes its own connection, and keeps the result in DocumentNumber.
    ''' </summary>
    Public Function getAuto_DocumentNumber(ByVal Prefix As String, ByVal ColumnName As String, ByVal TableName As String) As String
        Try
            _DocumentNumber = SelectMax_DocumentNumber(Prefix, ColumnName, TableName)
            Return (_DocumentNumber)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
