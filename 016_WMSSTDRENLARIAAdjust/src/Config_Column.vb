' Saves and restores a user's DataGridView column layout (visibility, display order, header text,
' frozen flag) in the config_DataGridColumn_ByUser table, keyed by form name, grid name and user
' name. Saving deletes the existing rows for that key, then inserts one row per grid column.
' Loading fills the private table, and AdjustColumnOrder reads the saved rows back onto a live
' grid. Each database method sets the inherited SQL text and command type, calls connectDB, runs
' the command and calls disconnectDB in Finally, so a connection is never left open after a call.
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_SM_Formula.DBType_SQLServer.EXEC
Imports System.Data
Imports System.Windows.Forms
Imports WMS_SM_Formula.DBType_SQLServer.enuCommandType
Public Class config_Column
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Holds the rows from the most recent load; Update_DataGridColumn resets it to Nothing whether
    ''' or not the update succeeds.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _control_name_th As String = ""
    Private _control_name_eng As String = ""
    Private _control_isHide As Integer = 0
    Private _control_Seq As Integer = 0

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
    Public Property control_name_th() As String
        Get
            Return _control_name_th
        End Get
        Set(ByVal Value As String)
            _control_name_th = Value
        End Set
    End Property
    Public Property control_isHide() As Integer
        Get
            Return _control_isHide
        End Get
        Set(ByVal Value As Integer)
            _control_isHide = Value
        End Set
    End Property
    Public Property control_Seq() As Integer
        Get
            Return _control_Seq
        End Get
        Set(ByVal Value As Integer)
            _control_Seq = Value
        End Set
    End Property
    Public Property control_name_eng() As String
        Get
            Return _control_name_eng
        End Get
        Set(ByVal Value As String)
            _control_name_eng = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs the caller's SQL text unchanged as a non-query, so any values in it must already be
    ''' escaped; exceptions reach the caller after disconnectDB has run.
    ''' </summary>
    Public Sub Delete(ByVal pstrSQL As String)
        Try
            SetSQLString = pstrSQL
            SetCommandType = CommandType_Text
            SetEXEC_TYPE = clsNonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as Delete; only the caller decides whether the text is an INSERT.
    ''' </summary>
    Public Sub Insert(ByVal pstrSQL As String)
        Try
            SetSQLString = pstrSQL
            SetCommandType = CommandType_Text
            SetEXEC_TYPE = clsNonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Changes one saved column for one user and reports the outcome as a Boolean instead of
    ''' throwing: True after the command runs, False on any exception.
    ''' </summary>
    Public Function Update_DataGridColumn(ByVal Form_Name As String, ByVal DataGrid_Name As String, ByVal Column_Name As String, ByVal Column_Header_Name As String, ByVal Seq As Integer, ByVal IsVisible As Integer, ByVal UserName As String) As Boolean
        Dim strSQL As String = ""
        Try

            strSQL = " UPDATE config_DataGridColumn_ByUser "
            strSQL &= " SET IsVisible=@IsVisible"
            strSQL &= "     ,Seq=@Seq"
            strSQL &= "     ,Column_Header_Name = @Column_Header_Name"
            strSQL &= " WHERE                  Form_Name = @Form_Name"
            strSQL &= "           AND          DataGrid_Name = @DataGrid_Name"
            strSQL &= "           AND          Column_Name = @Column_Name"
            strSQL &= "           AND          User_Name = @UserName"

            ' Clearing first stops parameters left from an earlier call on the same command from
            ' mixing with this statement's seven.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Form_Name", SqlDbType.VarChar, 100).Value = Form_Name
                .Add("@DataGrid_Name", SqlDbType.VarChar, 100).Value = DataGrid_Name
                .Add("@Column_Name", SqlDbType.VarChar, 100).Value = Column_Name
                .Add("@IsVisible", SqlDbType.Int).Value = IsVisible
                .Add("@Seq", SqlDbType.Int).Value = Seq
                .Add("@UserName", SqlDbType.VarChar, 100).Value = UserName
                .Add("@Column_Header_Name", SqlDbType.VarChar, 100).Value = Column_Header_Name
            End With
            SetSQLString = strSQL
            SetCommandType = CommandType_Text
            SetEXEC_TYPE = clsNonQuery
            connectDB()

            EXEC_Command()
            Return True
        Catch ex As Exception
            Return False
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Replaces the whole saved layout of a grid for one user with the grid's current state.
    ''' </summary>
    Public Sub Insert_config_DataGridColumn(ByVal pForm As Form, ByVal pGrid As DataGridView, ByVal pstrUser_Name As String)
        Try

            ' Each Delete and Insert on this separate instance opens and closes its own
            ' connection, leaving this object's loaded table untouched.
            Dim objconfig_Column As New config_Column
            Dim strSQL As String
            ' Deleting first means saving the same grid twice keeps one row per column instead of
            ' duplicating them.
            strSQL = "DELETE FROM config_DataGridColumn_ByUser WHERE "
            ' Quotes are doubled for SQL, so a form named O'Neil becomes 'O''Neil'.
            strSQL &= " Form_Name = '" & pForm.Name.Replace("'", "''") & "'"
            strSQL &= " AND DataGrid_Name = '" & pGrid.Name.Replace("'", "''") & "'"
            strSQL &= " AND User_Name = '" & pstrUser_Name.Replace("'", "''") & "'"
            objconfig_Column.Delete(strSQL)
            Dim intColumn As Integer
            For intColumn = 0 To pGrid.ColumnCount - 1

                With pGrid.Columns(intColumn)
                    strSQL = " INSERT INTO config_DataGridColumn_ByUser (Form_Name,DataGrid_Name,Column_Name,Column_Header_Name,IsVisible,Seq,User_Name,IsFrozen)"
                    strSQL &= "  Values("
                    strSQL &= " '" & pForm.Name.Replace("'", "''") & "'"
                    strSQL &= ",'" & pGrid.Name.Replace("'", "''") & "'"
                    strSQL &= ",'" & .Name.Replace("'", "''") & "'"
                    strSQL &= ",'" & .HeaderText.Replace("'", "''") & "'"
                    ' A visible column is written as 1 and a hidden one as 0. For example,
                    ' Visible=True, DisplayIndex=2, Frozen=False gives ...,1,2,'user',0).
                    strSQL &= "," & IIf(.Visible, 1, 0)
                    ' The grid's display position is stored as Seq, which AdjustColumnOrder later
                    ' writes back to DisplayIndex.
                    strSQL &= "," & .DisplayIndex
                    strSQL &= ",'" & pstrUser_Name.Replace("'", "''") & "'"
                    strSQL &= "," & IIf(.Frozen, 1, 0)
                    strSQL &= ")"

                    objconfig_Column.Insert(strSQL)
                End With
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Loads every saved row for one form, grid and user into the private table; an empty result
    ''' leaves an empty table, not an error.
    ''' </summary>
    Public Sub Loadconfig_DataGridColumn(ByVal pstrForm_Name As String, ByVal pstrDataGrid_Name As String, ByVal pstrUser_Name As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT     *   "
            strSQL &= "  FROM config_DataGridColumn_ByUser"
            strSQL &= "           WHERE Form_Name = '" & Replace(pstrForm_Name, "'", "''") & "'"
            strSQL &= "   AND DataGrid_Name = '" & Replace(pstrDataGrid_Name, "'", "''") & "'"
            strSQL &= "   AND User_Name = '" & Replace(pstrUser_Name, "'", "''") & "'"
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
    ''' Columns with no saved row keep their current settings, and a hidden column keeps its current
    ''' DisplayIndex.
    ''' </summary>
    Public Sub AdjustColumnOrder(ByVal pForm As Form, ByVal pGrid As DataGridView, ByVal pUser As String)
        Try
            Dim dtColumn As New DataTable
            Dim objColumn As New config_Column
            objColumn.Loadconfig_DataGridColumn(pForm.Name, pGrid.Name, pUser)
            dtColumn = objColumn.GetDataTable
            Dim DataDetailSelect() As DataRow
            Dim intColumn As Integer
            For intColumn = 0 To pGrid.Columns.Count - 1
                ' Only the first matching row is used if several rows share a column name.
                DataDetailSelect = dtColumn.Select("Column_Name = '" & pGrid.Columns(intColumn).Name & "'")
                If DataDetailSelect.Length > 0 Then
                    ' A row with IsVisible 0 hides the column; IsVisible 1 with Seq 3 shows it at
                    ' display position 3.
                    If Not CBool(DataDetailSelect(0).Item("IsVisible")) Then
                        pGrid.Columns(intColumn).Visible = False
                    ElseIf CBool(DataDetailSelect(0).Item("IsVisible")) Then
                        pGrid.Columns(intColumn).Visible = True
                        pGrid.Columns(intColumn).DisplayIndex = CInt(DataDetailSelect(0).Item("Seq").ToString)
                    End If
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Loads only the non-frozen saved columns for one form, user and grid.
    ''' </summary>
    Public Sub getDataGridColumn_Data(ByVal pForm_Name As String, ByVal pUserName As String, ByVal pGridName As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT      * "
            strSQL &= " FROM config_DataGridColumn_ByUser where Form_Name = '" & Replace(pForm_Name, "'", "''") & "' "
            strSQL &= " And IsFrozen = 0 "
            strSQL &= " And User_Name = '" & Replace(pUserName, "'", "''") & "'"
            strSQL &= " And DataGrid_Name = '" & Replace(pGridName, "'", "''") & "'"
            ' Visible columns come first, each group sorted by Seq. For example, rows (visible,
            ' Seq 2), (hidden, Seq 0), (visible, Seq 1) come back as Seq 1, Seq 2, then the hidden
            ' one.
            strSQL &= " Order By IsVisible DESC, Seq"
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
End Class
