' Maps rows of the svar_Service_Charge table to and from one object and runs every query through
' the inherited DBType_SQLServer members. Each method builds one SQL text and hands it over with
' SetSQLString. It then opens the connection with connectDB, runs the query, and closes the
' connection in Finally, so no connection stays open between calls. Read methods leave their rows
' in _dataTable for the DataTable property. The count checks return a Boolean and keep the raw
' count text in _scalarOutput. Insert_Master, Update and Delete write the values held in the
' properties and then set _dataTable to Nothing. Delete only sets status_id to -1, and every query
' in the class skips rows with that status.
Imports System
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class svar_Service_Charge
    Inherits DBType_SQLServer

#Region " Table.svar_Service_Charge Column Properties "

    ''' <summary>
    ''' Holds the rows from the last read method. It starts as an empty table, but after
    ''' Insert_Master, Update or Delete it is Nothing until another read method runs.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Raw text of the last scalar result, set only by the count checks from GetScalarOutput.
    ''' </summary>
    Private _scalarOutput As String

    Private _ServiceCharge_Index As String
    Private _ServiceCharge_Id As String
    Private _Description As String
    ''' <summary>
    ''' The five str fields start as empty strings, so Insert_Master and Update send empty strings
    ''' rather than Nothing for any of them that the caller never set.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    ''' <summary>
    ''' The five flo fields default to 0 when unset and are sent to the database as SQL float
    ''' parameters.
    ''' </summary>
    Private _flo1 As Double
    Private _flo2 As Double
    Private _flo3 As Double
    Private _flo4 As Double
    Private _flo5 As Double
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer
    ''' <summary>
    ''' Sent as a bit parameter, so True is stored as 1 and False as 0.
    ''' </summary>
    Private _IsSkuUse As Boolean
    ''' <summary>
    ''' Defaults to 1, so a record inserted without setting DEFAULT_Process_Id stores process 1.
    ''' </summary>
    Private _DEFAULT_Process_Id As Integer = 1
    ''' <summary>
    ''' The VAT fields are written by Insert_Master and Update: VatRate as a float, and VatType,
    ''' VatCode and VatGroup as nvarchar(50).
    ''' </summary>
    Private _VatRate As Double
    Private _VatType As String
    Private _VatCode As String
    Private _VatGroup As String
    ''' <summary>
    ''' Operation mode passed to the constructor; nothing in this class reads it afterwards.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region " Table.svar_Service_Charge Object Properties "
    Public Property VatRate() As Double
        Get
            Return _VatRate
        End Get
        Set(ByVal Value As Double)
            _VatRate = Value
        End Set
    End Property
    Public Property VatType() As String
        Get
            Return _VatType
        End Get
        Set(ByVal Value As String)
            _VatType = Value
        End Set
    End Property
    Public Property VatCode() As String
        Get
            Return _VatCode
        End Get
        Set(ByVal Value As String)
            _VatCode = Value
        End Set
    End Property
    Public Property VatGroup() As String
        Get
            Return _VatGroup
        End Get
        Set(ByVal Value As String)
            _VatGroup = Value
        End Set
    End Property
    Public Property IsSkuUse() As Boolean
        Get
            Return _IsSkuUse
        End Get
        Set(ByVal Value As Boolean)
            _IsSkuUse = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the field itself, so callers see whatever the last method left there: rows after a
    ''' read, or Nothing after a write.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Set only by the count checks, which store the count as text, for example "0" or "2".
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Index = Value
        End Set
    End Property

    Public Property ServiceCharge_Id() As String
        Get
            Return _ServiceCharge_Id
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Id = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    Public Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    Public Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    Public Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    Public Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property

    Public Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property

    Public Property flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property

    Public Property flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property

    Public Property flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property

    Public Property flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property

    Public Property flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

    Public Property DEFAULT_Process_Id() As Integer
        Get
            Return _DEFAULT_Process_Id
        End Get
        Set(ByVal Value As Integer)
            _DEFAULT_Process_Id = Value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' The only constructor, so every instance needs an operation mode. It just records the mode;
    ''' no data is loaded until a read method is called.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' Loads every row of config_Winspeed_Vatcode whose status_id is not -1, in no set order. After
    ''' this call DataTable holds VAT code rows rather than service charge rows.
    ''' </summary>
    Public Sub getconfig_Winspeed_Vatcode()
        Dim strSQL As String = " "

        ' The Finally block calls disconnectDB whether the query succeeds or throws, so a failed
        ' read still releases the connection.
        Try
            '********************************************** select command **********************************************
            strSQL = " SELECT     *  " & _
                    "FROM config_Winspeed_Vatcode " & _
                    " WHERE    status_id <> -1 "

            'set property SQLString
            SetSQLString = strSQL
            '********************************************** select command **********************************************

            'Connect Data or execute
            connectDB()
            EXEC_DataAdapter()
            ' The previous contents of _dataTable are replaced, not merged, by the table read back
            ' after EXEC_DataAdapter.
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active row whose ServiceCharge_Index equals _Index. pFilterValue is appended as
    ''' raw SQL after the status test, so a non-empty filter must begin with a joining word such as
    ''' AND. An empty filter returns just the matching row, or an empty table when no active row has
    ''' that index.
    ''' </summary>
    Public Sub Search_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal _Index As String)
        Dim strSQL As String = ""
        Dim strSQL_Search As String = ""
        Try
            ' Single quotes in _Index are doubled before it goes inside the quoted literal, so an
            ' index written as A'B becomes 'A''B' in the SQL text.
            strSQL = "SELECT     *  " & _
           "  FROM       svar_Service_Charge where ServiceCharge_Index ='" & Replace(_Index, "'", "''") & "' And Status_id <> -1"
            strSQL_Search = pFilterValue
            SetSQLString = strSQL & strSQL_Search

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads all active svar_HandlingType_Charge rows ordered by their Seq column. Like
    ''' getconfig_Winspeed_Vatcode, this fills DataTable with rows from another table.
    ''' </summary>
    Public Sub getHandlingType_Charge()
        Dim strSQL As String = " "

        Try
            '********************************************** select command **********************************************
            strSQL = " SELECT     *  " & _
                    "FROM svar_HandlingType_Charge  " & _
                    " WHERE    status_id <> -1 ORDER BY Seq"

            'set property SQLString
            SetSQLString = strSQL
            '********************************************** select command **********************************************

            'Connect Data or execute
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads every active service charge with no ORDER BY, so the row order is whatever the server
    ''' returns.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            '********************************************** select command **********************************************
            strSQL = " SELECT     *  " & _
                    "FROM svar_Service_Charge " & _
                    " WHERE    status_id <> -1 "

            'set property SQLString
            SetSQLString = strSQL
            '********************************************** select command **********************************************

            'Connect Data or execute
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' pFilterValue is raw SQL placed right after "status_id &lt;&gt; -1 ", so any non-empty filter
    ''' must begin with a joining word such as AND. The result replaces DataTable.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strSQL_Search As String = ""
        Dim strOrderBy As String = ""
        Try
            strSQL = " SELECT     *  " & _
           "  FROM       svar_Service_Charge  where status_id <> -1 "
            strSQL_Search = pFilterValue

            ' The sort order depends on whether a filter was given. With pFilterValue empty, the
            ' full active list is ordered by Description. With any filter text, for example " AND
            ' Description like 'A%'", the matching rows are ordered by ServiceCharge_Index.
            If pFilterValue = "" Then
                strOrderBy = " Order by Description"
            Else
                strOrderBy = " Order by ServiceCharge_Index"
            End If

            SetSQLString = strSQL & strSQL_Search & strOrderBy

            'Connect Data or execute
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns only active charges that appear in an active svar_ServiceChargeGroup row for the
    ''' given customer, ordered by Description. A customer with no such group rows gives an empty
    ''' table, not an error.
    ''' </summary>
    Public Sub SearchServiceCharge_Used(ByVal pstrCustomer_Index As String)
        Dim strSQL As String = ""
        Dim strSQL_Search As String = ""
        Try

            strSQL = " SELECT     *  " & _
           "  FROM       svar_Service_Charge  where status_id <> -1 "
            ' The customer index is quoted with single quotes doubled, as in Search_Index. The
            ' subquery excludes group rows with Status_Id -1, so a charge whose only group link
            ' was deleted is not returned.
            strSQL_Search += " AND ServiceCharge_Index in (select ServiceCharge_Index from svar_ServiceChargeGroup where Status_Id not in (-1) and Customer_Index='" & Replace(pstrCustomer_Index, "'", "''") & "')"


            SetSQLString = strSQL & strSQL_Search & " Order by Description"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Applies the same customer test as SearchServiceCharge_Used plus a second IN test. A charge
    ''' is returned only when it is both in one of the customer's active groups and on some
    ''' tb_InvoiceItem row of the given invoice.
    ''' </summary>
    Public Sub SearchServiceChargeInvoice_Used(ByVal pstrCustomer_Index As String, ByVal Invoice_Index As String)
        Dim strSQL As String = ""
        Dim strSQL_Search As String = ""
        Try

            strSQL = " SELECT     *  " & _
           "  FROM       svar_Service_Charge  where status_id <> -1 "
            strSQL_Search += " AND ServiceCharge_Index in (select ServiceCharge_Index from svar_ServiceChargeGroup where Status_Id not in (-1) and Customer_Index='" & Replace(pstrCustomer_Index, "'", "''") & "')"
            ' The invoice item subquery has no status filter, so every tb_InvoiceItem row of the
            ' invoice counts.
            strSQL_Search += " AND ServiceCharge_Index in (select ServiceCharge_Index from tb_InvoiceItem where Invoice_Index ='" & Replace(Invoice_Index, "'", "''") & "')"


            SetSQLString = strSQL & strSQL_Search & " Order by Description"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp
        Finally
            'Close Connection.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Counts active rows whose ServiceCharge_Id equals the argument and returns True when that
    ''' count is 1 or more. isExistID runs the same query with the same rule.
    ''' </summary>
    Public Function isChckID(ByVal _SerCharge_Id As String) As Boolean
        Try
            Dim strSQL As String
            '********************************************** select command **********************************************
            strSQL = " select count(*) from svar_Service_Charge " & _
                      "where ServiceCharge_Id = @ServiceCharge_Id and  status_id <> -1 "
            '********************************************** select command **********************************************
            'attach parameter
            SQLServerCommand.Parameters.Clear()
            ' Cleared first so that no parameter added by an earlier call on this instance goes
            ' out with this query. The id is bound as varchar(15), so it is never spliced into the
            ' SQL text.
            SQLServerCommand.Parameters.Add("@ServiceCharge_Id", SqlDbType.VarChar, 15).Value = _SerCharge_Id

            'set property SQLString
            SetSQLString = strSQL
            'set return value as scalar
            SetCommandType = enuCommandType.Text
            ' Scalar mode is chosen so the single count can be read back through GetScalarOutput
            ' after EXEC_Command.
            SetEXEC_TYPE = EXEC.Scalar
            'Connect Data or execute
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If Return value of select is 0 return false
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                ' Both a count of "0" and a blank result mean no active record uses this id. A
                ' count of "2" takes the other branch and returns True.
                Return False
            Else
                Return True
            End If

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally

            'Close the connection.
            disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Gives the same answer as isChckID for the same id, because the SQL, the parameter and the
    ''' True/False rule are identical.
    ''' </summary>
    Public Function isExistID(ByVal _SerCharge_Id As String) As Boolean
        Try
            Dim strSQL As String
            '********************************************** select command **********************************************
            strSQL = " select count(*) from svar_Service_Charge " & _
                      "where ServiceCharge_Id = @ServiceCharge_Id and status_id <> -1 "
            '********************************************** select command **********************************************
            'attach parameter
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ServiceCharge_Id", SqlDbType.VarChar, 15).Value = _SerCharge_Id

            'set property SQLString
            SetSQLString = strSQL
            'set return value as scalar
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            'Connect Data or execute
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If Return value of select is 0 return false
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally

            'Close the connection.
            disconnectDB()

        End Try
    End Function

    ''' <summary>
    ''' Counts active svar_ServiceChargeGroup rows that reference the given ServiceCharge_Index;
    ''' True means at least one group still points to this charge. When the argument is empty, the
    ''' filter is left out, so the count covers every active group row.
    ''' </summary>
    Public Function isChckdelete_with_svar_ServiceChargeGroup(ByVal _ServiceCharge_Index As String) As Boolean
        Try
            Dim strSQL As String
            '********************************************** select command **********************************************
            strSQL = " select count(*) from svar_ServiceChargeGroup where 1=1 "

            If _ServiceCharge_Index <> "" Then

                strSQL += " and ServiceCharge_Index = @ServiceCharge_Index  "
            End If
            strSQL += " and status_id <> -1 "
            '********************************************** select command **********************************************

            'attach parameter
            SQLServerCommand.Parameters.Clear()
            ' The parameter is added even when the filter was left out; in that case the SQL text
            ' simply never references it.
            SQLServerCommand.Parameters.Add("@ServiceCharge_Index", SqlDbType.VarChar, 15).Value = _ServiceCharge_Index

            'set property SQLString
            SetSQLString = strSQL
            'set return value as scalar
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            'Connect Data or execute
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If Return value of select is 0 return false
            If _scalarOutput.Trim < 1 Then
                ' The trimmed count text is converted to a number for the comparison with 1, so
                ' "0" returns False here and "2" returns True.
                Return False
            Else
                Return True
            End If

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally

            'Close the connection.
            disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Same pattern as the group check, but against svar_Handling. True means an active handling
    ''' row still references this ServiceCharge_Index, and an empty argument counts every active
    ''' handling row.
    ''' </summary>
    Public Function isChckdelete_with_svar_Handling(ByVal _ServiceCharge_Index As String) As Boolean
        Try
            Dim strSQL As String
            '********************************************** select command **********************************************
            strSQL = " select count(*) from svar_Handling where 1=1 "

            If _ServiceCharge_Index <> "" Then

                strSQL += " and ServiceCharge_Index = @ServiceCharge_Index  "
            End If
            strSQL += " and status_id <> -1 "
            '********************************************** select command **********************************************

            'attach parameter
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ServiceCharge_Index", SqlDbType.VarChar, 15).Value = _ServiceCharge_Index

            'set property SQLString
            SetSQLString = strSQL
            'set return value as scalar
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            'Connect Data or execute
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If Return value of select is 0 return false
            If _scalarOutput.Trim < 1 Then
                ' A converted count below 1, that is 0, means no active handling row points at the
                ' charge.
                Return False
            Else
                Return True
            End If

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally

            'Close the connection.
            disconnectDB()

        End Try
    End Function


    ''' <summary>
    ''' Same pattern against svar_StorageCharge. True means an active storage charge row still
    ''' references this ServiceCharge_Index, and an empty argument counts every active row in that
    ''' table.
    ''' </summary>
    Public Function isChckdelete_with_svar_StorageCharge(ByVal _ServiceCharge_Index As String) As Boolean
        Try
            Dim strSQL As String
            '********************************************** select command **********************************************
            strSQL = " select count(*) from svar_StorageCharge where 1=1 "

            If _ServiceCharge_Index <> "" Then

                strSQL += " and ServiceCharge_Index = @ServiceCharge_Index  "
            End If
            strSQL += " and status_id <> -1 "
            '********************************************** select command **********************************************

            'attach parameter
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ServiceCharge_Index", SqlDbType.VarChar, 15).Value = _ServiceCharge_Index

            'set property SQLString
            SetSQLString = strSQL
            'set return value as scalar
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            'Connect Data or execute
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' If Return value of select is 0 return false
            If _scalarOutput.Trim < 1 Then
                ' A count of 0 returns False; any positive count returns True.
                Return False
            Else
                Return True
            End If

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally

            'Close the connection.
            disconnectDB()

        End Try
    End Function

    ''' <summary>
    ''' Inserts one row from the current property values. add_date comes from the server's
    ''' getdate(), status_id is fixed at 1, and add_by and add_branch come from W_Module rather than
    ''' from this object's add_by and add_branch properties. ServiceCharge_Index is sent exactly as
    ''' the caller set it; no key is generated here.
    ''' </summary>
    Public Sub Insert_Master()

        Dim strSQL As String = " "

        Try
            '********************************************** insert command **********************************************
            strSQL = " INSERT INTO svar_Service_Charge(" & _
                     "ServiceCharge_Index,ServiceCharge_Id,Description,str1,str2,str3,str4,str5,flo1,flo2,flo3,flo4,flo5,add_by,add_date,add_branch,IsSkuUse,status_id,DEFAULT_Process_Id " & _
                     ",VatRate,VatType,VatCode,VatGroup) " & _
                     "      VALUES(@ServiceCharge_Index,@ServiceCharge_Id,@Description,@str1,@str2,@str3,@str4,@str5,@flo1,@flo2,@flo3,@flo4,@flo5,@add_by," & _
                     "getdate(),@add_branch,@IsSkuUse,1,@DEFAULT_Process_Id ,@VatRate,@VatType,@VatCode,@VatGroup)"
            '********************************************** insert command **********************************************
            With SQLServerCommand.Parameters
                'attach parameter
                .Clear()
                ' With a text command, SqlClient matches these parameters to the SQL text by name,
                ' so their order in this list does not affect the insert.
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlParameter("@ServiceCharge_Id", SqlDbType.VarChar, 15)).Value = _ServiceCharge_Id
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = _str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 50)).Value = _str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 50)).Value = _str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 50)).Value = _str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 50)).Value = _str5
                .Add(New SqlParameter("@flo1", SqlDbType.Float, 15)).Value = _flo1
                .Add(New SqlParameter("@flo2", SqlDbType.Float, 15)).Value = _flo2
                .Add(New SqlParameter("@flo3", SqlDbType.Float, 15)).Value = _flo3
                .Add(New SqlParameter("@flo4", SqlDbType.Float, 15)).Value = _flo4
                .Add(New SqlParameter("@flo5", SqlDbType.Float, 15)).Value = _flo5
                ' The current user name and branch id from W_Module are stamped on the new row.
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
                .Add(New SqlParameter("@IsSkuUse", SqlDbType.Bit, 1)).Value = _IsSkuUse
                .Add(New SqlParameter("@DEFAULT_Process_Id ", SqlDbType.Int, 10)).Value = _DEFAULT_Process_Id
                .Add(New SqlParameter("@VatRate ", SqlDbType.Float, 10)).Value = _VatRate
                .Add(New SqlParameter("@VatType ", SqlDbType.NVarChar, 50)).Value = _VatType
                .Add(New SqlParameter("@VatCode ", SqlDbType.NVarChar, 50)).Value = _VatCode
                .Add(New SqlParameter("@VatGroup ", SqlDbType.NVarChar, 50)).Value = _VatGroup
            End With

            'set property SQLString
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            ' NonQuery mode is used because the insert returns no rows, and nothing is read back
            ' afterwards.
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally
            ' Set to Nothing whether the insert succeeded or failed, so DataTable returns Nothing
            ' until the next read method runs.
            _dataTable = Nothing
            'Close Connection.
            disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the row whose ServiceCharge_Index matches the property, writing every listed
    ''' column from the current properties. status_id is reset to 1, so updating a row that Delete
    ''' had marked -1 makes it active again. The number of changed rows is not checked here.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "

        Try
            '********************************************** update command **********************************************
            strSQL = " UPDATE svar_Service_Charge SET " & _
                     "ServiceCharge_Index=@ServiceCharge_Index,     " & _
                     "ServiceCharge_Id=@ServiceCharge_Id,     " & _
                     "Description=@Description,     " & _
                     "str1=@str1,     " & _
                     "str2=@str2,     " & _
                     "str3=@str3,     " & _
                     "str4=@str4,     " & _
                     "str5=@str5,     " & _
                     "flo1=@flo1,     " & _
                     "flo2=@flo2,     " & _
                     "flo3=@flo3,     " & _
                     "flo4=@flo4,     " & _
                     "flo5=@flo5,     " & _
                     "update_by=@update_by,     " & _
                     "update_date=getdate(),     " & _
                     "update_branch=@update_branch,     " & _
                     "DEFAULT_Process_Id =@DEFAULT_Process_Id ,     " & _
                     "IsSkuUse=@IsSkuUse,     " & _
                     "VatRate=@VatRate,     " & _
                     "VatType=@VatType,     " & _
                     "VatCode=@VatCode,     " & _
                     "VatGroup=@VatGroup,     " & _
                     "status_id=1         " & _
                     "   WHERE          ServiceCharge_Index = @ServiceCharge_Index"
            '********************************************** update command **********************************************

            With SQLServerCommand.Parameters
                'attach parameter
                .Clear()
                ' The same parameter feeds both the SET list and the WHERE clause. The key
                ' therefore only finds the row and cannot be changed through Update.
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlParameter("@ServiceCharge_Id", SqlDbType.VarChar, 15)).Value = _ServiceCharge_Id
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = _str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 50)).Value = _str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 50)).Value = _str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 50)).Value = _str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 50)).Value = _str5
                .Add(New SqlParameter("@flo1", SqlDbType.Float, 15)).Value = _flo1
                .Add(New SqlParameter("@flo2", SqlDbType.Float, 15)).Value = _flo2
                .Add(New SqlParameter("@flo3", SqlDbType.Float, 15)).Value = _flo3
                .Add(New SqlParameter("@flo4", SqlDbType.Float, 15)).Value = _flo4
                .Add(New SqlParameter("@flo5", SqlDbType.Float, 15)).Value = _flo5
                ' update_by and update_branch come from W_Module, not from the matching
                ' properties; update_date comes from getdate() on the server.
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
                .Add(New SqlParameter("@IsSkuUse", SqlDbType.Bit, 1)).Value = _IsSkuUse
                .Add(New SqlParameter("@DEFAULT_Process_Id ", SqlDbType.Int, 10)).Value = _DEFAULT_Process_Id
                .Add(New SqlParameter("@VatRate ", SqlDbType.Float, 10)).Value = _VatRate
                .Add(New SqlParameter("@VatType ", SqlDbType.NVarChar, 50)).Value = _VatType
                .Add(New SqlParameter("@VatCode ", SqlDbType.NVarChar, 50)).Value = _VatCode
                .Add(New SqlParameter("@VatGroup ", SqlDbType.NVarChar, 50)).Value = _VatGroup
            End With

            'set property SQLString
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            'Connect Data or execute
            connectDB()
            EXEC_Command()
        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally
            ' As in Insert_Master, DataTable returns Nothing after an update, whatever the
            ' outcome.
            _dataTable = Nothing
            'Close Connection.
            disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Marks the row matching ServiceCharge_Index with Status_Id -1 instead of removing it. The row
    ''' then drops out of every read and count in this class. Single quotes in the index are
    ''' doubled, as in the search methods.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""


        Try
            '********************************************** update command **********************************************
            strSQL = " UPDATE svar_Service_Charge SET " & _
                     "Status_Id=-1 WHERE ServiceCharge_Index='" & Replace(_ServiceCharge_Index, "'", "''") & "'"
            '********************************************** update command **********************************************

            'set property SQLString
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            ' NonQuery mode is used because the update returns no rows. An index that matches
            ' nothing changes nothing.
            SetEXEC_TYPE = EXEC.NonQuery

            'Connect Data or execute
            connectDB()
            EXEC_Command()

        Catch Exp As Exception
            'Throws the exception for user handling.
            Throw Exp

        Finally
            ' DataTable returns Nothing after a delete until another read method reloads it.
            _dataTable = Nothing
            'Close Connection.
            disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Operation modes a caller passes to the constructor. In this class the chosen value is only
    ''' stored in objStatus.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Others
        SelectData
        SearchData
        Data_Search
        Data_Update
        Edit
        Insert_Master
        Add_Mode_Click
        cmb_by_Customer
        search_combo
        Service_Charge_in
        Operator_List
    End Enum
End Class
