' Reads and writes the rows in se_menuItem_Setting that tie a group, a menu item and a warehouse
' to Enable and Visible flags, using the SQL Server helper it inherits. Each query method builds
' SQL text, hands it to the base class, connects, runs it and copies the result into the DataTable
' property. Every method disconnects in Finally, even when the call fails. The write methods take
' their values from the property fields, either as parameters on the shared command or as quoted
' literals, and then set DataTable to Nothing, so a caller must read query results before it runs
' a write on the same object.
Imports WMS_STD_Formula
Public Class se_menuItem_Setting
    Inherits DBType_SQLServer
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Starts as an empty table, so DataTable returns an empty table rather than Nothing until a
    ''' query runs; every write method later sets it to Nothing.
    ''' </summary>
    Private _dataTable As New DataTable()
    Private _scalarOutput As String
    Private _group_index As String
    Private _menuItem_index As String
    Private _warehouse_index As String
    Private _Enable As Boolean
    Private _Visible As Boolean
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Int32
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Int32
    Private _status_id As Int32

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    ''' <summary>
    ''' Only records the requested operation type; no connection is opened and no query runs until a
    ''' method below is called.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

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

#Region "PROPERTY DECLARE"
    Public Property group_index As String
        Get
            Return _group_index
        End Get
        Set(ByVal value As String)
            _group_index = value
        End Set
    End Property
    Public Property menuItem_index As String
        Get
            Return _menuItem_index
        End Get
        Set(ByVal value As String)
            _menuItem_index = value
        End Set
    End Property
    Public Property warehouse_index As String
        Get
            Return _warehouse_index
        End Get
        Set(ByVal value As String)
            _warehouse_index = value
        End Set
    End Property
    Public Property Enable As Boolean
        Get
            Return _Enable
        End Get
        Set(ByVal value As Boolean)
            _Enable = value
        End Set
    End Property
    Public Property Visible As Boolean
        Get
            Return _Visible
        End Get
        Set(ByVal value As Boolean)
            _Visible = value
        End Set
    End Property
    Public Property add_by As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property add_branch As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Int32)
            _add_branch = value
        End Set
    End Property
    Public Property update_by As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property update_branch As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Int32)
            _update_branch = value
        End Set
    End Property
    Public Property status_id As Int32
        Get
            Return _status_id
        End Get
        Set(ByVal value As Int32)
            _status_id = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Loads every setting row whose status_id is 0, so rows marked -1 by Delete are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT    " & _
                      " * " & _
                      " FROM se_menuItem_Setting " & _
                      " WHERE   " & _
                      " status_id = 0 "
            ' The SQL text has to be set before connectDB and EXEC_DataAdapter run, and
            ' GetDataTable is read only after the adapter has run.
            SetSQLString = strSQL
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
    ''' Lists every active menu item with the given group's flags beside it. The LEFT JOIN keeps
    ''' items that have no setting row for the group, and the CASE expressions turn their missing
    ''' Enable and Visible into 0. Example: an item with no row for group G1 comes back with
    ''' group_index G1, Enable 0 and Visible 0.
    ''' </summary>
    Public Sub SelectAllMenuByGroup(ByVal pstrGroupIndex As String)

        Dim strSQL As String = ""
        Try
            strSQL = strSQL & "SELECT mi.* "
            strSQL &= " ,CASE "
            ' Both branches emit the requested group, so every row's group_index is that value
            ' whether or not a setting matched. Doubling single quotes keeps a value such as
            ' O'Neil inside the literal as 'O''Neil'.
            strSQL &= " WHEN ms.group_index IS NULL THEN '" & Replace(pstrGroupIndex, "'", "''") & "'"
            strSQL &= " ELSE '" & Replace(pstrGroupIndex, "'", "''") & "'"
            strSQL &= " END AS group_index"

            strSQL &= " ,CASE "
            strSQL &= " WHEN ms.Enable IS NULL THEN 0"
            strSQL &= " ELSE  ms.Enable "
            strSQL &= " END AS Enable"

            strSQL &= " ,CASE "
            strSQL &= " WHEN ms.Visible IS NULL THEN 0"
            strSQL &= " ELSE  ms.Visible "
            strSQL &= " END AS Visible "

            strSQL &= " FROM se_menuItem mi LEFT JOIN  se_menuItem_Setting ms ON"
            strSQL &= " mi.menuItem_index = ms.menuItem_index"
            ' The group test belongs in the ON clause. In WHERE it would drop the unmatched menu
            ' items that the LEFT JOIN is meant to keep.
            strSQL &= " AND ms.group_index = '" & Replace(pstrGroupIndex, "'", "''") & "'"
            ' Only the menu item's status is filtered, and the setting row's status_id is not
            ' checked, so a setting marked -1 still supplies its flags here.
            strSQL &= " WHERE (mi.status_id = 0)"
            SetSQLString = strSQL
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
    ''' Works like SelectAllMenuByGroup, but matches settings on both group and warehouse, returns
    ''' only menu items with Visible = 1, and takes Visible from the menu item rather than from the
    ''' setting.
    ''' </summary>
    Public Sub SelectAllJoinByGroupAndWhereIndex(ByVal pstrGroupIndex As String, ByVal psrtWhereHouseIndex As String)

        Dim strSQL As String = ""
        Try
            strSQL = strSQL & "SELECT mi.* "
            strSQL &= " ,CASE "
            strSQL &= " WHEN ms.group_index IS NULL THEN '" & Replace(pstrGroupIndex, "'", "''") & "'"
            strSQL &= " ELSE '" & Replace(pstrGroupIndex, "'", "''") & "'"
            strSQL &= " END AS group_index"

            strSQL &= " ,CASE"
            ' The warehouse column is filled from the argument in the same way as group_index, so
            ' unmatched rows still carry the requested warehouse.
            strSQL &= " WHEN ms.warehouse_index IS NULL THEN '" & Replace(psrtWhereHouseIndex, "'", "''") & "'"
            strSQL &= " ELSE '" & Replace(psrtWhereHouseIndex, "'", "''") & "'"
            strSQL &= " END AS warehouse_index"

            strSQL &= " ,CASE "
            strSQL &= " WHEN ms.Enable IS NULL THEN 0"
            strSQL &= " ELSE  ms.Enable "
            strSQL &= " END AS Enable"

            strSQL &= " ,mi.Visible AS Visible "

            strSQL &= " FROM se_menuItem mi LEFT JOIN  se_menuItem_Setting ms ON"
            strSQL &= " mi.menuItem_index = ms.menuItem_index"
            strSQL &= " AND ms.group_index = '" & Replace(pstrGroupIndex, "'", "''") & "'"
            ' Both keys sit in the ON clause, so a setting saved for the same group under another
            ' warehouse does not match, and that item shows Enable 0.
            strSQL &= " AND ms.warehouse_index = '" & Replace(psrtWhereHouseIndex, "'", "''") & "'"
            strSQL &= " WHERE (mi.status_id = 0) and mi.Visible = 1"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            ' Enable as Boolean, which the rights screen's check column ticks.
            _dataTable = GetDataTable.Clone
            _dataTable.Columns("Enable").DataType = GetType(Boolean)
            _dataTable.Load(GetDataTable.CreateDataReader)

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the se_group row for the given group index rather than a setting row. It matches
    ''' group_index exactly and does not filter on status.
    ''' </summary>
    Public Sub SelectForGroup(ByVal pstrGroupIndex As String)
        Try
            Dim strSQL As String = " SELECT * "
            strSQL &= " FROM se_group"
            strSQL &= " where group_index ='" & Replace(pstrGroupIndex, "'", "''") & "'"
            SetSQLString = strSQL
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
    ''' Gives a readable list of each setting with its group description and menu item name. The
    ''' INNER JOINs drop settings whose menu item or group has no matching row, and with no status
    ''' filter, rows marked -1 are included.
    ''' </summary>
    Public Sub SelectAllJoin()
        Try
            Dim strSQL As String = " SELECT" & _
            " se_Group.group_des AS gGroup, se_menuItem.menuItem_Name AS mMenuitem," & _
            " se_menuItem_Setting.Enable AS mEnable, se_menuItem_Setting.Visible AS mVisible "
            strSQL &= " FROM se_menuItem_Setting INNER JOIN se_menuItem ON se_menuItem_Setting.menuItem_index = se_menuItem.menuItem_index" & _
            " INNER JOIN se_Group"
            strSQL &= " ON se_menuItem_Setting.group_index = se_Group.group_index "
            SetSQLString = strSQL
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
    ''' Adds one setting row from the current property values. Only the six listed columns are
    ''' written, so the audit, branch and status columns get whatever the table gives to omitted
    ''' columns.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO se_menuItem_Setting(group_index,menuItem_index,warehouse_index,Enable,Visible,add_by)" & _
                      "       VALUES(@group_index,@menuItem_index,@warehouse_index,@Enable,@Visible,@add_by)"
            With SQLServerCommand
                ' The command comes from the base class and can still hold parameters from an
                ' earlier call on this object. Clearing it first avoids adding @group_index a
                ' second time.
                .Parameters.Clear()
                .Parameters.Add("@group_index", System.Data.SqlDbType.VarChar, 50).Value = _group_index
                .Parameters.Add("@menuItem_index", System.Data.SqlDbType.VarChar, 50).Value = _menuItem_index
                .Parameters.Add("@warehouse_index", System.Data.SqlDbType.VarChar, 50).Value = _warehouse_index
                .Parameters.Add("@Enable", System.Data.SqlDbType.Bit, 1).Value = _Enable
                .Parameters.Add("@Visible", System.Data.SqlDbType.Bit, 1).Value = _Visible
                .Parameters.Add("@add_by", System.Data.SqlDbType.VarChar, 50).Value = _add_by

            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure alike, so a caller that reads DataTable after Insert
            ' gets Nothing.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes every property back to the row with the same group, menu item and warehouse. The key
    ''' parameters are used in both SET and WHERE, so this cannot move a row to a new key, and a key
    ''' with no row changes nothing without raising an error.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE se_menuItem_Setting SET " & _
                      "group_index=@group_index," & _
                      "     menuItem_index=@menuItem_index," & _
                      "     warehouse_index=@warehouse_index," & _
                      "     Enable=@Enable," & _
                      "     Visible=@Visible," & _
                      "     add_by=@add_by," & _
                      "     add_date=@add_date," & _
                      "     add_branch=@add_branch," & _
                      "     update_by=@update_by," & _
                      "     update_date=@update_date," & _
                      "     update_branch=@update_branch," & _
                      "     status_id=@status_id" & _
                      "      WHERE  " & _
                      "        group_index = @group_index and" & _
                      "      menuItem_index = @menuItem_index and" & _
                      "      warehouse_index = @warehouse_index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@group_index", System.Data.SqlDbType.VarChar, 50).Value = _group_index
                .Parameters.Add("@menuItem_index", System.Data.SqlDbType.VarChar, 50).Value = _menuItem_index
                .Parameters.Add("@warehouse_index", System.Data.SqlDbType.VarChar, 50).Value = _warehouse_index
                .Parameters.Add("@Enable", System.Data.SqlDbType.Bit, 1).Value = _Enable
                .Parameters.Add("@Visible", System.Data.SqlDbType.Bit, 1).Value = _Visible
                .Parameters.Add("@add_by", System.Data.SqlDbType.VarChar, 50).Value = _add_by
                ' Both dates are sent as SmallDateTime, so they must be set first. An unset Date
                ' field holds Date.MinValue, which SmallDateTime cannot store, and the command
                ' then fails.
                .Parameters.Add("@add_date", System.Data.SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", System.Data.SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", System.Data.SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", System.Data.SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", System.Data.SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@status_id", System.Data.SqlDbType.Int, 10).Value = _status_id
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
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
    ''' Marks the matching setting with Status_Id -1 instead of removing it, which hides the row
    ''' from GetAllAsDataTable. The three keys come from the properties, with their single quotes
    ''' doubled.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE se_menuItem_Setting SET Status_Id=-1" & _
                      " WHERE group_index='" & Replace(_group_index, "'", "''") & "' and menuItem_index='" & Replace(_menuItem_index, "'", "''") & "' and warehouse_index='" & Replace(_warehouse_index, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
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
    ''' Physically deletes every setting for the group and warehouse at once, across all menu items,
    ''' whereas Delete only marks a single row. The menuItem_index property plays no part here.
    ''' </summary>
    Public Sub DeleteByGroupAndWareHouse()
        Try
            Dim strSQL As String = ""
            strSQL = " delete from se_menuItem_Setting" & _
                      " WHERE group_index='" & Replace(_group_index, "'", "''") & "' and warehouse_index='" & Replace(_warehouse_index, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SqlText
            SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    Public Sub copyConfig()
    End Sub

End Class
