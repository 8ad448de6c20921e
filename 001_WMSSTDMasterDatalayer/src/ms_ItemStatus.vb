' Reads and maintains the ms_ItemStatus master table through the SQL Server base class it
' inherits. Each read builds SQL text, assigns it to SetSQLString, calls connectDB and
' EXEC_DataAdapter, and copies GetDataTable into _dataTable, which callers read through DataTable;
' scalar lookups store their result in _scalarOutput instead. Rows are soft-deleted by setting
' status_id to -1, and most reads exclude that value. Writes go through SaveData, whose branch
' depends on the operation type fixed at construction. Each method that touches the database calls
' disconnectDB in a Finally block, so the connection is closed whether the query succeeds or
' throws.
Imports System.Data.SqlClient
Public Class ms_ItemStatus
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Result of the most recent read method; each read replaces it, so callers must read DataTable
    ''' before starting the next query on the same instance.
    ''' </summary>
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Last value from an ExecuteScalar call (isChckID, isExistID, getItemStatus_Index), kept as
    ''' text so it can be compared with "0" and "".
    ''' </summary>
    Dim _scalarOutput As String
    ''' <summary>
    ''' ItemStatus_Index is the key that updates and deletes match on; ItemStatus_Id is the code
    ''' checked for duplicates before an insert.
    ''' </summary>
    Dim _itemStatus_Index, _itemStatus_Id As String
    Dim _show, _seq As Integer
    ''' <summary>
    ''' The Add_* and Update_* fields are exposed as properties but are not read by the insert or
    ''' update SQL below, which takes user and branch from W_Module and the date from getdate().
    ''' </summary>
    Dim _description, _add_by, _update_by As String
    Dim _add_date, _update_date As Date
    Dim _add_branch, _update_branch As Integer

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
    Public Property ItemStatus_Index() As String
        Get
            Return _itemStatus_Index
        End Get
        Set(ByVal value As String)
            _itemStatus_Index = value
        End Set
    End Property

    Public Property ItemStatus_Id() As String
        Get
            Return _itemStatus_Id
        End Get
        Set(ByVal value As String)
            _itemStatus_Id = value
        End Set
    End Property

    Public Property Show() As Integer
        Get
            Return _show
        End Get
        Set(ByVal value As Integer)
            _show = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return _seq
        End Get
        Set(ByVal value As Integer)
            _seq = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property Add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal value As DateTime)
            _add_date = value
        End Set
    End Property

    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property Update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal value As DateTime)
            _update_date = value
        End Set
    End Property

    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    ''' <summary>
    ''' Operation type chosen at construction. Of all these values, SaveData acts only on ADDNEW (0)
    ''' and UPDATE (1); Add is an alias with the same value 0 as ADDNEW.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Add = ADDNEW
        bySearch = 100
        CHECKSTOCKLIST = 101
        Combobox = 102
        Constructor_SearchData_Click = 103
        DataBase = 104
        eSearch = 105
        ForGetData = 106
        GETDATA = 107
        GetItemStatus = 108
        Inquiry = 109
        ItemStatus_Select_To_ComboBox = 110
        LOAD = 111
        NO_INSERT_UPDATE_DELETE = 112
        None = 113
        odoDefault = 114
        Only_MasterData = 115
        OrderDataLayer = 116
        Other = 117
        PopUp = 118
        Popup_Search = 119
        PopupSearch = 120
        READ = 121
        Read_All_Active_Record = 122
        Read_Master = 123
        Read_Only = 124
        Receive = 125
        RoleBaseControl = 126
        SearchAll = 127
        SearchByCriteria = 128
        SearchData = 129
        Searching_ZENVERO = 130
        [Select] = 131
        Select_ItemStatus_Detail = 132
        Show = 133
        singleSearchByName = 134
        SnapShort = 135
        Status = 136
        Use = 137
        Zero = 138
    End Enum
    ''' <summary>
    ''' Set once by the constructor and read by SaveData to choose between insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' The parameterless form uses NULL (4), so SaveData on such an instance matches neither case
    ''' and returns the Boolean default False without writing.
    ''' </summary>
    Public Sub New()
        Me.New(enuOperation_Type.NULL)
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. a'b becomes a''b;
    ''' Nothing becomes an empty string so the concatenation never fails.
    ''' </summary>
    Private Shared Function QuoteText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' An empty ColumnName selects every column; otherwise ColumnName is placed verbatim in the
    ''' select list.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strsql, strwhere As String
        strsql = ""
        strwhere = ""
        Try
            If ColumnName = "" Then
                strsql = " SELECT     *    FROM       ms_ItemStatus where status_id != -1  "
            Else
                strsql = " SELECT " & ColumnName & " FROM       ms_ItemStatus where status_id != -1  "
            End If
            ' pFilterValue is appended right after "status_id != -1" and before the ordering, so
            ' it must begin with a connector. For example, " and Show = 1" gives "... where
            ' status_id != -1 and Show = 1 order by seq".
            strwhere = pFilterValue
            SetSQLString = strsql & strwhere & " order by seq"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the active row whose ItemStatus_Id equals pFilterValue, for filling an edit form; an
    ''' unknown or soft-deleted id leaves an empty table.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSQL, strWhere As String

            strSQL = " SELECT     *    FROM       ms_ItemStatus "
            strWhere = ""

            strWhere = strWhere & " WHERE  ms_ItemStatus.itemStatus_Id = '" & QuoteText(pFilterValue) & "'" & " and status_id != -1"
            'Call Where ID
            SetSQLString = strSQL & strWhere

            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' The Description column is returned twice, once under its own name and once aliased as
    ''' ItemStatus, so bindings can use either name.
    ''' </summary>
    Public Sub getItemStatus()
        Dim strsql As String = ""
        Try
            strsql = "  SELECT ms_ItemStatus.Description,ms_ItemStatus.ItemStatus_Index, " & _
                       " ms_ItemStatus.Description as ItemStatus ,ms_ItemStatus.ItemStatus_Id"
            strsql = strsql & " FROM     ms_ItemStatus where ms_ItemStatus.status_id not in (-1 )"

            SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the statuses linked to one document type through ms_DocumentType_ItemStatus. The
    ''' inner join drops statuses with no link row.
    ''' </summary>
    Public Sub getItemStatusByDocumentType_Index(ByVal pstrDocumentType_Index As String)
        Dim strsql As String = ""
        Try
            strsql = "  SELECT ms_ItemStatus.ItemStatus_Index, " & _
                       " ms_ItemStatus.Description as ItemStatus ,ms_ItemStatus.ItemStatus_Id"
            strsql = strsql & " FROM     ms_ItemStatus " & _
                               "INNER JOIN ms_DocumentType_ItemStatus " & _
                               "ON ms_DocumentType_ItemStatus.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index"
            ' The -1 filter applies to the link row's status_id, not to ms_ItemStatus, so a
            ' soft-deleted status still appears while its link row is active.
            strsql = strsql & " where ms_DocumentType_ItemStatus.status_id not in (-1 )" & _
                              " and ms_DocumentType_ItemStatus.DocumentType_Index = '" & QuoteText(pstrDocumentType_Index) & "'"

            SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns every active status with a chkSelect flag that shows whether it is linked to the
    ''' given document type, for a checklist of assignments.
    ''' </summary>
    Public Sub getItemStatusByDocumentType_Index_AllStatus(ByVal pstrDocumentType_Index As String)
        Dim strsql As String = ""
        Try

            ' chkSelect is 1 when a link row matched for this document type and 0 when the left
            ' join found none, so the DocumentType_ItemStatus_Index and priority_index columns are
            ' NULL exactly where chkSelect is 0.
            strsql = " SELECT chkSelect = CASE WHEN ms_DocumentType_ItemStatus.DocumentType_ItemStatus_Index IS NULL THEN convert(bit,0) "
            strsql = strsql & " ELSE  convert(bit,1) END "
            strsql = strsql & "         ,ms_ItemStatus.ItemStatus_Index, " & _
                              " ms_ItemStatus.Description, " & _
                              " ms_ItemStatus.Description as ItemStatus ,ms_ItemStatus.ItemStatus_Id,ms_DocumentType_ItemStatus.DocumentType_ItemStatus_Index" & _
                              ",ms_DocumentType_ItemStatus.priority_index"
            strsql = strsql & " FROM     ms_ItemStatus " & _
                               "LEFT JOIN ms_DocumentType_ItemStatus " & _
                               "ON ms_DocumentType_ItemStatus.ItemStatus_Index = ms_ItemStatus.ItemStatus_Index"
            ' The document type test sits in the ON clause, not in WHERE, so statuses without a
            ' link for this type are kept as NULL-joined rows instead of being filtered out.
            strsql = strsql & " AND ms_DocumentType_ItemStatus.DocumentType_Index = '" & QuoteText(pstrDocumentType_Index) & "'"
            strsql = strsql & " WHERE ms_ItemStatus.Status_ID <> -1 "

            SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Overload of getItemStatus that narrows the result to one active ItemStatus_Id and returns
    ''' only the id, index and ItemStatus columns.
    ''' </summary>
    Public Sub getItemStatus(ByVal ItemStatus_Id As String)
        Dim strsql As String = ""
        Try
            strsql = "  SELECT ms_ItemStatus.ItemStatus_Id,ms_ItemStatus.ItemStatus_Index, " & _
                       " ms_ItemStatus.Description as ItemStatus "
            strsql = strsql & " FROM     ms_ItemStatus where ms_ItemStatus.status_id not in (-1 ) and ms_ItemStatus.ItemStatus_Id='" & QuoteText(ItemStatus_Id) & "'"

            SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Add_WhereString is appended unchanged after "status_id != -1 ", so it must start with a
    ''' connector such as " and". An empty string returns all active rows.
    ''' </summary>
    Public Sub getPopup_Search(ByVal Add_WhereString As String)
        Dim strsql, strwhere As String
        strsql = ""
        strwhere = Add_WhereString
        Try

            strsql = " SELECT    ItemStatus_Index, ItemStatus_Id,Description      FROM       ms_ItemStatus where status_id != -1 "


            SetSQLString = strsql & strwhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other lookups, this has no status_id filter, so soft-deleted statuses are
    ''' returned too.
    ''' </summary>
    Public Sub getItemStatus_WithDraw()
        Dim strsql As String = ""
        Try
            strsql = "  SELECT ms_ItemStatus.ItemStatus_Index, " & _
                       " ms_ItemStatus.Description as ItemStatus "
            strsql = strsql & " FROM     ms_ItemStatus"

            SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Only an empty ColumnName builds a query. It matches one ItemStatus_Index with no status_id
    ''' filter and then appends pFilterValue as written.
    ''' </summary>
    Public Sub Searchms_ItemStatus(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal ItemStatus_Index As String)
        Dim strsql, strwhere As String
        strsql = ""
        strwhere = ""
        Try
            If ColumnName = "" Then
                strsql = "SELECT     *    FROM       ms_ItemStatus where ItemStatus_Index ='" & QuoteText(ItemStatus_Index) & "'"
                strwhere = pFilterValue
            Else

            End If
            SetSQLString = strsql & strwhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when at least one active row has this ItemStatus_Id. Parameters are cleared
    ''' first because the same command object is reused by every scalar and write call on this
    ''' instance.
    ''' </summary>
    Public Function isChckID(ByVal _ItemStatus_Id As String) As Boolean
        Dim strsql As String
        Try
            strsql = " select count(*) from ms_ItemStatus where ItemStatus_Id = @ItemStatus_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ItemStatus_Id", SqlDbType.VarChar, 15).Value = _ItemStatus_Id
            SetSQLString = strsql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A count of "0", or an empty result, means the id is free. Any other count, e.g. "1",
            ' means it is taken.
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
    ''' Returns the active statuses not yet assigned to the given zone in tb_Zone_ItemStatus,
    ''' ordered by id, so a picker offers only unassigned ones.
    ''' </summary>
    Public Sub GetProductTypeZoneConfig(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try

            strSQL = " SELECT ItemStatus_Index,ItemStatus_Id,Description "
            strSQL &= " FROM ms_ItemStatus "
            strSQL &= " WHERE status_id != -1 "
            strSQL &= " AND ItemStatus_Index not in (select ItemStatus_Index from tb_Zone_ItemStatus WHERE Zone_Index = '" & QuoteText(ZoneIndex) & "' )"

            SetSQLString = strSQL & " Order by ItemStatus_Id"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row from the current field values. It either returns True or rethrows, so
    ''' callers see failures as exceptions.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQl As String
        Try
            ' A blank or space-only id is replaced by the next value from Sy_AutoNumber, so an
            ' insert always carries some id. SaveData has already run its duplicate check on the
            ' id as passed in.
            If Trim(_itemStatus_Id) = "" Then
                Dim objAuto As New WMS_STD_Formula.Sy_AutoNumber
                _itemStatus_Id = objAuto.getSys_ID("itemStatus_Id")
                _itemStatus_Id = _itemStatus_Id
                objAuto = Nothing
            End If
            strSQl = " insert into ms_ItemStatus (ItemStatus_Index,ItemStatus_Id,Show,Seq,Description,add_by,add_date,add_branch) "
            ' add_date comes from the server clock through getdate(). add_by and add_branch come
            ' from the W_Module session values, not from this object's Add_* properties.
            strSQl = strSQl & " values (@ItemStatus_Index,@ItemStatus_Id ,@Show,@Seq,@description,@add_by,getdate(),@add_branch)"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 30).Value = _itemStatus_Index
                .Parameters.Add("@ItemStatus_Id", SqlDbType.VarChar, 15).Value = _itemStatus_Id
                .Parameters.Add("@Show", SqlDbType.VarChar).Value = _show
                .Parameters.Add("@Seq", SqlDbType.Int).Value = _seq
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

            End With
            SetSQLString = strSQl
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQl = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Overwrites id, description, Show, Seq and the update audit columns of the row whose
    ''' ItemStatus_Index equals _itemStatus_Index. If no row matches, nothing changes and it still
    ''' returns True.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQl As String
        Try
            strSQl = "update ms_ItemStatus set itemStatus_Id=@itemStatus_Id ,Description=@Description"


            strSQl = strSQl & ",Show = @Show"
            strSQl = strSQl & ",seq = @Seq"
            strSQl = strSQl & ",Update_by = @Update_by"
            strSQl = strSQl & ",update_date=getdate() "
            strSQl = strSQl & ",update_branch= @Update_branch "
            strSQl = strSQl & " WHERE itemStatus_Index=@itemStatus_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@itemStatus_Id", SqlDbType.VarChar, 15).Value = _itemStatus_Id
                .Parameters.Add("@Description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@Show", SqlDbType.VarChar).Value = Show
                .Parameters.Add("@Seq", SqlDbType.Int).Value = Seq
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@Update_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@itemStatus_Index", SqlDbType.VarChar, 30).Value = _itemStatus_Index
            End With
            SetSQLString = strSQl
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQl = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: it sets status_id to -1 and stamps the update audit columns instead of removing
    ''' the row, so reads that filter on -1 stop returning it. It also stores the index in
    ''' _itemStatus_Index as a side effect.
    ''' </summary>
    Public Function Delete_Master(ByVal itemStatus_Index As String) As Boolean
        _itemStatus_Index = itemStatus_Index
        Dim strSQl As String
        Try
            strSQl = "update ms_ItemStatus set status_id = -1"
            strSQl = strSQl & ",Update_by = @Update_by"
            strSQl = strSQl & ",update_date=getdate() "
            strSQl = strSQl & ",update_branch= @Update_branch "
            strSQl = strSQl & " WHERE itemStatus_Index=@itemStatus_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@Update_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@itemStatus_Index", SqlDbType.VarChar, 30).Value = _itemStatus_Index
            End With
            SetSQLString = strSQl
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQl = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Same active-id count as isChckID, but the parameter is sized 20 instead of 15. SaveData uses
    ''' this one before inserting.
    ''' </summary>
    Public Function isExistID(ByVal _itemStatus_Id As String) As Boolean
        Dim strsql As String
        Try
            strsql = " select count(*) from ms_ItemStatus where itemStatus_Id = @itemStatus_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@itemStatus_Id", SqlDbType.VarChar, 20).Value = _itemStatus_Id
            SetSQLString = strsql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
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
    ''' The parameters share the fields' names, so Me. is needed to write the fields; unqualified
    ''' names inside this method refer to the parameters.
    ''' </summary>
    Public Function SaveData(ByVal _itemStatus_Index As String, ByVal _itemStatus_Id As String, ByVal _show As Integer, ByVal _seq As Integer, ByVal _description As String) As Boolean

        Me._itemStatus_Id = _itemStatus_Id
        Me._show = _show
        Me._seq = _seq
        Me._description = _description
        ' For ADDNEW the passed index is ignored and a new one is drawn from Sy_AutoNumber. For
        ' UPDATE the passed index selects the row to change.
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objAuto As New WMS_STD_Formula.Sy_AutoNumber
                Me._itemStatus_Index = objAuto.getSys_Value("itemStatus_Index")
                objAuto = Nothing
            Case enuOperation_Type.UPDATE
                Me._itemStatus_Index = _itemStatus_Index
        End Select


        Try
            Select Case objStatus

                Case enuOperation_Type.ADDNEW   ' Add New
                    ' A duplicate active id returns False before any insert, e.g. adding an id
                    ' that already exists with status_id 0 leaves the table unchanged.
                    Dim bolExists As Boolean = isExistID(_itemStatus_Id)
                    If bolExists = True Then
                        Return False
                    End If
                    bolExists = Insert_Master()
                    If bolExists = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE   ' Edit Data
                    Dim bolExists As Boolean = Update_Master()
                    If bolExists = True Then
                        Return True
                    Else
                        Return False
                    End If
            End Select

        Catch ex As Exception
            Throw ex

        End Try
    End Function
    ''' <summary>
    ''' Looks up the index of the active status with this exact description. If several rows match,
    ''' ExecuteScalar yields the first column of the first row returned.
    ''' </summary>
    Public Function getItemStatus_Index(ByVal Description As String) As String
        Try
            Dim strsql As String = " select ItemStatus_Index from ms_ItemStatus where Description = @Description and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Description", SqlDbType.VarChar, 50).Value = Description
            SetSQLString = strsql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' Both an empty result and an index whose text is exactly "0" come back as an empty
            ' string, so callers cannot tell those two cases apart.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return ""
            Else

                Return _scalarOutput
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
End Class
