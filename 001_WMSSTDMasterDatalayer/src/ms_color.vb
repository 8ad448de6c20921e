' Maintains the ms_color master table. Searches fill DataTable, ID checks fill ScalarOutput, and
' inserts, updates and soft deletes run through the inherited SQL Server command. Each method sets
' parameters on the shared SQLServerCommand, assigns the SQL text, connects, executes, disconnects
' in Finally and rethrows any error. The operation type passed to the only constructor decides
' whether SaveData inserts a new colour, with an index from Sy_AutoNumber, or updates the row with
' the given index. Deleted rows keep their data with status_id -1, and every query except
' SearchColor_Index excludes them.
Option Strict Off
Option Explicit On
Imports System.data.sqlClient

Public Class ms_color
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Datamember"
    ''' <summary>
    ''' Result of the last search. Unlike the carrier class, Insert_Master here leaves it unchanged.
    ''' </summary>
    Private _dataTable As New Data.DataTable
    Private _scalarOutput As String

    Private _color_Index As String
    Private _color_Id As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Fixed by the constructor. SaveData writes only when it is ADDNEW or UPDATE.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

#Region "Property"
    Public ReadOnly Property DataTable() As Data.DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property color_Index() As String
        Get
            Return _color_Index
        End Get
        Set(ByVal Value As String)
            _color_Index = Value
        End Set
    End Property

    Public Property color_Id() As String
        Get
            Return _color_Id
        End Get
        Set(ByVal Value As String)
            _color_Id = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Defining this constructor removes the parameterless one, so callers must always choose an
    ''' operation type.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Function"


#Region "IS Check ID same in DB"
    ''' <summary>
    ''' Returns True when a non-deleted colour already has this Color_Id. The query is the same as
    ''' the one in isExistID.
    ''' </summary>
    Function isChckID(ByVal _Color_Id As String) As Boolean
        Try
            Dim pSQL As String = ""
            pSQL = " select count(*) from ms_Color where Color_Id = @Color_Id  and  status_id <> -1 "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Color_Id", Data.SqlDbType.VarChar, 15).Value = _Color_Id

            SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' The count is read as text: "0" or empty means unused, so one matching row gives "1"
            ' and True.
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
#End Region

    ''' <summary>
    ''' With an empty ColumnName, loads every non-deleted colour into DataTable.
    ''' </summary>
    Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim pSQLString As String = ""
        Dim WhereString As String = ""
        Try
            If ColumnName = "" Then ' Search All
                pSQLString = " SELECT     *    FROM       ms_color where status_id != -1"
                WhereString = ""
            End If

            SetSQLString = pSQLString & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim pSQLString As String = " SELECT     *    FROM       ms_color "
            Dim WhereString As String = ""
            ' Doubling single quotes keeps the value one literal, so O'Red becomes 'O''Red'. Only
            ' a live row with that color_Id is returned.
            WhereString = WhereString & " WHERE  ms_color.color_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            SetSQLString = pSQLString & WhereString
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
    ''' With an empty ColumnName, selects the row for Color_Index whether or not it is deleted, and
    ''' appends pFilterValue verbatim as SQL. It must therefore be empty or a clause starting with "
    ''' and".
    ''' </summary>
    Sub SearchColor_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Color_Index As String)
        Dim pSQLString As String = ""
        Dim WhereString As String = ""
        Try
            If ColumnName = "" Then ' Search All
                pSQLString = "SELECT     *    FROM       ms_Color where Color_Index ='" & Replace(Color_Index, "'", "''") & "'"
                WhereString = pFilterValue
            End If

            SetSQLString = pSQLString & WhereString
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
    ''' Inserts the fields prepared by SaveData. A blank or unset color_Id is first replaced with an
    ''' ID from getSys_ID, since Trim treats Nothing as empty.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim pSQLString As String
        Try
            With New WMS_STD_Formula.Sy_AutoNumber
                If Trim(_color_Id) = "" Then
                    _color_Id = .getSys_ID("color_Id")
                    _color_Id = _color_Id
                End If
            End With


            pSQLString = " insert into ms_color (color_Index,color_Id,Description,add_by,add_date,add_branch) "
            ' add_date comes from the server's getdate(), while the user and branch come from
            ' W_Module rather than the Add_by and Add_branch properties.
            pSQLString &= " values (@color_Index,@color_Id ,@description,@add_by,getdate(),@add_branch)"

            pSQLString = pSQLString

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@color_Index", Data.SqlDbType.VarChar, 13).Value = _color_Index
                .Parameters.Add("@color_Id", Data.SqlDbType.VarChar, 15).Value = _color_Id
                .Parameters.Add("@description", Data.SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", Data.SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", Data.SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

            End With

            SetSQLString = pSQLString
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            pSQLString = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites color_Id and Description on the row with color_Index and stamps update_by,
    ''' update_date and update_branch. It returns True once the command completes, whether or not a
    ''' row matched.
    ''' </summary>
    Private Function Updatecolor_Master() As Boolean
        Dim pSQLString As String
        Try
            pSQLString = "update ms_color set color_Id=@color_Id ,Description=@description"
            pSQLString &= ",Update_by = @update_by"
            pSQLString &= ",update_date=getdate() "
            ' The Integer branch ID is written into the SQL text as digits instead of being passed
            ' as a parameter.
            pSQLString &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            pSQLString &= " WHERE color_Index=@color_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@color_Id", Data.SqlDbType.VarChar, 15).Value = _color_Id
                .Parameters.Add("@description", Data.SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@update_by", Data.SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@color_Index", Data.SqlDbType.VarChar, 13).Value = _color_Index
            End With

            SetSQLString = pSQLString
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            pSQLString = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Soft deletes by setting status_id to -1 and stamping the update audit columns. The row drops
    ''' out of the filtered searches but stays in the table.
    ''' </summary>
    Function Deletecolor_Master(ByVal color_Index As String) As Boolean
        _color_Index = color_Index
        Dim pSQLString As String

        Try


            pSQLString = "update ms_color set status_id = -1"
            pSQLString &= ",Update_by = @update_by"
            pSQLString &= ",update_date=getdate() "
            pSQLString &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            pSQLString &= " WHERE color_Index=@color_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", Data.SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@color_Index", Data.SqlDbType.VarChar, 13).Value = _color_Index
            End With

            SetSQLString = pSQLString
            Me.SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            pSQLString = Nothing
        End Try
    End Function
    ''' <summary>
    ''' SaveData relies on this check. IDs held only by deleted colours are not counted, so they can
    ''' be reused.
    ''' </summary>
    Function isExistID(ByVal _color_Id As String) As Boolean
        Try
            Dim pSQL As String = ""
            pSQL = " select count(*) from ms_color where color_Id = @color_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@color_Id", Data.SqlDbType.VarChar, 20).Value = _color_Id

            SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.CommandText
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
    ''' Copies the ID and description into fields, then sets the index: a new one from getSys_Value
    ''' for ADDNEW, or the passed one for UPDATE. It then inserts or updates. It returns False for a
    ''' duplicate ID or any other operation type, and rethrows database errors.
    ''' </summary>
    Public Function SaveData(ByVal _color_Index As String, ByVal _color_Id As String, ByVal _description As String) As Boolean
        Me._color_Id = _color_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                With New WMS_STD_Formula.Sy_AutoNumber
                    Me._color_Index = .getSys_Value("color_Index")
                End With
            Case enuOperation_Type.UPDATE
                Me._color_Index = _color_Index
        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    ' The ID is checked as passed, before Insert_Master can generate one, so a
                    ' blank ID is checked as blank.
                    Dim pResult As Boolean = isExistID(_color_Id)
                    If pResult = True Then
                        Return False    ' ID นี้มีอยู่แล้ว
                    End If

                    pResult = Insert_Master()
                    If pResult = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    Dim pResult As Boolean = Updatecolor_Master()
                    If pResult = True Then
                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Enumeration"
    ''' <summary>
    ''' DELETE, SEARCH and NULL are not handled by SaveData, which then ends without a Return and
    ''' yields False.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#End Region

End Class
