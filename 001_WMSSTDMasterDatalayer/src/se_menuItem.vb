' Maps one row of se_menuItem to properties and lists and inserts menu items through the inherited
' SQL Server helper. The operation passed to the constructor cannot be changed later, and it
' decides what SaveData does. For ADDNEW, SaveData first stores the supplied values in the fields
' and takes a new index from automatic numbering. It then uses isExistID to check that the menu
' item id is not already present. Only after that does it call Insert_Master, which reads those
' fields as its parameters.
Imports System.Data.SqlClient
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula
Public Class se_menuItem
    Inherits DBType_SQLServer

#Region " Properties "

    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Receives the count read by isExistID; it stays Nothing until that check runs.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Private _menuItem_index As String
    Public Property MenuItem_index() As String
        Get
            Return _menuItem_index
        End Get
        Set(ByVal Value As String)
            _menuItem_index = Value
        End Set
    End Property

    Private _menuItem_id As String
    Public Property MenuItem_id() As String
        Get
            Return _menuItem_id
        End Get
        Set(ByVal Value As String)
            _menuItem_id = Value
        End Set
    End Property

    Private _menuItem_Name As String
    Public Property MenuItem_Name() As String
        Get
            Return _menuItem_Name
        End Get
        Set(ByVal Value As String)
            _menuItem_Name = Value
        End Set
    End Property

    Private _menuItem_Th As String
    Public Property MenuItem_Th() As String
        Get
            Return _menuItem_Th
        End Get
        Set(ByVal Value As String)
            _menuItem_Th = Value
        End Set
    End Property

    Private _menuItem_Eng As String
    Public Property MenuItem_Eng() As String
        Get
            Return _menuItem_Eng
        End Get
        Set(ByVal Value As String)
            _menuItem_Eng = Value
        End Set
    End Property

    Private _add_by As String
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Private _add_date As Date
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As Date
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Integer
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Private _status_id As Integer
    Public Property Status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property

    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    ''' <summary>
    ''' Set only by the constructor. SaveData's two Select Case blocks branch on it, first to choose
    ''' where the index comes from and then to choose the write.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

#Region "Selectdata"
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Returns every row of se_menuItem with no status filter, unlike the group listings that skip
    ''' status -1. The result replaces the table exposed by DataTable.
    ''' </summary>
    Public Sub SelectAll()
        Dim Sql As String
        Try
            Sql = " SELECT * "
            Sql += " FROM se_menuItem"

            SetSQLString = Sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Relies on SaveData having filled the fields first. The creator and branch come from the
    ''' session globals rather than the Add_by and Add_branch properties, and add_date and status_id
    ''' are not in the column list.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim Sql As String
        Try


            Sql = " insert into se_menuItem (menuItem_index,menuItem_id,menuItem_Name,menuItem_Th,menuItem_Eng,add_by,add_branch) "
            Sql += " values (@menuItem_index,@menuItem_id ,@menuItem_Name,@menuItem_Th,@menuItem_Eng,@add_by,@add_branch)"

            Sql = Sql

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@menuItem_index", SqlDbType.VarChar, 13).Value = _menuItem_index
                .Parameters.Add("@menuItem_id", SqlDbType.VarChar, 100).Value = _menuItem_id
                .Parameters.Add("@menuItem_Name", SqlDbType.VarChar, 255).Value = _menuItem_Name
                .Parameters.Add("@menuItem_Th", SqlDbType.VarChar, 255).Value = _menuItem_Th
                .Parameters.Add("@menuItem_Eng", SqlDbType.VarChar, 255).Value = _menuItem_Eng
                .Parameters.Add("@add_by", SqlDbType.VarChar, 100).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID

            End With

            SetSQLString = Sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Execute_Command
            connectDB()
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            Sql = Nothing
        End Try
    End Function

    Private Function Updatecolor_Master() As Boolean
    End Function

    ''' <summary>
    ''' Counts rows with the same menuItem_id. The query binds the _menuItem_id field, which
    ''' SaveData sets before calling, rather than the argument.
    ''' </summary>
    Private Function isExistID(ByVal _color_Id As String) As Boolean
        Try

            Dim sql As String = " select count(*) from se_menuItem where menuItem_id = @menuItem_id  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@menuItem_id", SqlDbType.VarChar, 50).Value = _menuItem_id
            SetSQLString = sql
            SetCommandType = enuCommandType.Text
            ' Scalar mode makes the single count available through GetScalarOutput after
            ' EXEC_Command.
            SetEXEC_TYPE = EXEC.Execute_Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' A count of 0 or an empty result both mean the id is free; any other value, such as
            ' "1", means a duplicate. Trim keeps surrounding spaces from defeating the comparison.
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
    ''' menuItem_index is used only for UPDATE. For ADDNEW a fresh index is drawn, so any value
    ''' passed in is discarded.
    ''' </summary>
    Public Function SaveData(ByVal menuItem_index As String, ByVal menuItem_id As String, ByVal menuItem_Name As String, ByVal menuItem_Th As String, ByVal menuItem_Eng As String) As Boolean
        Me._menuItem_id = menuItem_id
        Me._menuItem_Name = menuItem_Name
        Me._menuItem_Th = menuItem_Th
        Me._menuItem_Eng = menuItem_Eng

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' The new index is requested under the key menuItem_index before the duplicate
                    ' check below runs.
                    Dim numberDoc As Sy_AutoNumber = New Sy_AutoNumber
                    Me._menuItem_index = numberDoc.getSys_Value("menuItem_index")
                    numberDoc = Nothing

                Case enuOperation_Type.UPDATE
                    Me._menuItem_index = menuItem_index


            End Select

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' A duplicate menuItem_id makes SaveData return False without inserting, so
                    ' callers must check the Boolean result; no error is raised for this case.
                    If isExistID(Me._menuItem_id) Then
                        Return False
                    End If
                    If Insert_Master() Then
                        Return True
                    End If
                    Return False
                Case enuOperation_Type.UPDATE
                    If Updatecolor_Master() Then
                        Return True
                    End If
                    Return False
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
