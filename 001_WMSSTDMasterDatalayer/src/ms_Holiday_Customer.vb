' Stores and reads the customer-to-holiday links in the ms_Holiday_Customer table, where each row
' ties a customer index to a holiday from ms_Holiday and keeps its own copy of that holiday's
' date, ID, description and remark. Every query and command runs through the inherited
' DBType_SQLServer members in the same order: set SetSQLString, fill parameters on the shared
' SQLServerCommand, connectDB, execute, read the result, then disconnectDB in Finally. Read
' methods leave their rows in _dataTable, which callers reach through the DataTable property. Rows
' are never physically removed: status_id -1 marks a deleted link, and every read filters it out.
' SaveData chooses between insert and update from the operation type given to the constructor.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

Public Class ms_Holiday_Customer
    Inherits DBType_SQLServer

#Region "Define Data Member"
    ''' <summary>
    ''' Holds the rows of the most recent read; Update and UpdateMaster set it to Nothing in their
    ''' Finally blocks, so DataTable returns Nothing after either one until another read runs.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Filled only by isChckID, from the scalar result of its count query.
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' Row key used in the WHERE clause of Update, UpdateMaster, Delete and Search_Holiday;
    ''' Insert(customer, holiday) and SaveData fill it from Sy_AutoNumber before inserting.
    ''' </summary>
    Private _Holiday_customer_index As String
    Private _customer_index As String
    Private _Holiday_index As String = ""
    ''' <summary>
    ''' Kept as text; Insert() and UpdateMaster pass it as a VarChar(50) parameter, so turning it
    ''' into a date is left to SQL Server when the statement runs.
    ''' </summary>
    Private _Holiday_date As String = ""
    Private _Holiday_ID As String = ""
    Private _Description As String = ""
    Private _Remark As String = ""

    ''' <summary>
    ''' The str1 to str5 and float1 to float5 fields are written only by the parameterless Insert;
    ''' no update method in this class changes those columns.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""

    Private _float1 As Double = 0.0
    Private _float2 As Double = 0.0
    Private _float3 As Double = 0.0
    Private _float4 As Double = 0.0
    Private _float5 As Double = 0.0

    Private _add_by As String = ""
    ''' <summary>
    ''' add_date, add_branch, update_date and update_branch are sent only by Update, which writes
    ''' them as they stand, so an unset field goes out as the type's default value.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer

    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer

    ''' <summary>
    ''' -1 means the link is deleted, as set by Delete and skipped by every read; Update writes this
    ''' field back, so leaving it at 0 restores a deleted row.
    ''' </summary>
    Private _status_id As Integer

    Property Holiday_date() As String
        Get
            Return _Holiday_date
        End Get
        Set(ByVal Value As String)
            _Holiday_date = Value
        End Set
    End Property

    Property Holiday_ID() As String
        Get
            Return _Holiday_ID
        End Get
        Set(ByVal Value As String)
            _Holiday_ID = Value
        End Set
    End Property

    Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the same DataTable object the last read produced, not a copy made by this property.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''''------------ GET,SET COLUMN---------------''
    Public Overloads Property Holiday_customer_index() As String
        Get
            Return _Holiday_customer_index
        End Get
        Set(ByVal Value As String)
            _Holiday_customer_index = Value
        End Set
    End Property

    Public Overloads Property customer_index() As String
        Get
            Return _customer_index
        End Get
        Set(ByVal Value As String)
            _customer_index = Value
        End Set
    End Property

    Public Overloads Property Holiday_index() As String
        Get
            Return _Holiday_index
        End Get
        Set(ByVal Value As String)
            _Holiday_index = Value
        End Set
    End Property

    Public Overloads Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    Public Overloads Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    Public Overloads Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    Public Overloads Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property

    Public Overloads Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property

    Public Overloads Property float1() As Double
        Get
            Return _float1
        End Get
        Set(ByVal Value As Double)
            _float1 = Value
        End Set
    End Property

    Public Overloads Property float2() As Double
        Get
            Return _float2
        End Get
        Set(ByVal Value As Double)
            _float2 = Value
        End Set
    End Property

    Public Overloads Property float3() As Double
        Get
            Return _float3
        End Get
        Set(ByVal Value As Double)
            _float3 = Value
        End Set
    End Property

    Public Overloads Property float4() As Double
        Get
            Return _float4
        End Get
        Set(ByVal Value As Double)
            _float4 = Value
        End Set
    End Property

    Public Overloads Property float5() As Double
        Get
            Return _float5
        End Get
        Set(ByVal Value As Double)
            _float5 = Value
        End Set
    End Property

    Public Overloads Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Overloads Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Overloads Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Overloads Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Overloads Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Overloads Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Overloads Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

#End Region

    'class constructor
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Left at its default value of 0 (ADDNEW) when the parameterless constructor is used, so
    ''' SaveData on such an instance always inserts.
    ''' </summary>
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Add and Insert share the value 0 with ADDNEW, and Edit shares 1 with UPDATE. SaveData acts
    ''' only on 0 and 1, so DELETE, SEARCH, NULL, CheckDup (100) and Chk_Unit (101) make it only
    ''' assign fields.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Add = ADDNEW
        CheckDup = 100
        Chk_Unit = 101
        Edit = UPDATE
        Insert = ADDNEW
    End Enum

    'add paramter
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    'method for retrieving all active customer holidays
    Public Sub GetAllAsDataTable()
        Const METHOD_NAME As String = " "
        Dim strSQL As String = METHOD_NAME
        Try
            strSQL = " SELECT     *  " & _
                     "FROM ms_Holiday_Customer  " & _
                     "WHERE    status_id <> -1 "

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' pstrwhere is appended unchanged straight after the customer filter, so it is either empty or
    ''' begins with a condition such as " AND ..."; results come back sorted by Holiday_date.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal pstrcustomer_Index As String, ByVal pstrwhere As String)
        Const METHOD_NAME As String = " "

        Dim strSQL As String = METHOD_NAME

        Try

            strSQL = "SELECT     *  " & _
                   "FROM       ms_Holiday_Customer  " & _
                   "WHERE    status_id <>-1  " & _
                   "AND customer_index='" & Replace(pstrcustomer_Index, "'", "''") & "' "

            ' ORDER BY is added after pstrwhere, so pstrwhere cannot carry its own ORDER BY or the
            ' statement would contain two.
            Me.SetSQLString = strSQL & pstrwhere & " ORDER BY Holiday_date"
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists holidays from ms_Holiday that the customer does not yet hold through a live link.
    ''' Because the subquery skips links with status_id -1, a holiday whose link was deleted shows
    ''' up again. Each row begins with a chkSelect column fixed at 0.
    ''' </summary>
    Public Sub GetDataTable_InCustomer(ByVal pstrcustomer_Index As String)
        Const METHOD_NAME As String = " "
        Dim strSQL As String = METHOD_NAME
        Try

            strSQL = " select chkSelect = 0,* from ms_Holiday " & _
                     " where status_id <>-1 and Holiday_index not in " & _
                     " (select Holiday_index from ms_Holiday_Customer where status_id<>-1  " & _
                     "AND customer_index='" & Replace(pstrcustomer_Index, "'", "''") & "')"

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads at most the rows matching one Holiday_customer_index, ignoring deleted ones; strWHERE
    ''' stays empty, so it adds nothing to the statement.
    ''' </summary>
    Public Sub Search_Holiday(ByVal pstrHoliday_cus_Index As String)
        Dim strSQL As String = ""
        Dim strWHERE As String = ""
        Try
            strSQL += "  SELECT     *"
            strSQL += "  FROM       ms_Holiday_Customer where status_id <> -1  "

            strSQL += "  AND Holiday_customer_index= '" & Replace(pstrHoliday_cus_Index, "'", "''") & "'"


            Me.SetSQLString = strSQL & strWHERE
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a link by copying the holiday's details from ms_Holiday. The new key is taken from
    ''' Sy_AutoNumber before the lookup, so it is used up even when nothing gets inserted.
    ''' </summary>
    Public Overloads Sub Insert(ByVal pstrcustomer_index As String, ByVal pstrHoliday_index As String)
        Const METHOD_NAME As String = " "
        Dim strSQL As String = METHOD_NAME

        Try
            Dim objAuto As New Sy_AutoNumber
            Me._Holiday_customer_index = objAuto.getSys_Value("Holiday_customer_index")
            objAuto = Nothing

            ' The holiday must exist and not be deleted; otherwise the lookup returns no rows and
            ' the method ends without inserting or raising an error.
            strSQL = "select * from ms_holiday where Holiday_index='" & Replace(pstrHoliday_index, "'", "''") & "' AND status_id<>-1"
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Dim dtb As New DataTable
            dtb = Me.GetDataTable()
            If dtb.Rows.Count > 0 Then
                ' Only the first matching row is used, and its date, ID, description and remark
                ' become a snapshot in the link row; later edits to ms_Holiday do not reach this
                ' row through this method.
                Dim dr As DataRow = dtb.Rows(0)
                strSQL = " INSERT INTO ms_Holiday_Customer(Holiday_customer_index,customer_index,Holiday_index,add_by,add_date,add_branch,Holiday_date,Holiday_ID,Description,remark) " & _
                         "      VALUES(@Holiday_customer_index,@customer_index,@Holiday_index,@add_by,getdate(),@add_branch,@Holiday_date,@Holiday_ID,@Description,@remark) "

                With Me.SQLServerCommand.Parameters
                    ' The command object is shared by every method of this instance, so earlier
                    ' parameters are cleared before the new ones are added to avoid duplicate
                    ' names.
                    .Clear()
                    .Add("@Holiday_customer_index", SqlDbType.VarChar, 13).Value = Me._Holiday_customer_index
                    .Add("@customer_index", SqlDbType.VarChar, 13).Value = pstrcustomer_index
                    .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = pstrHoliday_index
                    ' The creating user and branch come from W_Module at insert time, while
                    ' add_date is stamped by the server through getdate().
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                    ' The stored date is turned into text here and converted back when SqlClient
                    ' sends it as a SmallDateTime parameter.
                    .Add("@Holiday_date", SqlDbType.SmallDateTime).Value = dr.Item("Holiday_date").ToString
                    .Add("@Holiday_ID", SqlDbType.VarChar, 10).Value = dr.Item("Holiday_ID").ToString
                    .Add("@Description", SqlDbType.VarChar, 100).Value = dr.Item("Description").ToString
                    .Add("@remark", SqlDbType.VarChar, 100).Value = dr.Item("remark").ToString
                End With

                Me.SetSQLString = strSQL
                Me.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NON_QUERY

                Me.connectDB()
                Me.EXEC_Command()
            End If

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a row from the current field values, so Holiday_customer_index, customer_index and
    ''' Holiday_index must be set first; SaveData sets the key and customer but not Holiday_index.
    ''' </summary>
    Public Overloads Sub Insert()
        Const METHOD_NAME As String = " "
        Dim strSQL As String = METHOD_NAME

        Try
            strSQL = " INSERT INTO ms_Holiday_Customer(Holiday_customer_index,customer_index,Holiday_index,Holiday_date,Holiday_ID,Description,remark,str1,str2,str3,str4,str5,float1,float2,float3,float4,float5,add_by,add_date,add_branch) " & _
                     "  VALUES(@Holiday_customer_index,@customer_index,@Holiday_index,@Holiday_date,@Holiday_ID,@Description,@remark,@str1,@str2,@str3,@str4,@str5,@float1,@float2,@float3,@float4,@float5,@add_by,getdate(),@add_branch)"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Holiday_customer_index", SqlDbType.VarChar, 13).Value = Me._Holiday_customer_index
                .Add("@customer_index", SqlDbType.VarChar, 13).Value = Me._customer_index
                .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = Me._Holiday_index
                ' If maps a Nothing date to an empty string so the parameter always carries a
                ' value.
                .Add("@Holiday_date", SqlDbType.VarChar, 50).Value = If(Me._Holiday_date, "")
                .Add("@Holiday_ID", SqlDbType.VarChar, 10).Value = Me._Holiday_ID
                .Add("@Description", SqlDbType.VarChar, 100).Value = Me._Description
                .Add("@remark", SqlDbType.VarChar, 100).Value = Me._Remark
                .Add("@str1", SqlDbType.VarChar, 100).Value = Me._str1
                .Add("@str2", SqlDbType.VarChar, 100).Value = Me._str2
                .Add("@str3", SqlDbType.VarChar, 100).Value = Me._str3
                .Add("@str4", SqlDbType.VarChar, 100).Value = Me._str4
                .Add("@str5", SqlDbType.VarChar, 100).Value = Me._str5
                .Add("@float1", SqlDbType.Float, 15).Value = Me._float1
                .Add("@float2", SqlDbType.Float, 15).Value = Me._float2
                .Add("@float3", SqlDbType.Float, 15).Value = Me._float3
                .Add("@float4", SqlDbType.Float, 15).Value = Me._float4
                .Add("@float5", SqlDbType.Float, 15).Value = Me._float5
                ' Unlike the field-based values, the audit user and branch are taken from
                ' W_Module, not from _add_by and _add_branch.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NON_QUERY

            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    'update 
    Public Shadows Sub Update()
        Const METHOD_NAME As String = " "
        Dim strSQL As String = METHOD_NAME

        Try
            '----------- UPDATE TABLE ms_Holiday_Customer------------
            strSQL = " UPDATE ms_Holiday_Customer" & _
                     " SET " & _
                     "Holiday_customer_index=@Holiday_customer_index, " & _
                     "    customer_index=@customer_index, " & _
                     "    Holiday_index=@Holiday_index, " & _
                     "    add_by=@add_by, " & _
                     "    add_date=@add_date, " & _
                     "    add_branch=@add_branch, " & _
                     "    update_by=@update_by, " & _
                     "    update_date=@update_date, " & _
                     "    update_branch=@update_branch, " & _
                     "    status_id=@status_id " & _
                     "          " & _
                     " WHERE          " & _
                     "Holiday_customer_index = @Holiday_customer_index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' The key parameter serves both the SET list and the WHERE clause, so the key
                ' value itself never changes.
                .Add("@Holiday_customer_index", SqlDbType.VarChar, 13).Value = Me._Holiday_customer_index
                .Add("@customer_index", SqlDbType.VarChar, 13).Value = Me._customer_index
                .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = Me._Holiday_index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = Me._add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = Me._add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by
                ' Both dates are sent as SmallDateTime, which keeps minute precision, so seconds
                ' from the fields are not kept.
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Me._update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = Me._update_branch
                .Add("@status_id", SqlDbType.Int, 10).Value = Me._status_id
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NON_QUERY

            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            ' Clears the cached result, since rows read before an update no longer match the
            ' table.
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Changes only the holiday details of one link and stamps the update user and branch from
    ''' W_Module with server time; customer_index, add_* columns and status_id stay as stored.
    ''' </summary>
    Public Sub UpdateMaster()
        Const METHOD_NAME As String = " "
        Dim strSQL As String = METHOD_NAME

        Try
            '----------- UPDATE TABLE ms_Holiday_Customer------------
            strSQL = " UPDATE ms_Holiday_customer" & _
                     " SET " & _
                     "Holiday_index=@Holiday_index, " & _
                     "    Holiday_date=@Holiday_date, " & _
                     "    Holiday_ID=@Holiday_ID, " & _
                     "    Description=@Description, " & _
                     "    remark=@remark, " & _
                     "    update_by=@update_by, " & _
                     "    update_date=getdate(), " & _
                     "    update_branch=@update_branch " & _
                     "          " & _
                     " WHERE          " & _
                     "Holiday_customer_index = @Holiday_customer_index"


            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Holiday_customer_index", SqlDbType.VarChar, 13).Value = Me._Holiday_customer_index
                .Add("@Holiday_index", SqlDbType.VarChar, 13).Value = Me._Holiday_index
                .Add("@Holiday_date", SqlDbType.VarChar, 50).Value = If(Me._Holiday_date, "")
                .Add("@Holiday_ID", SqlDbType.VarChar, 10).Value = Me._Holiday_ID
                .Add("@Description", SqlDbType.VarChar, 100).Value = Me._Description
                .Add("@remark", SqlDbType.VarChar, 100).Value = Me._Remark
                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NON_QUERY

            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row as deleted by setting status_id to -1 instead of removing it, so it stays in
    ''' the table but drops out of every read here.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE ms_Holiday_Customer SET Status_Id=-1 WHERE Holiday_customer_index=@Holiday_customer_index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' A Nothing key is sent as an empty string, so the UPDATE affects only rows whose
                ' key is empty.
                .Add("@Holiday_customer_index", SqlDbType.VarChar, 13).Value = If(Me._Holiday_customer_index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NON_QUERY

            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when any non-deleted link, for any customer, carries the given Holiday_ID.
    ''' Example: a count of 3 comes back as "3" and returns True, while "0" or an empty result
    ''' returns False.
    ''' </summary>
    Public Overloads Function isChckID(ByVal pstrHoliday_Id As String) As Boolean
        Try
            Dim strSQL = " select count(*) from ms_Holiday_customer where Holiday_Id = @Holiday_Id  and status_id <> -1"
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Holiday_Id", SqlDbType.VarChar, 10).Value = pstrHoliday_Id

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.TEXT
            ' SCALAR_QUERY has the command return the single count value, which GetScalarOutput
            ' then gives as text.
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.SCALAR_QUERY
            Me.connectDB()
            Me.EXEC_Command()
            Me._scalarOutput = Me.GetScalarOutput()

            If Me._scalarOutput.Trim() = "0" Or Me._scalarOutput.Trim() = "" Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Copies the arguments into the fields, then inserts or updates depending on objStatus.
    ''' pstrIndex is used only as the row key for an update; an insert always gets a fresh key from
    ''' Sy_AutoNumber.
    ''' </summary>
    Public Sub SaveData(ByVal pstrCustomer_Index As String, ByVal pstrIndex As String, ByVal pstrID As String, ByVal pstrdate As String, ByVal pstrDes As String, ByVal pstrremark As String)
        Try
            Holiday_ID = pstrID
            Holiday_date = pstrdate
            Description = pstrDes
            Remark = pstrremark
            customer_index = pstrCustomer_Index
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim objAuto As New Sy_AutoNumber
                    ' The key comes from the same counter family as Insert(customer, holiday), but
                    ' the name passed is spelled "Holiday_customer_Index" with a capital I.
                    Me.Holiday_customer_index = objAuto.getSys_Value("Holiday_customer_Index")
                    objAuto = Nothing
                    Me.Insert()

                Case enuOperation_Type.UPDATE
                    Me.Holiday_customer_index = pstrIndex
                    ' UpdateMaster leaves customer_index unchanged, so the pstrCustomer_Index
                    ' assigned above has no effect on an update.
                    Me.UpdateMaster()
            End Select

        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

End Class
