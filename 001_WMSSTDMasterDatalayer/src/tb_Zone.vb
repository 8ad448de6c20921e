' Maps three link tables, one class per table, that attach packages, product types and SKUs to a
' zone; each class runs its SQL through the inherited SQL Server helper. Every database method
' builds its SQL text, hands it to SetSQLString, calls connectDB, executes, and calls disconnectDB
' in Finally so the connection is released even on error. Writes also clear and refill the
' inherited SQLServerCommand parameters and set the command and execution types first. Reads leave
' their result in the DataTable property, and writes set that table to Nothing. Callers fill the
' row properties before Insert or Update. Insert always takes a fresh key from Sy_AutoNumber,
' Delete only marks a row with Status_Id -1, and DeleteAll physically removes rows by zone.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
#Region "Zone_Package"
''' <summary>
''' One instance stands for a single tb_Zone_Package row through its properties and also runs the
''' reads, so each read replaces whatever DataTable an earlier call left behind.
''' </summary>
Public Class tb_Zone_Package : Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the result of the last read. Insert, Update, Delete and DeleteAll set it to Nothing in
    ''' Finally, so DataTable must be read before the next write on the same instance.
    ''' </summary>
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    ''' <summary>
    ''' Row key. Insert overwrites it with a newly generated value that the caller can read back
    ''' afterwards, and Update and Delete use it to find the row.
    ''' </summary>
    Private _Zone_Package_Index As String
    Private _Zone_Index As String
    Private _Package_Index As String
    Private _add_by As String
    ''' <summary>
    ''' Defaults to DateTime.MinValue. It is sent as SmallDateTime, whose range starts at
    ''' 1900-01-01, so it must be given a date in that range before Insert or Update.
    ''' </summary>
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer

#Region "method"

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

    Public Property Zone_Package_Index() As String
        Get
            Return _Zone_Package_Index
        End Get
        Set(value As String)
            _Zone_Package_Index = value
        End Set
    End Property

    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(value As String)
            _Zone_Index = value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(value As DateTime)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(value As DateTime)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(value As Integer)
            _update_branch = value
        End Set
    End Property

    ''' <summary>
    ''' Loads every column of the rows whose status_id is 0, which leaves out rows that Delete has
    ''' marked with -1. disconnectDB runs in Finally whether or not the fill succeeds.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
       
        Try
            strSQL = " SELECT     *  FROM tb_Zone_Package  WHERE    status_id = 0 "

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' StrAnd is appended right after "WHERE 1=1", so it must start with AND, for example " AND
    ''' ZP.Zone_Index = ..." to list one zone's packages. It may use the aliases ZP and P. An empty
    ''' string returns every linked package, and no status filter applies, so rows marked with -1
    ''' still appear.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd)
        Dim strSQL As String = " "
       
        Try
            strSQL = " SELECT P.Package_Index,P.Package_Id,P.Description "
            strSQL &= " FROM tb_Zone_Package ZP INNER JOIN ms_Package P ON"
            strSQL &= " ZP.Package_Index = P.Package_Index"
            strSQL &= " WHERE     1=1 "
            Me.SetSQLString = strSQL + StrAnd
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try

    End Sub


    ''' <summary>
    ''' Binds the current property values after replacing the key, so every other property must be
    ''' set beforehand. A string property left as Nothing gives a parameter with no value, which SQL
    ''' Server rejects as not supplied.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
       
        Try
            strSQL = " INSERT INTO tb_Zone_Package(Zone_Package_Index,Zone_Index,Package_Index" & _
             ",add_by,add_date,add_branch,update_by,update_date,update_branch)       VALUES(@Zone_Package_Index," & _
             "@Zone_Index,@Package_Index" & _
             ",@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"


            'Auto Number By Class 16 03 50
            Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber

            ' The key always comes from Sy_AutoNumber, so any Zone_Package_Index the caller set
            ' before Insert is discarded.
            _Zone_Package_Index = objAutoNumber.getSys_Value("Zone_Package_Index")
            objAutoNumber = Nothing

            With Me.SQLServerCommand.Parameters
                ' SQLServerCommand belongs to the instance and keeps the parameters of the
                ' previous call, so Clear must run first or names such as @Zone_Index would be
                ' added twice.
                .Clear()
                ' A VarChar parameter of size 13 sends at most 13 characters of its value.
                .Add("@Zone_Package_Index", SqlDbType.VarChar, 13).Value = _Zone_Package_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime keeps only whole minutes, so the seconds of add_date are rounded
                ' when stored.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch

            End With

            ' The base class reads these three settings when EXEC_Command runs, so they must be
            ' set before it. connectDB opens the connection that the command runs on.
            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the table here leaves DataTable as Nothing after every write, whether it
            ' succeeded or threw.
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every column, add_by, add_date and add_branch included, with the current
    ''' properties. A caller editing a row must therefore load all of them first, not just the
    ''' changed ones.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
      
        Try
            ' The key appears in both SET and WHERE through one parameter, so the row keeps its
            ' key. A key that matches no row makes the statement change nothing.
            strSQL = " UPDATE tb_Zone_Package SET Zone_Package_Index=@Zone_Package_Index," & _
    "     Zone_Index=@Zone_Index," & _
    "     Package_Index=@Package_Index," & _
    "     add_by=@add_by," & _
    "     add_date=@add_date," & _
    "     add_branch=@add_branch," & _
    "     update_by=@update_by," & _
    "     update_date=@update_date," & _
    "     update_branch=@update_branch" & _
           "            WHERE          Zone_Package_Index = @Zone_Package_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Package_Index", SqlDbType.VarChar, 13).Value = _Zone_Package_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch

            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Soft delete: Status_Id becomes -1 and the row stays. The parameterless GetAllAsDataTable
    ''' then stops returning it, while the joined overload still does.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        
        Try


            strSQL = " UPDATE tb_Zone_Package SET Status_Id=-1 WHERE Zone_Package_Index=@Zone_Package_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' If turns a Nothing key into an empty string, so the parameter always has a
                ' value. With no size given, the parameter length follows the value.
                .Add("@Zone_Package_Index", SqlDbType.VarChar).Value = If(_Zone_Package_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Physically deletes every tb_Zone_Package row for the given zone, including rows already
    ''' marked with Status_Id -1. A Nothing zone index is sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""

        Try
            strSQL = " Delete tb_Zone_Package"

            strSQL &= " WHERE Zone_Index = @Zone_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar).Value = If(ZoneIndex, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub
#End Region

End Class
#End Region

#Region "Zone_ProductType"
''' <summary>
''' Same pattern as tb_Zone_Package, applied to the zone and product type links stored in
''' tb_Zone_ProductType.
''' </summary>
Public Class tb_Zone_ProductType : Inherits WMS_STD_Formula.DBType_SQLServer
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    ''' <summary>
    ''' Key generated by Insert and used in the WHERE clauses of Update and Delete.
    ''' </summary>
    Private _Zone_ProductType_Index As String
    Private _Zone_Index As String
    Private _ProductType_Index As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer

#Region "method"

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

    Public Property Zone_ProductType_Index() As String
        Get
            Return _Zone_ProductType_Index
        End Get
        Set(value As String)
            _Zone_ProductType_Index = value
        End Set
    End Property

    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(value As String)
            _Zone_Index = value
        End Set
    End Property

    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(value As String)
            _ProductType_Index = value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(value As DateTime)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(value As DateTime)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(value As Integer)
            _update_branch = value
        End Set
    End Property

    ''' <summary>
    ''' Returns all columns of the tb_Zone_ProductType rows that are not marked deleted, that is,
    ''' status_id 0.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
       
        Try
            strSQL = " SELECT     *  FROM tb_Zone_ProductType  WHERE    status_id = 0 "

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try

    End Sub
    ''' <summary>
    ''' Joins the links to ms_ProductType and returns ProductType_Index, ProductType_Id and
    ''' Description for each linked type. StrAnd follows "WHERE 1=1", must begin with AND, and may
    ''' reference the aliases ZP and PT, for example " AND ZP.Zone_Index = ...".
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd As String)
        Dim strSQL As String = " "
        
        Try
            strSQL = " SELECT PT.ProductType_Index,PT.ProductType_Id,PT.Description"
            strSQL &= " FROM tb_Zone_ProductType  ZP INNER JOIN ms_ProductType PT ON"
            strSQL &= " ZP.ProductType_Index = PT.ProductType_Index"
            strSQL &= " WHERE     1=1 "
            Me.SetSQLString = strSQL + StrAnd
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try


    End Sub


    Public Sub Insert()
        Dim strSQL As String = " "
       
        Try
            strSQL = " INSERT INTO tb_Zone_ProductType(Zone_ProductType_Index,Zone_Index,ProductType_Index" & _
             ",add_by,add_date,add_branch,update_by,update_date,update_branch)       VALUES(@Zone_ProductType_Index," & _
             "@Zone_Index,@ProductType_Index" & _
             ",@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch)"


            'Auto Number By Class 16 03 50
            Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber

            ' Takes the next value of the Zone_ProductType_Index counter, replacing any key the
            ' caller set.
            _Zone_ProductType_Index = objAutoNumber.getSys_Value("Zone_ProductType_Index")
            objAutoNumber = Nothing

            With Me.SQLServerCommand.Parameters
                ' Cleared first because the inherited command keeps its parameters between calls.
                .Clear()
                .Add("@Zone_ProductType_Index", SqlDbType.VarChar, 13).Value = _Zone_ProductType_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _ProductType_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch

            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Rewrites all nine columns from the properties, so add_* values that were never loaded would
    ''' overwrite the stored ones.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
       
        Try
            strSQL = " UPDATE tb_Zone_ProductType SET Zone_ProductType_Index=@Zone_ProductType_Index," & _
    "     Zone_Index=@Zone_Index," & _
    "     ProductType_Index=@ProductType_Index," & _
    "     add_by=@add_by," & _
    "     add_date=@add_date," & _
    "     add_branch=@add_branch," & _
    "     update_by=@update_by," & _
    "     update_date=@update_date," & _
    "     update_branch=@update_branch" & _
           "            WHERE          Zone_ProductType_Index = @Zone_ProductType_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_ProductType_Index", SqlDbType.VarChar, 13).Value = _Zone_ProductType_Index
                .Add("@Zone_Index", SqlDbType.VarChar, 13).Value = _Zone_Index
                .Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = _ProductType_Index
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch

            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try

    End Sub

    Public Sub Delete()
        Dim strSQL As String = ""
        
        Try


            ' Soft delete through Status_Id -1. The row still exists for the joined query and for
            ' DeleteAll.
            strSQL = " UPDATE tb_Zone_ProductType SET Status_Id=-1 WHERE Zone_ProductType_Index=@Zone_ProductType_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_ProductType_Index", SqlDbType.VarChar).Value = If(_Zone_ProductType_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Hard delete of all product type links of the zone, whatever their status.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""

        Try
            strSQL = " Delete tb_Zone_ProductType"

            strSQL &= " WHERE Zone_Index = @Zone_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar).Value = If(ZoneIndex, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub
#End Region

End Class
#End Region

#Region "Zone_SKU"
''' <summary>
''' Zone and SKU links in tb_Zone_SKU. Besides the common columns it writes an isAll bit, and it
''' adds a DeleteAll overload that can target any table keyed by Zone_Index.
''' </summary>
Public Class tb_Zone_SKU : Inherits WMS_STD_Formula.DBType_SQLServer
    Dim _dataTable As New DataTable
    Dim _scalarOutput As String

    Private _Zone_SKU_Index As String
    Private _Zone_Index As String
    Private _SKU_Index As String
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    ''' <summary>
    ''' Starts as False and is written to the isAll bit column by both Insert and Update.
    ''' </summary>
    Private _isAll As Boolean = False
    Private _seq As String
#Region "method"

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

    Public Property Zone_SKU_Index() As String
        Get
            Return _Zone_SKU_Index
        End Get
        Set(value As String)
            _Zone_SKU_Index = value
        End Set
    End Property

    Public Property Zone_Index() As String
        Get
            Return _Zone_Index
        End Get
        Set(value As String)
            _Zone_Index = value
        End Set
    End Property

    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(value As String)
            _SKU_Index = value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(value As DateTime)
            _add_date = value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(value As String)
            _update_by = value
        End Set
    End Property

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(value As DateTime)
            _update_date = value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property isAll() As Boolean
        Get
            Return _isAll
        End Get
        Set(value As Boolean)
            _isAll = value
        End Set
    End Property
    Public Property Seq() As String
        Get
            Return _seq
        End Get
        Set(value As String)
            _seq = value
        End Set
    End Property

    ''' <summary>
    ''' Returns all columns of the tb_Zone_SKU rows with status_id 0.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
       
        Try
            strSQL = " SELECT     *  FROM tb_Zone_SKU  WHERE    status_id = 0 "

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Joins to ms_Sku through the aliases ZD and DT and returns Sku_Index, Sku_Id and Str1. StrAnd
    ''' follows "WHERE 1=1" and must begin with AND.
    ''' </summary>
    Public Sub GetAllAsDataTable(ByVal StrAnd As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT DT.Sku_Index,DT.Sku_Id,DT.Str1"
            strSQL &= " FROM tb_Zone_SKU ZD INNER JOIN ms_Sku DT ON"
            strSQL &= " ZD.Sku_Index = DT.Sku_Index"
            strSQL &= " WHERE     1=1 "
            Me.SetSQLString = strSQL + StrAnd
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try


    End Sub


    Public Sub Insert()
        Dim strSQL As String = " "

        Try
            strSQL = " INSERT INTO tb_Zone_SKU(Zone_SKU_Index,Zone_Index,SKU_Index" & _
             ",add_by,add_date,add_branch,update_by,update_date,update_branch,isAll)       VALUES(@Zone_SKU_Index," & _
             "@Zone_Index,@SKU_Index" & _
             ",@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@isAll)"


            'Auto Number By Class 16 03 50
            Dim objAutoNumber As New WMS_STD_Formula.Sy_AutoNumber

            ' Requests the next value of the counter named "Zone_Sku_Index". The generated value
            ' replaces any key the caller set.
            _Zone_SKU_Index = objAutoNumber.getSys_Value("Zone_Sku_Index")
            objAutoNumber = Nothing

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' Explicit SqlParameter objects give the same name, type and size as the Add
                ' overload used in the other classes. Add returns the parameter, so its Value is
                ' set inline.
                .Add(New SqlParameter("@Zone_SKU_Index", SqlDbType.VarChar, 13)).Value = _Zone_SKU_Index
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                .Add(New SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                ' Bit parameter: True is stored as 1 and False as 0.
                .Add(New SqlParameter("@isAll", SqlDbType.Bit, 1)).Value = _isAll
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try

    End Sub

    ''' <summary>
    ''' Rewrites all ten columns, isAll included, so _isAll must hold the stored value before Update
    ''' or the flag falls back to its default False.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "

        Try
            strSQL = " UPDATE tb_Zone_SKU SET Zone_SKU_Index=@Zone_SKU_Index," & _
    "     Zone_Index=@Zone_Index," & _
    "     SKU_Index=@SKU_Index," & _
    "     add_by=@add_by," & _
    "     add_date=@add_date," & _
    "     add_branch=@add_branch," & _
    "     update_by=@update_by," & _
    "     update_date=@update_date," & _
    "     update_branch=@update_branch," & _
    "     isAll=@isAll" & _
           "            WHERE          Zone_SKU_Index = @Zone_SKU_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@Zone_SKU_Index", SqlDbType.VarChar, 13)).Value = _Zone_SKU_Index
                .Add(New SqlParameter("@Zone_Index", SqlDbType.VarChar, 13)).Value = _Zone_Index
                .Add(New SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@isAll", SqlDbType.Bit, 1)).Value = _isAll
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try

    End Sub

    Public Sub Delete()
        Dim strSQL As String = ""

        Try


            ' Soft delete as in the other classes: Status_Id becomes -1 and the row stays.
            strSQL = " UPDATE tb_Zone_SKU SET Status_Id=-1 WHERE Zone_SKU_Index=@Zone_SKU_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_SKU_Index", SqlDbType.VarChar).Value = If(_Zone_SKU_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Hard delete of every SKU link of the zone, with Nothing sent as an empty string.
    ''' </summary>
    Public Sub DeleteAll(ByVal ZoneIndex As String)
        Dim strSQL As String = ""

        Try
            strSQL = " Delete tb_Zone_SKU"

            strSQL &= " WHERE Zone_Index = @Zone_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar).Value = If(ZoneIndex, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Deletes the rows of the table named by Zone_Table for the zone, or, when ZoneTable_Index is
    ''' given, only the rows whose field_Index column equals it. For example, ("tb_Zone_Package",
    ''' "Package_Index", key, zone) removes one package link, while ("tb_Zone_SKU", "SKU_Index", "",
    ''' zone) removes every SKU link of the zone.
    ''' </summary>
    Public Sub DeleteAll(ByVal Zone_Table As String, _
                     ByVal field_Index As String, _
                     ByVal ZoneTable_Index As String, _
                     ByVal Zone_Index As String)
        Dim strSQL As String = ""

        Try
            ' Table and column names cannot be SQL parameters, so they are joined into the text
            ' and only the values go through parameters.
            strSQL = " Delete " & Zone_Table
            strSQL &= " WHERE Zone_Index = @Zone_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add("@Zone_Index", SqlDbType.VarChar).Value = If(Zone_Index, "")
            End With
            ' VB compares a Nothing string as equal to "", so Nothing and "" both skip the extra
            ' condition and the whole zone's rows are deleted.
            If ZoneTable_Index <> "" Then
                strSQL &= " AND " & field_Index & " = @ZoneTable_Index"
                ' Added after the Clear above, so the command carries both @Zone_Index and
                ' @ZoneTable_Index.
                Me.SQLServerCommand.Parameters.Add("@ZoneTable_Index", SqlDbType.VarChar).Value = ZoneTable_Index
            End If
            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.dbCMD_Text
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.dbExecNoQuery
            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
#End Region

End Class
#End Region
