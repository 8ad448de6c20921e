' Reads and writes item definition rows in ms_ItemDefinition through the SQL Server command state
' inherited from DBType_SQLServer. Each database method follows the same order: set the statement
' text (and, for commands, the parameters, command type and execution mode), call connectDB,
' execute, copy the result into _dataTable or _scalarOutput, and disconnect in Finally. The mode
' passed to the constructor is kept in objStatus and decides in SaveData whether a new index is
' drawn and the row inserted, or the existing row updated. Deleting only sets status_id to -1, and
' every read here filters out rows with that value.
Option Explicit On 

Imports WMS_STD_Formula

Public Class ms_ItemDefinition
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' The first five members take 0 to 4 in order, and the aliases reuse those values, so Insert
    ''' equals ADDNEW (0) and Delete_click equals DELETE (2). DataTable, Inquiry, Only_MasterData
    ''' and SearchData_Click take 100 to 103, and SaveData treats them like any mode other than
    ''' ADDNEW and UPDATE: it returns False without touching the database.
    ''' </summary>
    Enum enuOperation_Type

        ADDNEW
        UPDATE
        DELETE
        SEARCH
        [NULL]

        DataTable = 100
        Delete_click = DELETE
        Inquiry = 101
        Insert = ADDNEW
        Only_MasterData = 102
        SearchData_Click = 103
    End Enum

#Region "Variable"

    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the last ExecuteScalar result as text; isChckID and IsExistID overwrite it and Clear
    ''' resets it to an empty string.
    ''' </summary>
    Private _scalarOutput As String 'use for get ID
    Private _itemDefinitionIndex As String
    Private _itemDefinitionId As String
    Private _itemDefinitionName As String
    Private _itemProcessId As String

    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _status_id As Integer
    Private _itemDefinition_Name_th As String

    ''' <summary>
    ''' Set once by the constructor; SaveData reads it to choose between insert and update, and no
    ''' other member changes it.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region "Get / Set"
    Public Property ItemDefinition_Name_TH() As String
        Get
            Return (_itemDefinition_Name_th)
        End Get
        Set(ByVal value As String)
            _itemDefinition_Name_th = value
        End Set
    End Property
    ''' <summary>
    ''' Written to the Process_id column by Insert_Master and Update_Master; SearchData_Click joins
    ''' that column to ms_Process.
    ''' </summary>
    Public Property ItemProcessId() As String
        Get
            Return _itemProcessId
        End Get
        Set(ByVal value As String)
            _itemProcessId = value
        End Set
    End Property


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

    Public Property ItemDefinition_Index() As String
        Get
            Return _itemDefinitionIndex
        End Get
        Set(ByVal value As String)
            _itemDefinitionIndex = value
        End Set
    End Property

    Public Property ItemDefinition_Id() As String
        Get
            Return _itemDefinitionId
        End Get
        Set(ByVal value As String)
            _itemDefinitionId = value
        End Set
    End Property

    Public Property ItemDefinition_Name() As String
        Get
            Return _itemDefinitionName
        End Get
        Set(ByVal value As String)
            _itemDefinitionName = value
        End Set
    End Property


    ''' <summary>
    ''' The Add_* and Update_* properties only hold values; Insert_Master, Update_Master and
    ''' Delete_Master take the user name and branch from WMS_STD_Formula.W_Module and the date from
    ''' the server's getdate(), not from these properties.
    ''' </summary>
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

    Public Property Status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property
#End Region

#Region "Initial Default Value"
    ''' <summary>
    ''' Drops the references to the result table and the scalar text; after this, Clear would fail
    ''' on the Nothing table until a search method assigns a new one.
    ''' </summary>
    Public Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub
    Public Sub Clear()
        ' Empties the rows of the current table in place instead of replacing the object.
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub
#End Region

#Region "Constructor"
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Boolean"
    ''' <summary>
    ''' Counts non-deleted rows whose ItemDefinition_ID equals the argument and returns True when
    ''' that count is not zero; for example a scalar of "3" gives True, while "0" or a blank result
    ''' gives False. It runs the same query as IsExistID.
    ''' </summary>
    Public Function isChckID(ByVal _ItemDefinition_ID As String) As Boolean
        Try
            Dim ldtb_Chk As String

            ldtb_Chk = " select count(*) from ms_ItemDefinition where ItemDefinition_ID = @ItemDefinition_ID and status_id <> -1 "

            With SQLServerCommand
                ' Clearing first keeps parameters left by an earlier command on the shared
                ' SQLServerCommand from being sent with this one.
                .Parameters.Clear()
                .Parameters.Add("@ItemDefinition_ID", SqlDbType.VarChar, 50).Value = _ItemDefinition_ID
            End With

            SetSQLString = ldtb_Chk
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar

            connectDB()
            Call EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If


        Catch ex As Exception
            Throw ex
        Finally

            ' Runs on success and on failure, so the connection opened above is closed even when
            ' the query throws.
            Call disconnectDB()
        End Try
    End Function
#End Region

#Region "Search"
    ''' <summary>
    ''' Loads every non-deleted item definition with its process name; the left outer join keeps
    ''' items whose Process_id has no ms_Process match, and gives them a null Process_Name.
    ''' </summary>
    Public Sub SearchData_Click()
        Dim strSQL As String = ""
        Dim whereString As String = ""

        Try
            strSQL = "SELECT     dbo.ms_ItemDefinition.ItemDefinition_Index, dbo.ms_ItemDefinition.ItemDefinition_Id, dbo.ms_ItemDefinition.ItemDefinition_Name," _
& "           dbo.ms_ItemDefinition.ItemDefinition_Name_th, dbo.ms_ItemDefinition.Process_id, dbo.ms_Process.Process_Name" _
& " FROM       dbo.ms_ItemDefinition LEFT OUTER JOIN " _
& "          dbo.ms_Process ON dbo.ms_ItemDefinition.Process_id = dbo.ms_Process.Process_Id" _
& " where     " _
& " ms_ItemDefinition.status_Id <> -1"


            SetSQLString = strSQL & whereString
            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally

            Call disconnectDB()
        End Try
    End Sub

    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim whereString As String = ""

        Try

            ' With an empty ColumnName the query returns all columns of every row whose status_id
            ' is not -1.
            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM      ms_ItemDefinition   where status_id not in ( -1 )"
                whereString = ""
            Else

            End If

            SetSQLString = strSQL & whereString
            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally

            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads every non-deleted item definition sorted by ItemDefinition_Name, replacing the
    ''' previous _dataTable.
    ''' </summary>
    Public Sub getItemDefinition()
        Dim strSQL As String = ""

        Try
            strSQL = "   SELECT *  "
            strSQL &= " FROM     ms_ItemDefinition where status_id not in (-1 )"
            strSQL &= " ORDER BY ItemDefinition_Name ASC "

            SetSQLString = strSQL

            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The argument is compared with ItemDefinition_index, not ItemDefinition_Id, so callers must
    ''' pass the index; single quotes are doubled, so for example A'1 is sent as the literal 'A''1'.
    ''' </summary>
    Public Sub getItemDefinition(ByVal ItemDefinition_Id As String)
        Dim strSQL As String = ""

        Try
            strSQL = "   SELECT * "
            strSQL &= " FROM     ms_ItemDefinition where status_id not in (-1 ) AND ItemDefinition_index='" & Replace(ItemDefinition_Id, "'", "''") & "' "
            strSQL &= " ORDER BY ItemDefinition_Name ASC "

            SetSQLString = strSQL

            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Add_WhereString is appended right after the status filter with no connector, so it must be
    ''' empty or start with its own, for example " AND ItemDefinition_Id LIKE 'A%'".
    ''' </summary>
    Public Sub getPopup_Search(ByVal Add_WhereString As String)
        Dim strSQL As String = ""
        Dim whereString As String = Add_WhereString


        Try
            strSQL = " SELECT    ItemDefinition_Index, ItemDefinition_Id,ItemDefinition_Name,ItemDefinition_Name_th " & _
                     "     FROM       ms_ItemDefinition where status_id != -1 "

            SetSQLString = strSQL & whereString
            connectDB()
            Call EXEC_DataAdapter()

            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub
#End Region

#Region "Update / Delete"

    ''' <summary>
    ''' Inserts the row held in the fields and draws an ID from Sy_AutoNumber when _itemDefinitionId
    ''' is blank. It returns True whenever the command does not throw, and any failure reaches the
    ''' caller as an exception.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String
        Try
            If Trim(_itemDefinitionId) = "" Then
                Dim iSys As New WMS_STD_Formula.Sy_AutoNumber
                ' The generated ID is stored back in the field, so the insert below and any later
                ' read of ItemDefinition_Id see it.
                _itemDefinitionId = iSys.getSys_ID("itemDefinition_Id")

                iSys = Nothing
            End If

            strSQL = " insert into ms_ItemDefinition (ItemDefinition_Index,ItemDefinition_Id,ItemDefinition_Name,add_by,add_date,add_branch,ItemDefinition_Name_Th,Process_Id) "
            ' add_date comes from the server clock through getdate(); status_id is not among the
            ' inserted columns.
            strSQL &= " values (@ItemDefinition_Index,@ItemDefinition_Id,@ItemDefinition_Name,@add_by,getdate(),@add_branch,@ItemDefinition_Name_Th,@Process_Id)"

            strSQL = strSQL
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ItemDefinition_Index", System.Data.SqlDbType.VarChar, 13).Value = _itemDefinitionIndex
                .Parameters.Add("@ItemDefinition_Id", System.Data.SqlDbType.VarChar, 50).Value = _itemDefinitionId
                .Parameters.Add("@ItemDefinition_Name", System.Data.SqlDbType.NVarChar, 255).Value = _itemDefinitionName
                .Parameters.Add("@ItemDefinition_Name_Th", System.Data.SqlDbType.NVarChar, 255).Value = _itemDefinition_Name_th
                .Parameters.Add("@Process_Id", System.Data.SqlDbType.NVarChar, 255).Value = ItemProcessId
                ' Audit user and branch come from the module-wide W_Module values, not from the
                ' Add_by and Add_branch properties.
                .Parameters.Add("@add_by", System.Data.SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", System.Data.SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

            End With
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            connectDB()
            Call EXEC_Command()
            Return (True)
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()

            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the ID, both names and the process of the row whose ItemDefinition_Index matches
    ''' _itemDefinitionIndex, and stamps the update user, server date and branch. The statement is
    ''' built as literal text with each quote doubled. An index that matches no row changes nothing
    ''' and still returns True.
    ''' </summary>
    Private Function Update_Master() As Boolean

        Dim strSQL As String
        Try


            strSQL = "update ms_ItemDefinition set ItemDefinition_Id='" & Replace(_itemDefinitionId, "'", "''") & "'"

            strSQL &= ",ItemDefinition_Name = '" & Replace(_itemDefinitionName, "'", "''") & "'"
            strSQL &= ",ItemDefinition_Name_th = '" & Replace(ItemDefinition_Name_TH, "'", "''") & "'"
            strSQL &= ",process_id = '" & Replace(ItemProcessId, "'", "''") & "'"
            strSQL &= ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE ItemDefinition_Index='" & Replace(_itemDefinitionIndex, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            connectDB()
            Call EXEC_Command()
            Return (True)
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()

            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Marks the row with the given index as deleted by setting status_id to -1 and recording who
    ''' changed it. The row stays in the table, but every search and ID check in this class skips
    ''' it, so its ID passes IsExistID again on a later ADDNEW.
    ''' </summary>
    Public Function Delete_Master(ByVal _ItemDefinition_Index As String) As Boolean

        ' The index is kept in the field, so it stays set after the call.
        _itemDefinitionIndex = _ItemDefinition_Index

        Dim strSQL As String
        Try


            strSQL = "update ms_ItemDefinition set status_id = -1"
            strSQL &= ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE ItemDefinition_Index='" & Replace(_itemDefinitionIndex, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            connectDB()
            Call EXEC_Command()
            Return (True)
        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()

            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SaveData's duplicate check: the same count query as isChckID, returning True when any
    ''' non-deleted row already has the ID.
    ''' </summary>
    Public Function IsExistID(ByVal _ItemDefinition_Id As String) As Boolean
        Try
            Dim ldtb_Chk As String

            ldtb_Chk = " select count(*) from ms_ItemDefinition where ItemDefinition_Id= @ItemDefinition_Id  and status_id <> -1"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ItemDefinition_Id", SqlDbType.VarChar, 50).Value = _ItemDefinition_Id
            End With

            SetSQLString = ldtb_Chk
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar

            connectDB()
            Call EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If


        Catch ex As Exception
            Throw ex
        Finally

            Call disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Copies the arguments into the fields, then acts by the constructor's mode. ADDNEW replaces
    ''' the passed index with a new one from Sy_AutoNumber, returns False when the ID already
    ''' exists, and otherwise inserts; UPDATE keeps the index and updates. Any other mode skips both
    ''' Select blocks, and the function returns False, the Boolean default.
    ''' </summary>
    Public Function SaveData(ByVal _ItemDefinition_Index As String, ByVal _ItemDefinition_Id As String, ByVal _ItemDefinition_Name As String) As Boolean
        _itemDefinitionIndex = _ItemDefinition_Index
        _itemDefinitionId = _ItemDefinition_Id
        _itemDefinitionName = _ItemDefinition_Name
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim iSys As New WMS_STD_Formula.Sy_AutoNumber
                ' The index is drawn before the duplicate check runs, so getSys_Value is called
                ' even when the add is then refused.
                _itemDefinitionIndex = iSys.getSys_Value("ItemDefinition_Index")

                iSys = Nothing
            Case enuOperation_Type.UPDATE
                _itemDefinitionIndex = _ItemDefinition_Index
        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' With a blank ID this counts existing rows whose ID is empty, because
                    ' Insert_Master generates the ID only afterwards.
                    If IsExistID(_itemDefinitionId) = True Then
                        Return (False)
                    End If
                    If Insert_Master() Then
                        Return (True)
                    Else
                        Return (False)
                    End If
                Case enuOperation_Type.UPDATE
                    If Update_Master() Then
                        Return (True)
                    Else
                        Return (False)
                    End If
            End Select

        Catch ex As Exception
            Throw ex
        End Try


    End Function
#End Region


End Class
