' Reads and writes rows of ms_DocumentType_ItemStatus, which pairs a document type with an item
' status under a process id, through the SQL Server helper this class inherits. Callers set the
' public properties and then call Insert, Update, Delete or DeleteAll. The three Search methods
' and getProcessStatus instead fill _dataTable, which the DataTable property exposes. Each method
' sets the command text on the base class, connects, runs the statement and disconnects in a
' Finally block, so every call stands alone. Delete only marks a row with Status_Id -1, which the
' Search queries filter out, while DeleteAll removes rows outright.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer

Public Class ms_DocumentType_ItemStatus
    Inherits WMS_STD_Formula.DBType_SQLServer
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        None = 100
        SearchData = 101
        Select_Record = 102
    End Enum

    ''' <summary>The processes whose statuses getProcessStatus lists (VIEW_ProcessStatus.Process_Id).</summary>
    Public Enum DocType
        ManifestOut = 24
    End Enum
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Holds the result of the last search or getProcessStatus call. Insert, Update, Delete and
    ''' DeleteAll set it to Nothing in their Finally blocks, so DataTable returns Nothing after any
    ''' write; read it before writing.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""

    ''' <summary>
    ''' The operation type is kept in objStatus, but each query or command still runs only when its
    ''' own method is called.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    Public Property priority_index() As String
        Get
            Return _priority_index
        End Get
        Set(ByVal Value As String)
            _priority_index = Value
        End Set
    End Property


    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
   
 Private _DocumentType_ItemStatus_index As String = ""
    Public Property DocumentType_ItemStatus_index() As String
        Get
            Return _DocumentType_ItemStatus_index
        End Get
        Set(ByVal Value As String)
            _DocumentType_ItemStatus_index = Value
        End Set
    End Property
    Private _DocumentType_Index As String = ""
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property
   
    Private _Process_Id As Integer
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal Value As Integer)
            _Process_Id = Value
        End Set
    End Property
    Private _ItemStatus_Index As String = ""
    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _ItemStatus_Index = Value
        End Set
    End Property
    Private _Description As String = ""
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Insert takes add_by from W_Module.WV_UserName, not from this property.
    ''' </summary>
    Private _add_by As String = ""
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to the moment the object is created. Insert writes the server's getdate() instead,
    ''' so this value is never stored.
    ''' </summary>
    Private _add_date As Date = Now
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(Value As Date)
            _add_date = Value
        End Set
    End Property
   
  
    ''' <summary>
    ''' Defaults to 1, but Insert sends W_Module.WV_Branch_ID rather than this value.
    ''' </summary>
    Private _add_branch As Integer = 1
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
   
    Private _update_by As String = ""
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _Location_Index As String = ""
    Private _update_date As Date = Now
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(Value As Date)
            _update_date = Value
        End Set
    End Property
   

    Private _update_branch As Integer = 1
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 1. Any value other than -1 keeps the row visible to the three Search methods;
    ''' Delete sets -1.
    ''' </summary>
    Private _status_id As Integer = 1
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property
    Private _priority_index As Integer = 0
    ''' <summary>
    ''' Lists the non-deleted pairings with Process_Id 1, each with its item status and document
    ''' type descriptions joined in. pFilterValue is appended verbatim after the WHERE clause, so it
    ''' must be empty or continue the SQL, for example " AND ms_DocumentType.Description LIKE 'A%'"
    ''' or " ORDER BY ItemStatusDes".
    ''' </summary>
    Public Sub SearchDocumentType_ItemStatus(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim Str As String = ""
        Dim wCondition As String = ""


        Try

            ' Only an empty ColumnName builds a query. Any other value leaves both Str and
            ' wCondition empty, so the base class is handed empty command text.
            If ColumnName = "" Then
                Str = "  SELECT     ms_ItemStatus.Description AS ItemStatusDes, ms_DocumentType.Description AS DocumentTypeDes, "
                Str &= "  ms_DocumentType_ItemStatus.DocumentType_Index, ms_DocumentType_ItemStatus.ItemStatus_Index, "
                Str &= "  ms_DocumentType_ItemStatus.Process_Id "
                Str &= " FROM         ms_DocumentType_ItemStatus INNER JOIN  "
                Str &= "  ms_DocumentType ON ms_DocumentType_ItemStatus.DocumentType_Index = ms_DocumentType.DocumentType_Index INNER JOIN "
                Str &= "  ms_ItemStatus ON ms_DocumentType_ItemStatus.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index "
                ' The INNER JOINs drop any mapping row whose document type or item status has no
                ' matching master row.
                Str &= "  Where ms_DocumentType_ItemStatus.Process_Id = 1 and (ms_DocumentType_ItemStatus.Status_Id <> -1) "

                wCondition = pFilterValue
            Else

            End If

            ' The result replaces _dataTable, and disconnectDB in Finally closes the connection
            ' whether the query succeeds or throws.
            SetSQLString = Str & wCondition
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same join as SearchDocumentType_ItemStatus, but with no Process_Id filter. It returns the
    ''' non-deleted pairings of every process for a single document type, and pFilterValue is
    ''' appended in the same way.
    ''' </summary>
    Public Sub SearchDocumentType(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal DocumentType_Index As String)
        Dim Str As String = ""
        Dim wCondition As String = ""
       

        Try

            If ColumnName = "" Then
                Str = "  SELECT     ms_ItemStatus.Description AS ItemStatusDes, ms_DocumentType.Description AS DocumentTypeDes, "
                Str &= "  ms_DocumentType_ItemStatus.DocumentType_Index, ms_DocumentType_ItemStatus.ItemStatus_Index, "
                Str &= "  ms_DocumentType_ItemStatus.Process_Id "
                Str &= " FROM         ms_DocumentType_ItemStatus INNER JOIN  "
                Str &= "  ms_DocumentType ON ms_DocumentType_ItemStatus.DocumentType_Index = ms_DocumentType.DocumentType_Index INNER JOIN "
                Str &= "  ms_ItemStatus ON ms_DocumentType_ItemStatus.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index "
                ' Single quotes are doubled so the index stays inside the SQL literal; for
                ' example, A'B becomes 'A''B'.
                Str &= "  Where (ms_DocumentType_ItemStatus.Status_Id <> -1) and ms_DocumentType_ItemStatus.DocumentType_Index ='" & Replace(DocumentType_Index, "'", "''") & "'"

                wCondition = pFilterValue
            Else

            End If

            SetSQLString = Str & wCondition
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same query as SearchDocumentType but limited to Process_Id 2 rows of the given document
    ''' type.
    ''' </summary>
    Public Sub SearchDocumentType_ItemStatus_For_withdraw(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal DocumentType_Index As String)
        Dim Str As String = ""
        Dim wCondition As String = ""


        Try

            If ColumnName = "" Then
                Str = "  SELECT     ms_ItemStatus.Description AS ItemStatusDes, ms_DocumentType.Description AS DocumentTypeDes, "
                Str &= "  ms_DocumentType_ItemStatus.DocumentType_Index, ms_DocumentType_ItemStatus.ItemStatus_Index, "
                Str &= "  ms_DocumentType_ItemStatus.Process_Id "
                Str &= " FROM         ms_DocumentType_ItemStatus INNER JOIN  "
                Str &= "  ms_DocumentType ON ms_DocumentType_ItemStatus.DocumentType_Index = ms_DocumentType.DocumentType_Index INNER JOIN "
                Str &= "  ms_ItemStatus ON ms_DocumentType_ItemStatus.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index "
                Str &= "  Where ms_DocumentType_ItemStatus.Process_Id = 2 and (ms_DocumentType_ItemStatus.Status_Id <> -1) and ms_DocumentType_ItemStatus.DocumentType_Index ='" & Replace(DocumentType_Index, "'", "''") & "'"

                wCondition = pFilterValue
            Else

            End If

            SetSQLString = Str & wCondition
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the rows of VIEW_ProcessStatus flagged Show=1 for one process, ordered by Seq. For
    ''' example, passing DocType.ManifestOut (24) produces "WHERE Show=1 and Process_Id= 24".
    ''' </summary>
    Public Sub getProcessStatus(ByVal Process_Id As Integer)
        Dim Str As String = ""


        Try

            Str = "  SELECT * "
            Str &= " FROM     VIEW_ProcessStatus "
            ' Process_Id is an Integer, so the concatenated text is always a plain number.
            Str &= " WHERE Show=1 and Process_Id= " & Process_Id
            Str &= " ORDER BY Seq ASC "

            SetSQLString = Str
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row from the current property values. add_date comes from the server's getdate(),
    ''' and add_by and add_branch come from the logged-in values in W_Module rather than from the
    ''' properties.
    ''' </summary>
    Public Sub Insert()
        Dim Str As String = " "
        Try

            Str = " INSERT INTO ms_DocumentType_ItemStatus(" & _
                     "DocumentType_Index,Process_Id,ItemStatus_Index,Description,add_by,add_date,add_branch,status_id,Location_Index" & _
                     ")       VALUES(" & _
                     "@DocumentType_Index,@Process_Id,@ItemStatus_Index,@Description,@add_by,getdate(),@add_branch,@status_id,@Location_Index" & _
                    ")"

                With SQLServerCommand.Parameters
                ' Clearing first removes any parameters an earlier call left on the inherited
                ' command, so only this statement's parameters are sent.
                .Clear()
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Add("@Process_Id", SqlDbType.Int).Value = _Process_Id
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _ItemStatus_Index
                .Add("@Description", SqlDbType.NVarChar, 100).Value = _Description
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                .Add("@status_id", SqlDbType.Int).Value = _status_id
                .Add("@Location_Index", SqlDbType.VarChar, 13).Value = _Location_Index

            End With

                SetSQLString = Str
            ' Text command type and NonQuery are set before connecting so EXEC_Command runs the
            ' statement without expecting rows back.
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
                EXEC_Command()
           
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs after both success and failure, leaving DataTable as Nothing after every
            ' insert.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every data column of the row keyed by DocumentType_ItemStatus_index. Properties the
    ''' caller never set are therefore written with their defaults, such as empty strings and
    ''' Process_Id 0, so load the full row into the properties first.
    ''' </summary>
    Public Sub Update()
        Dim Str As String = " "
        Try
            Str = " UPDATE ms_DocumentType_ItemStatus SET " & _
                    "    DocumentType_Index=@DocumentType_Index," & _
                    "    Process_Id=@Process_Id," & _
                    "    ItemStatus_Index=@ItemStatus_Index," & _
                    "    Description=@Description," & _
                    "    update_by=@update_by," & _
                     "    update_date=getdate()," & _
                    "    update_branch=@update_branch," & _
                     "    status_id=@status_id," & _
                    "    Location_Index=@Location_Index " & _
                           "           WHERE          DocumentType_ItemStatus_index = @DocumentType_ItemStatus_index"

                With SQLServerCommand.Parameters
                    .Clear()
                    ' The key property is a String but is sent as an Int parameter, so it must
                    ' hold a whole number such as "42".
                    .Add("@DocumentType_ItemStatus_index", SqlDbType.Int).Value = _DocumentType_ItemStatus_index
                    .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                    .Add("@Process_Id", SqlDbType.Int).Value = _Process_Id
                    .Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _ItemStatus_Index
                    .Add("@Description", SqlDbType.NVarChar, 100).Value = _Description
                    ' update_by and update_branch come from W_Module, and update_date from
                    ' getdate(), so the matching properties are not written.
                    .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Add("@update_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                    .Add("@status_id", SqlDbType.Int).Value = _status_id
                    .Add("@Location_Index", SqlDbType.VarChar, 13).Value = _Location_Index

                End With
            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Physically removes every row of one document type across all processes, unlike Delete, which
    ''' only marks a row. The parameter is untyped, and Nothing is sent as an empty string rather
    ''' than as DBNull.
    ''' </summary>
    Public Sub DeleteAll(ByVal pstrDocumentType_Index)
        Dim Str As String = ""
        Try
            Str = " DELETE FROM ms_DocumentType_ItemStatus WHERE DocumentType_Index=@DocumentType_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = If(pstrDocumentType_Index, "")
            End With

            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes one row by setting Status_Id to -1. The row stays in the table but drops out of
    ''' all three Search queries.
    ''' </summary>
    Public Sub Delete()
        Dim Str As String = ""
        Try
            Str = " UPDATE ms_DocumentType_ItemStatus SET Status_Id=-1 WHERE DocumentType_ItemStatus_index=@DocumentType_ItemStatus_index"

            With SQLServerCommand.Parameters
                .Clear()
                ' The If guard only matters if the key was explicitly set to Nothing, because the
                ' field starts as an empty string.
                .Add("@DocumentType_ItemStatus_index", SqlDbType.VarChar, 13).Value = If(_DocumentType_ItemStatus_index, "")
            End With

            SetSQLString = Str
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
End Class
