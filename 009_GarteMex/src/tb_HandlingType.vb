' Maps one tb_HandlingType row onto properties and moves it to and from SQL Server through the
' members inherited from DBType_SQLServer. Callers fill the properties, then call Insert, Update
' or Delete. Each of these clears and rebuilds the SQLServerCommand parameter list, sets the SQL
' text, command type and exec type, connects, executes, and disconnects in Finally.
' GetAllAsDataTable runs a SELECT through the data adapter instead and leaves the rows in the
' DataTable property. Delete never removes a row; it sets status_id to -1, and GetAllAsDataTable
' filters on that same -1, so the two stay in step only while both use that value.
Option Strict On
Imports System.Data.SqlClient
Imports WMS_SM_Formula

Public Class tb_HandlingType
    Inherits WMS_SM_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first query. Insert, Update
    ''' and Delete set it to Nothing in their Finally blocks, so after any write it stays Nothing
    ''' until GetAllAsDataTable runs again.
    ''' </summary>
    Private _dataTable As New DataTable

    Private _scalarOutput As String

    '================ Field ======================
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#Region "MEMBER PRIVATE VAIRABLE"
    '=========================================================
    Private _HandlingType_Index As String
    '=========================================================
    Private _Description As String
    '=========================================================
    Private _Str1 As String
    '=========================================================
    Private _Str2 As String
    '=========================================================
    Private _Str3 As String
    '=========================================================
    Private _Str4 As String
    '=========================================================
    Private _Str5 As String
    '=========================================================
    Private _Flo1 As Double
    '=========================================================
    Private _Flo2 As Double
    '=========================================================
    Private _Flo3 As Double
    '=========================================================
    Private _Flo4 As Double
    '=========================================================
    Private _Flo5 As Double
    '=========================================================
    Private _add_by As String
    '=========================================================
    Private _add_date As Date = Now
    '=========================================================
    Private _add_branch As Integer
    '=========================================================
    Private _update_by As String
    '=========================================================
    Private _update_date As Date = Now
    '=========================================================
    Private _update_branch As Integer
    '=========================================================
    Private _status_id As Integer
    '=========================================================

#End Region

    '============================================================================
    Private objStatus As enuOperation_Type
    '===================================================

#Region "MEMBER PUBLIC PROPERTIES (GET-SET VALUES)"

    '=========================================================
    Public Property HandlingType_Index() As String
        Get
            Return Me._HandlingType_Index
        End Get
        Set(ByVal Value As String)
            Me._HandlingType_Index = Value
        End Set
    End Property

    '=========================================================
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal Value As String)
            Me._Description = Value
        End Set
    End Property

    '=========================================================
    Public Property Str1() As String
        Get
            Return Me._Str1
        End Get
        Set(ByVal Value As String)
            Me._Str1 = Value
        End Set
    End Property

    '=========================================================
    Public Property Str2() As String
        Get
            Return Me._Str2
        End Get
        Set(ByVal Value As String)
            Me._Str2 = Value
        End Set
    End Property

    '=========================================================
    Public Property Str3() As String
        Get
            Return Me._Str3
        End Get
        Set(ByVal Value As String)
            Me._Str3 = Value
        End Set
    End Property

    '=========================================================
    Public Property Str4() As String
        Get
            Return Me._Str4
        End Get
        Set(ByVal Value As String)
            Me._Str4 = Value
        End Set
    End Property

    '=========================================================
    Public Property Str5() As String
        Get
            Return Me._Str5
        End Get
        Set(ByVal Value As String)
            Me._Str5 = Value
        End Set
    End Property

    '=========================================================
    Public Property Flo1() As Double
        Get
            Return Me._Flo1
        End Get
        Set(ByVal Value As Double)
            Me._Flo1 = Value
        End Set
    End Property

    '=========================================================
    Public Property Flo2() As Double
        Get
            Return Me._Flo2
        End Get
        Set(ByVal Value As Double)
            Me._Flo2 = Value
        End Set
    End Property

    '=========================================================
    Public Property Flo3() As Double
        Get
            Return Me._Flo3
        End Get
        Set(ByVal Value As Double)
            Me._Flo3 = Value
        End Set
    End Property

    '=========================================================
    Public Property Flo4() As Double
        Get
            Return Me._Flo4
        End Get
        Set(ByVal Value As Double)
            Me._Flo4 = Value
        End Set
    End Property

    '=========================================================
    Public Property Flo5() As Double
        Get
            Return Me._Flo5
        End Get
        Set(ByVal Value As Double)
            Me._Flo5 = Value
        End Set
    End Property

    '=========================================================
    Public Property add_by() As String
        Get
            Return Me._add_by
        End Get
        Set(ByVal Value As String)
            Me._add_by = Value
        End Set
    End Property

    '=========================================================
    Public Property add_date() As Date
        Get
            ' The field initializer sets this to Now when the object is built. Insert and Update
            ' therefore send the construction time unless a caller sets a value first.
            Return Me._add_date
        End Get
        Set(ByVal Value As Date)
            Me._add_date = Value
        End Set
    End Property

    '=========================================================
    Public Property add_branch() As Integer
        Get
            Return Me._add_branch
        End Get
        Set(ByVal Value As Integer)
            Me._add_branch = Value
        End Set
    End Property

    '=========================================================
    Public Property update_by() As String
        Get
            Return Me._update_by
        End Get
        Set(ByVal Value As String)
            Me._update_by = Value
        End Set
    End Property

    '=========================================================
    Public Property update_date() As Date
        Get
            ' Like add_date, this defaults to the construction time and is sent unchanged by
            ' Insert and Update. Nothing in this class refreshes it at write time.
            Return Me._update_date
        End Get
        Set(ByVal Value As Date)
            Me._update_date = Value
        End Set
    End Property

    '=========================================================
    Public Property update_branch() As Integer
        Get
            Return Me._update_branch
        End Get
        Set(ByVal Value As Integer)
            Me._update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Delete writes -1 to this column directly, without going through this property. Setting -1
    ''' here and calling Insert or Update also hides the row from GetAllAsDataTable.
    ''' </summary>
    Public Property status_id() As Integer
        Get
            Return Me._status_id
        End Get
        Set(ByVal Value As Integer)
            Me._status_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the table reference held in _dataTable. That is the result of the last
    ''' GetAllAsDataTable call, the initial empty table, or Nothing after any Insert, Update or
    ''' Delete.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return Me._dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return Me._scalarOutput
        End Get
    End Property

#End Region




    '================== Function Execute =========================

#Region "MEMBER METHOD AND FUNCTION"

    '==============
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Stores the caller's chosen operation in objStatus. The parameterless constructor leaves
    ''' objStatus at ADDNEW, because an Integer-based enum field defaults to 0.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub

    '=========================================================
    Public Sub GetAllAsDataTable()
        Dim SQLstr As String = " "
        Try
            ' Rows that Delete marked with -1 are excluded. Rows whose status_id is NULL are
            ' excluded too, because NULL <> -1 does not evaluate to true in SQL.
            SQLstr = " SELECT     *  FROM tb_HandlingType  WHERE    status_id <> -1 "

            ' The SQL text goes to the base class first, then the connection is opened, the
            ' adapter query runs, and the filled table is copied in. If any step throws,
            ' _dataTable keeps its previous value, because the assignment is skipped.
            SetSQLString = SQLstr
            connectDB()
            EXEC_DataAdapter()
            Me._dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure alike, so the connection opened by connectDB is
            ' closed even when the query throws.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Sends all nineteen properties as parameters, so callers should set every one they care about
    ''' first. Str1–Str5, add_by and update_by become NULL when left as Nothing. HandlingType_Index
    ''' and Description are passed as-is, with no DBNull mapping. Unset Double and Integer fields go
    ''' out as 0.
    ''' </summary>
    Public Sub Insert()
        Dim SQlstr As String = " "
        Try

            SQlstr = " INSERT INTO tb_HandlingType(HandlingType_Index,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id)       VALUES(@HandlingType_Index,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            With SQLServerCommand.Parameters
                ' Clearing first matters because the command belongs to the base class and
                ' persists between calls. Calling Insert after Update on the same object would
                ' otherwise send every parameter name twice.
                .Clear()
                ' The sizes bound what is sent. SqlClient truncates a longer string to the
                ' declared size, so a 14-character index against VarChar 13 arrives as its first
                ' 13 characters.
                .Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = Me._HandlingType_Index
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = Me._Description
                ' If(CObj(x), DBNull.Value) turns a Nothing string into DBNull, so the column
                ' receives NULL. An empty string is not Nothing and is stored as ''.
                .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = If(CObj(Me._Str1), DBNull.Value)
                .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = If(CObj(Me._Str2), DBNull.Value)
                .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = If(CObj(Me._Str3), DBNull.Value)
                .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = If(CObj(Me._Str4), DBNull.Value)
                .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = If(CObj(Me._Str5), DBNull.Value)
                ' A Double cannot be Nothing, so an unset Flo value is stored as 0, never as NULL.
                .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = Me._Flo1
                .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = Me._Flo2
                .Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = Me._Flo3
                .Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = Me._Flo4
                .Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = Me._Flo5
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = If(CObj(Me._add_by), DBNull.Value)
                ' SmallDateTime keeps minutes only, so the seconds in _add_date are rounded off
                ' when stored.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = Me._add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = Me._add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = If(CObj(Me._update_by), DBNull.Value)
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = Me._update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = Me._update_branch
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = Me._status_id
            End With

            SetSQLString = SQlstr
            ' Text command type and EXEC.Other are set before connectDB and EXEC_Command. Update
            ' and Delete use this same sequence.
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Other
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Drops any table left by GetAllAsDataTable, so DataTable returns Nothing after a
            ' write whether the write succeeded or threw.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Matches the row by HandlingType_Index and rewrites every column, including add_by, add_date
    ''' and add_branch. A caller that only means to edit must load those values into the properties
    ''' first, or they are overwritten. For example, add_date would take the construction time of
    ''' this object.
    ''' </summary>
    Public Sub Update()
        Dim SQLstr As String = " "
        Try

            ' The SET list assigns HandlingType_Index from the same parameter the WHERE clause
            ' matches on. The key is therefore rewritten with its own value and cannot be changed
            ' through this method.
            SQLstr = " UPDATE tb_HandlingType SET HandlingType_Index=@HandlingType_Index, " & " " & _
             "   Description=@Description, " & " " & _
             "   Str1=@Str1, " & " " & _
             "   Str2=@Str2, " & " " & _
             "   Str3=@Str3, " & " " & _
             "   Str4=@Str4, " & " " & _
             "   Str5=@Str5, " & " " & _
             "   Flo1=@Flo1, " & " " & _
             "   Flo2=@Flo2, " & " " & _
             "   Flo3=@Flo3, " & " " & _
             "   Flo4=@Flo4, " & " " & _
             "   Flo5=@Flo5, " & " " & _
             "   add_by=@add_by, " & " " & _
             "   add_date=@add_date, " & " " & _
             "   add_branch=@add_branch, " & " " & _
             "   update_by=@update_by, " & " " & _
             "   update_date=@update_date, " & " " & _
             "   update_branch=@update_branch, " & " " & _
             "   status_id=@status_id            WHERE          HandlingType_Index = @HandlingType_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Only one @HandlingType_Index parameter is added; the statement uses it both in
                ' SET and in WHERE.
                .Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = Me._HandlingType_Index
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = Me._Description
                .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = If(CObj(Me._Str1), DBNull.Value)
                .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = If(CObj(Me._Str2), DBNull.Value)
                .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = If(CObj(Me._Str3), DBNull.Value)
                .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = If(CObj(Me._Str4), DBNull.Value)
                .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = If(CObj(Me._Str5), DBNull.Value)
                .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = Me._Flo1
                .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = Me._Flo2
                .Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = Me._Flo3
                .Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = Me._Flo4
                .Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = Me._Flo5
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = If(CObj(Me._add_by), DBNull.Value)
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = Me._add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = Me._add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = If(CObj(Me._update_by), DBNull.Value)
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = Me._update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = Me._update_branch
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = Me._status_id
            End With

            SetSQLString = SQLstr
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Other
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks rather than removes the row. Only Status_Id changes, to -1, for the row matching
    ''' HandlingType_Index, so the row stays in the table but no longer appears in
    ''' GetAllAsDataTable. Only HandlingType_Index has to be set beforehand.
    ''' </summary>
    Public Sub Delete()
        Dim sqlstr As String = ""
        Try
            sqlstr = " UPDATE tb_HandlingType SET Status_Id=-1 WHERE HandlingType_Index=@HandlingType_Index"
            With SQLServerCommand.Parameters
                ' Clear removes the nineteen parameters a previous Insert or Update on this object
                ' left behind, since this statement names only one.
                .Clear()
                .Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = Me._HandlingType_Index
            End With
            SetSQLString = sqlstr
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Other
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' As with the other writes, any earlier query result is discarded here.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

#End Region

End Class
