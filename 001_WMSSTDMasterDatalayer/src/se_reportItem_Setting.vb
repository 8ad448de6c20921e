' Reads and writes the se_reportItem_Setting table, whose rows tie a report item to a group and a
' warehouse with Enable and Visible flags and a status_id. Callers set the key and flag properties
' first, then call one method. Each method puts its SQL into the inherited command, connects, runs
' it, and calls disconnectDB in a Finally block. The select methods leave their rows in the
' DataTable property. Insert, Update, Delete and DeleteByGroupAndWareHouse send field values as
' parameters and set that table to Nothing, so read the results before the next write.
Imports System.Data.DataTable
Imports WMS_STD_Formula
Public Class se_reportItem_Setting
    Inherits WMS_STD_Formula.DBType_SQLServer


    ''' <summary>
    ''' Operation kinds a caller passes to the constructor, which keeps the value in objStatus.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
#Region "member data"
    ''' <summary>
    ''' Holds the rows of the latest select. It starts as an empty table and becomes Nothing after
    ''' any write method runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Dim _group_index As String
    Dim _reportItem_index As String
    Dim _Enable As Boolean
    Dim _Visible As Boolean
    Dim _add_by As String
    Dim _add_date As Date
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As Date
    Dim _update_branch As Integer
    Dim _status_id As Integer
    ''' <summary>
    ''' Warehouse key. Update, Delete and DeleteByGroupAndWareHouse send it as an empty string when
    ''' it is Nothing, so an unset value matches only rows whose warehouse_index is empty.
    ''' </summary>
    Dim _whereHouseIndex As String
#End Region

#Region "Properties"
    Property WhereHouseIndex() As String
        Get
            Return _whereHouseIndex
        End Get
        Set(ByVal Value As String)
            _whereHouseIndex = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns whatever the last call left: a result table after a select, or Nothing after a
    ''' write.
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

    Property group_index() As String
        Get
            Return _group_index
        End Get
        Set(ByVal Value As String)
            _group_index = Value
        End Set
    End Property

    Property reportItem_index() As String
        Get
            Return _reportItem_index
        End Get
        Set(ByVal Value As String)
            _reportItem_index = Value
        End Set
    End Property
    Property Enable() As Boolean
        Get
            Return _Enable
        End Get
        Set(ByVal Value As Boolean)
            _Enable = Value
        End Set
    End Property
    Property Visible() As Boolean
        Get
            Return _Visible
        End Get
        Set(ByVal Value As Boolean)
            _Visible = Value
        End Set
    End Property
    Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
    ''' <summary>
    ''' Update writes this value into status_id. As an Integer it is 0 unless set, so an Update that
    ''' never sets it turns a row marked -1 by Delete back to 0.
    ''' </summary>
    Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property


#End Region
    Dim objStatus As enuOperation_Type
    ''' <summary>
    ''' Only records the operation kind and opens no connection; each data method connects and
    ''' disconnects on its own.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads every column of setting rows whose status_id is 0, so rows marked -1 by Delete are
    ''' left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM se_reportItem_Setting  WHERE    status_id = 0 "
            With Me
                .SetSQLString = strSQL
                .connectDB()
                .EXEC_DataAdapter()
                _dataTable = .GetDataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and failure alike, so disconnectDB is called even when connectDB or
            ' the query throws.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists setting rows with their group description and report item name under the aliases
    ''' groupIndex, gGroup, mItemIndex, mMenuitem and mEnable, which callers read by name. The inner
    ''' joins drop setting rows whose report item or group has no match. No status_id filter is
    ''' applied, so rows marked -1 are included.
    ''' </summary>
    Public Sub SelectAllJoin()
        Try
            Dim strSQL As String = " select " & vbTab & "se_Group.group_index as groupIndex, " & _
                                    " se_Group.group_des AS gGroup, se_reportItem.reportItem_index as mItemIndex," & _
                                    " se_reportItem.reportItem_Name AS mMenuitem," & _
                                    " se_reportItem_Setting.Enable AS mEnable" & _
                                   " FROM se_reportItem_Setting INNER JOIN se_reportItem ON se_reportItem_Setting.reportItem_index = se_reportItem.reportItem_index" & _
                                    " INNER JOIN se_Group ON se_reportItem_Setting.group_index = se_Group.group_index"

            With Me
                .SetSQLString = strSQL
                .connectDB()
                .EXEC_DataAdapter()
                _dataTable = .GetDataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a full list of active report items for one group and warehouse. The left join keeps
    ''' each item with status_id 0 even when it has no setting row, and the CASE expressions turn a
    ''' missing Enable or Visible into 0. Example: item R1 with no row for group G1 and warehouse W1
    ''' comes back with group_index 'G1', warehouse_index 'W1', Enable 0 and Visible 0.
    ''' </summary>
    Public Sub SelectAllJoinByGroupAndWhereIndex(ByVal pstrGroupIndex As String, ByVal psrtWhereHouseIndex As String)
        Dim strSQL As String = ""
        Try
            ' Single quotes are doubled because the values are pasted into SQL string literals;
            ' A'B becomes 'A''B'.
            pstrGroupIndex = Replace(pstrGroupIndex, "'", "''")
            psrtWhereHouseIndex = Replace(psrtWhereHouseIndex, "'", "''")
            strSQL &= "SELECT ri.* "
            strSQL &= " ,CASE "
            ' Both branches yield the passed value, here and for warehouse_index below, so every
            ' row carries the requested group and warehouse whether or not a setting row matched.
            strSQL &= " WHEN rm.group_index IS NULL THEN '" & pstrGroupIndex & "'"
            strSQL &= " ELSE '" & pstrGroupIndex & "'"
            strSQL &= " END AS group_index"
            strSQL &= " ,CASE"
            strSQL &= " WHEN rm.warehouse_index IS NULL THEN '" & psrtWhereHouseIndex & "'"
            strSQL &= " ELSE '" & psrtWhereHouseIndex & "'"
            strSQL &= " END AS warehouse_index"
            strSQL &= " ,CASE "
            strSQL &= " WHEN rm.Enable IS NULL THEN 0"
            strSQL &= " ELSE  rm.Enable "
            strSQL &= " END AS Enable"
            strSQL &= " ,CASE "
            strSQL &= " WHEN rm.Visible IS NULL THEN 0"
            strSQL &= " ELSE  rm.Visible "
            strSQL &= " END AS Visible "
            strSQL &= " FROM se_reportItem ri LEFT JOIN  se_reportItem_Setting rm ON"
            strSQL &= " ri.reportItem_index = rm.reportItem_index"
            ' The group and warehouse tests sit in the ON clause rather than WHERE, so items
            ' without a matching setting row still come back instead of being filtered out.
            strSQL &= " AND rm.group_index = '" & pstrGroupIndex & "'"
            strSQL &= " AND rm.warehouse_index = '" & psrtWhereHouseIndex & "'"
            strSQL &= " WHERE(ri.status_id = 0)"

            With Me
                .SetSQLString = strSQL
                .connectDB()
                .EXEC_DataAdapter()
                _dataTable = .GetDataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the same columns and aliases as SelectAllJoin, narrowed to one group across every
    ''' warehouse. The group id is quote-doubled before it is placed in the literal.
    ''' </summary>
    Public Sub SelectAllJoinByGroup(ByVal pstrGroupID As String)

        Try
            pstrGroupID = Replace(pstrGroupID, "'", "''")
            Dim strSQL As String = "select " & vbTab & "se_Group.group_index as groupIndex," & _
                                    " se_Group.group_des AS gGroup," & _
                                    " se_reportItem.reportItem_index as mItemIndex," & _
                                    " se_reportItem.reportItem_Name AS mMenuitem," & _
                                    " se_reportItem_Setting.Enable AS mEnable" & _
                                   " FROM se_reportItem_Setting INNER JOIN se_reportItem ON se_reportItem_Setting.reportItem_index = se_reportItem.reportItem_index" & _
                                    " INNER JOIN se_Group ON se_reportItem_Setting.group_index = se_Group.group_index " & _
                                   "where  se_reportItem_Setting.group_index ='" & pstrGroupID & "'"

            With Me
                .SetSQLString = strSQL
                .connectDB()
                .EXEC_DataAdapter()
                _dataTable = .GetDataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a row from the current field values. status_id and the date and branch columns are not
    ''' in the column list, so they get the table's default or NULL.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO se_reportItem_Setting(group_index,reportItem_index,warehouse_index,Enable,Visible,add_by)" & _
                     "       VALUES(@group_index,@reportItem_index,@warehouse_index,@Enable,@Visible,@add_by)"

            With SQLServerCommand
                With .Parameters
                    ' The command object is inherited and reused by every write method, so earlier
                    ' parameters are cleared before these are added.
                    .Clear()
                    .Add("@group_index", SqlDbType.VarChar, 50).Value = _group_index
                    .Add("@reportItem_index", SqlDbType.VarChar, 50).Value = _reportItem_index
                    .Add("@warehouse_index", SqlDbType.VarChar, 50).Value = WhereHouseIndex
                    .Add("@Enable", SqlDbType.Bit).Value = _Enable
                    .Add("@Visible", SqlDbType.Bit).Value = _Visible
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                End With
            End With


            With Me
                .SetSQLString = strSQL
                .SetCommandType = enuCommandType.SQLStatement
                .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                .connectDB()
                .EXEC_Command()

            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears the result table, so DataTable returns Nothing after this call even if a
            ' select ran before it.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Rewrites Enable, Visible, add_by and status_id of the matching row from the fields.
    ''' group_index and reportItem_index are set to the same values they are matched on, so they
    ''' stay unchanged.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            ' Rows are matched by group, report and warehouse. The statement changes that pair's row
            ' in the given warehouse only, and warehouse_index itself is never updated.
            strSQL = " UPDATE se_reportItem_Setting SET group_index=@group_index, reportItem_index=@reportItem_index, Enable=@Enable, Visible=@Visible, add_by=@add_by, status_id=@status_id " & _
                     " WHERE group_index = @group_index and  reportItem_index = @reportItem_index and warehouse_index = @warehouse_index"

            With SQLServerCommand
                With .Parameters
                    .Clear()
                    .Add("@group_index", SqlDbType.VarChar, 50).Value = _group_index
                    .Add("@reportItem_index", SqlDbType.VarChar, 50).Value = reportItem_index
                    .Add("@warehouse_index", SqlDbType.VarChar, 50).Value = If(_whereHouseIndex, String.Empty)
                    .Add("@Enable", SqlDbType.Bit).Value = _Enable
                    .Add("@Visible", SqlDbType.Bit).Value = _Visible
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                    .Add("@status_id", SqlDbType.Int).Value = _status_id
                End With
            End With


            With Me
                .SetSQLString = strSQL
                .SetCommandType = enuCommandType.SQLStatement
                .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                .connectDB()
                .EXEC_Command()

            End With
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table with status_id -1. That hides it from
    ''' GetAllAsDataTable, while SelectAllJoin and SelectAllJoinByGroup still return it.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            ' Matches on group, report and warehouse, so the pair is marked deleted in that warehouse only.
            strSQL = " UPDATE se_reportItem_Setting SET Status_Id=-1 WHERE group_index=@group_index AND reportItem_index=@reportItem_index AND warehouse_index=@warehouse_index"

            With SQLServerCommand
                With .Parameters
                    .Clear()
                    .Add("@group_index", SqlDbType.VarChar, 50).Value = If(_group_index, String.Empty)
                    .Add("@reportItem_index", SqlDbType.VarChar, 50).Value = If(_reportItem_index, String.Empty)
                    .Add("@warehouse_index", SqlDbType.VarChar, 50).Value = If(_whereHouseIndex, String.Empty)
                End With
            End With

            With Me
                .SetSQLString = strSQL
                .SetCommandType = enuCommandType.SQLStatement
                .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                .connectDB()
                .EXEC_Command()

            End With
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Removes rows for good, unlike Delete. Only group and warehouse are bound, so every setting
    ''' row of the group in that warehouse is deleted, whatever its report item or status_id.
    ''' </summary>
    Public Sub DeleteByGroupAndWareHouse()
        Dim strSQL As String = ""
        Try
            strSQL = " delete from se_reportItem_Setting where group_index =@group_index and warehouse_index =@warehouse_index"

            With SQLServerCommand
                With .Parameters
                    .Clear()
                    .Add("@group_index", SqlDbType.VarChar, 50).Value = If(_group_index, String.Empty)
                    .Add("@warehouse_index", SqlDbType.VarChar, 50).Value = If(_whereHouseIndex, String.Empty)
                End With
            End With

            With Me
                .SetSQLString = strSQL
                .SetCommandType = enuCommandType.SQLStatement
                .SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
                .connectDB()
                .EXEC_Command()
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
End Class
