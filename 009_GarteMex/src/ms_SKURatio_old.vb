' Reads and writes ms_SKURatio rows linking an SKU to a package with a ratio, using the
' connection, command and adapter helpers inherited from DBType_SQLServer. The search and select
' methods build SELECT text with quote-doubled values, fill _dataTable through the adapter and
' close the connection in Finally. SaveData follows the operation type fixed in the constructor:
' ADDNEW draws a key from Sy_AutoNumber, refuses an active duplicate and inserts, while UPDATE
' rewrites by key. Each write and the duplicate check clear the shared SQLServerCommand parameters
' first, and status_id -1 marks a removed row that every read here leaves out.
Imports System.Data.SqlClient
Imports System.Data
Imports WMS_SM_Formula

Public Class ms_SKURatio_Old
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Fixed per instance; only ADDNEW and UPDATE lead SaveData to the database, and any other
    ''' value makes it return False.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        Null = 4
    End Enum
    ''' <summary>
    ''' Holds the table from the most recent read; it is empty until a search runs and is replaced
    ''' wholesale by each one.
    ''' </summary>
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Text of the count returned by the last isExistID call.
    ''' </summary>
    Dim _scalarOutput As String
    'Write Property Value
    Private _skuratio_Index As String
    Private _sku_Index As String
    Private _package_Index As String
    ''' <summary>
    ''' Double, while SaveData takes the ratio as a string and converts it when storing.
    ''' </summary>
    Private _ratio As Double
    ''' <summary>
    ''' The insert and update statements ignore these audit fields, taking user and branch from
    ''' W_Module and the time from getdate().
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    'Get Property Value
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    'Get Property Value
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property SkuRatio_Index As String
        Get
            Return _skuratio_Index
        End Get
        Set(ByVal Value As String)
            _skuratio_Index = Value
        End Set
    End Property
    Public Property Sku_Index As String
        Get
            Return _sku_Index
        End Get
        Set(ByVal Value As String)
            _sku_Index = Value
        End Set
    End Property

    Public Property Package_Index As String
        Get
            Return _package_Index
        End Get
        Set(ByVal Value As String)
            _package_Index = Value
        End Set
    End Property

    Public Property Ratio As Double
        Get
            Return _ratio
        End Get
        Set(ByVal Value As Double)
            _ratio = Value
        End Set
    End Property
    Public Property Add_by As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property Add_date As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Update_by As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property Update_date As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property Update_branch As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigned only in the constructor and read by SaveData to choose between insert and update.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' The SKU index to match arrives in ColumnName; empty text returns all active ratios with
    ''' package descriptions. A quote inside the value is doubled, so A'1 is written as 'A''1'.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strCols As String = ""
        Dim strWhere As String = ""

        Try
            '--- Set SELECT Columns ---'
            If ColumnName = "" Then
                ' Comma join plus WHERE equality behaves as an inner join, dropping ratios whose
                ' package row is absent.
                strCols = "select *, package.description"
                strCols = strCols & " from ms_skuratio ratio,ms_package package"
                strCols = strCols & " where(Ratio.package_index = package.package_index) and ratio.status_id != -1"
            Else
                strCols = "select *, package.description"
                strCols = strCols & " from ms_skuratio ratio,ms_package package"
                strCols = strCols & " where(Ratio.package_index = package.package_index)"
                strCols = strCols & " and Ratio.sku_Index ='" & Replace(ColumnName, "'", "''") & "' and ratio.status_id != -1"
            End If
            SetSQLString = strCols & strWhere
            ' The statement must be set before connecting; the connection is closed in Finally
            ' whether or not the adapter succeeds, and errors are rethrown.
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Returns ratios with the SKU's own package as package_main through a second ms_Package alias,
    ''' leaving out status -1 and 2; item packages are not filtered in either branch.
    ''' </summary>
    Public Sub SearchData2_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strCols As String = ""
        Dim strWhere As String = ""

        Try
            '--- Set SELECT Columns ---'
            If ColumnName = "" Then
                strCols = "SELECT     *, ms_Package_1.Description AS package_main"
                strCols = strCols & " FROM         dbo.ms_SKURatio ratio INNER JOIN"
                strCols = strCols & "      dbo.ms_Package package ON ratio.Package_Index = package.Package_Index INNER JOIN"
                strCols = strCols & "      dbo.ms_SKU ON ratio.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
                strCols = strCols & "      dbo.ms_Package ms_Package_1 ON dbo.ms_SKU.Package_Index = ms_Package_1.Package_Index"
                ' The join condition is repeated in WHERE, so only the two status tests narrow the
                ' result.
                strCols = strCols & " where(Ratio.package_index = package.package_index) and ratio.status_id != -1 and ratio.status_id != 2"

            Else
                strCols = "SELECT     *, ms_Package_1.Description AS package_main"
                strCols = strCols & " FROM         dbo.ms_SKURatio ratio INNER JOIN"
                strCols = strCols & "      dbo.ms_Package package ON ratio.Package_Index = package.Package_Index INNER JOIN"
                strCols = strCols & "      dbo.ms_SKU ON ratio.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
                strCols = strCols & "      dbo.ms_Package ms_Package_1 ON dbo.ms_SKU.Package_Index = ms_Package_1.Package_Index"
                ' No WHERE exists in this branch; the SKU and status tests join the ON clause of
                ' the ms_Package_1 join, and since all joins are INNER they filter the same way a
                ' WHERE would. The row for the SKU's own package is kept here.
                strCols = strCols & " and Ratio.sku_Index ='" & Replace(ColumnName, "'", "''") & "' and ratio.status_id != -1 and ratio.status_id != 2"
            End If
            SetSQLString = strCols & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Selects the active rows of one SKU straight from ms_SKURatio, with no package columns.
    ''' </summary>
    Public Sub SelectData_For_Sku(ByVal pFilterValue As String)
        Try
            Dim strCols As String = " SELECT     *    FROM       ms_SKURatio "
            Dim strWhere As String = ""

            strWhere = strWhere & " WHERE  ms_SKURatio.sku_Index = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString = strCols & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Restricts the SKU lookup to one package as well; both values have quotes doubled before
    ''' embedding.
    ''' </summary>
    Public Sub SelectData_ByPackage(ByVal sku_index As String, ByVal package_index As String)

        Try
            Dim strCols As String = " SELECT     *    FROM       ms_SKURatio "
            Dim strWhere As String = ""

            strWhere = strWhere & " WHERE  ms_SKURatio.sku_Index = '" & Replace(sku_index, "'", "''") & "' and status_id != -1"

            strWhere = strWhere & " and Package_Index = '" & Replace(package_index, "'", "''") & "'"
            SetSQLString = strCols & strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the row from the fields, with add_date set by the server and user and branch read from
    ''' W_Module. True follows a successful run; failures are rethrown, so False is never returned
    ''' from here.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strCols As String
        Try
            strCols = " insert into ms_SKURatio (skuratio_Index,sku_Index,package_Index,ratio,add_by,add_date,add_branch) "
            strCols = strCols & " values (@skuratio_Index,@sku_Index,@package_Index ,@ratio,@add_by,getdate(),@add_branch)"

            strCols = strCols

            With SQLServerCommand
                ' All methods share SQLServerCommand, so leftover parameters from the previous
                ' call are removed first.
                .Parameters.Clear()
                .Parameters.Add("@skuratio_Index", SqlDbType.VarChar, 30).Value = _skuratio_Index
                .Parameters.Add("@sku_Index", SqlDbType.VarChar, 30).Value = _sku_Index
                .Parameters.Add("@package_Index", SqlDbType.VarChar, 30).Value = _package_Index
                .Parameters.Add("@ratio", SqlDbType.Float, 8).Value = _ratio

                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID

            End With

            SetSQLString = strCols
            ' Resetting the type and mode matters because isExistID leaves the shared command in
            ' Scalar mode.
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()

            Insert_Master = True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strCols = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Updates the row keyed by _skuratio_Index with new package, ratio and SKU plus update user,
    ''' branch and server time. Affected rows are not counted, so a missing key still yields True.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strCols As String
        Try
            strCols = "update ms_SKURatio "
            strCols = strCols & " Set package_Index=@package_Index"
            strCols = strCols & " ,ratio=@ratio"
            strCols = strCols & " ,sku_Index = @sku_Index"
            strCols = strCols & " ,Update_by = @Update_by"
            strCols = strCols & " ,update_date=getdate() "
            strCols = strCols & " ,update_branch= @update_branch "
            strCols = strCols & " WHERE skuratio_Index=@skuratio_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@skuratio_Index", SqlDbType.VarChar, 30).Value = _skuratio_Index
                .Parameters.Add("@package_Index", SqlDbType.VarChar, 30).Value = _package_Index
                .Parameters.Add("@sku_Index", SqlDbType.VarChar, 30).Value = _sku_Index
                .Parameters.Add("@ratio", SqlDbType.Float, 8).Value = _ratio
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString = strCols
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()

            Update_Master = True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strCols = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Deletes one row outright by the key argument; the SkuRatio_Index property plays no part.
    ''' </summary>
    Public Function Delete_Master(ByVal skuratio_Index As String) As Boolean
        Dim strCols As String
        _sku_Index = Me.Sku_Index
        Try
            strCols = " Delete   From ms_SKURatio "
            strCols = strCols & " WHERE skuratio_Index=@skuratio_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@skuratio_Index", SqlDbType.VarChar, 30).Value = skuratio_Index
            End With

            SetSQLString = strCols
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()


            Delete_Master = True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strCols = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Marks all ratios of an SKU with status_id -1 instead of deleting them, which removes them
    ''' from every filtered read and from the duplicate check, so the pair can be inserted again.
    ''' </summary>
    Public Function Delete_AllRatio(ByVal sku_Index As String) As Boolean
        Dim strCols As String
        _sku_Index = sku_Index
        Try
            ' update sku ratio is using or not using
            strCols = "update ms_SKURatio set status_id = -1"
            strCols = strCols + " WHERE sku_Index=@sku_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@sku_Index", SqlDbType.VarChar, 30).Value = _sku_Index
            End With

            SetSQLString = strCols
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()

            Delete_AllRatio = True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strCols = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Counts ratios for the pair whose status is not -1; its parameter names hide the fields, so
    ''' the arguments, not stored values, are bound.
    ''' </summary>
    Private Function isExistID(ByVal _package_Index As String, ByVal _sku_Index As String) As Boolean
        Try
            Dim strCols As String = " select count(*) from ms_SKURatio where package_Index = @package_Index  and sku_Index = @sku_Index AND status_id <> -1"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@package_Index", SqlDbType.VarChar, 20).Value = _package_Index
            SQLServerCommand.Parameters.Add("@sku_Index", SqlDbType.VarChar, 20).Value = _sku_Index

            SetSQLString = strCols
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.Scalar

            connectDB()
            EXEC_Command()
            ' A trimmed "0" or empty result means no active match; any other count, such as "2",
            ' means the pair already exists.
            _scalarOutput = GetScalarOutput()
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Stores the arguments in the fields, settles the key, then inserts or updates. Assigning the
    ''' ratio string to the Double field converts it, so "0.5" becomes 0.5, and non-numeric text
    ''' throws before the database is touched.
    ''' </summary>
    Public Function SaveData(ByVal _skuratio_Index As String, ByVal _sku_Index As String, ByVal _package_Index As String, ByVal _ratio As String) As Boolean
        Me._sku_Index = _sku_Index
        Me._package_Index = _package_Index
        Me._ratio = _ratio

        Select Case objStatus
            ' A new key replaces whatever key argument was passed, and it is drawn before the
            ' duplicate check.
            Case enuOperation_Type.ADDNEW
                Dim myAuto As New Sy_AutoNumber
                Me._skuratio_Index = myAuto.getSys_Value("skuratio_Index")
                myAuto = Nothing

            Case enuOperation_Type.UPDATE
                Me._skuratio_Index = _skuratio_Index

        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' An existing active row for the same SKU and package ends SaveData with False
                    ' and no insert.
                    If isExistID(_package_Index, _sku_Index) Then Return False
                    If Insert_Master() Then Return True
                    Return False
                Case enuOperation_Type.UPDATE
                    ' No duplicate check precedes the update, so the new pair may already exist on
                    ' another active row.
                    If Update_Master() Then Return True
                    Return False


            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
