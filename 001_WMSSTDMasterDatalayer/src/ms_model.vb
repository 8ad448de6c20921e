' Manages rows of the ms_model table through the command and connection members inherited from
' DBType_SQLServer. The operation passed to the constructor decides what SaveData does. ADDNEW
' takes a new model_Index from Sy_AutoNumber, refuses a model_Id already held by a non-deleted
' row, then inserts; UPDATE rewrites the row with the given index. Deletemodel_Master and the
' search methods run regardless of that mode, deletion only sets status_id to -1, and most reads
' skip such rows. Read results go to the shared _dataTable or _scalarOutput fields, and each
' database method connects itself and disconnects in its Finally block.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.Sy_AutoNumber
Public Class ms_Model
    Inherits DBType_SQLServer
#Region "Variable"

    ''' <summary>
    ''' Filled by Searchms_Model, SearchData_Click and SelectData_For_Edit for the caller to read
    ''' through DataTable. No write method in this class clears it.
    ''' </summary>
    Private _dataTable As New DataTable()
    ''' <summary>
    ''' Holds the count text from isChckID or isExistID.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Updatemodel_Master and Deletemodel_Master match rows on this key. In ADDNEW mode SaveData
    ''' replaces it with the value returned by Sy_AutoNumber.getSys_Value.
    ''' </summary>
    Private _model_Index As String
    Private _model_Id As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Operation mode, set once by the constructor and read only by SaveData.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

#Region "Enum"
    ''' <summary>
    ''' Only ADDNEW and UPDATE lead to a write in SaveData. Any other value makes SaveData return
    ''' False without touching the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
#End Region

#Region "DB Filed Property"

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

    Public Property Model_Index() As String
        Get
            Return _model_Index
        End Get
        Set(ByVal value As String)
            _model_Index = value
        End Set
    End Property

    Public Property Model_Id() As String
        Get
            Return _model_Id
        End Get
        Set(ByVal value As String)
            _model_Id = value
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

    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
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

    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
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
#End Region

#Region "New"

    ''' <summary>
    ''' objStatus has no setter, so the mode chosen here holds for the life of the instance.
    ''' Inserting and updating therefore need separate instances.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Counts non-deleted rows with this Model_Id: "0" or an empty scalar gives False, and any
    ''' other count such as "1" gives True. It runs the same query as isExistID, but with the
    ''' parameter declared VarChar(15).
    ''' </summary>
    Public Function isChckID(ByVal _Model_Id As String) As Boolean
        Try
            Dim _sql As String
            _sql = " select count(*) from ms_Model where Model_Id = @Model_Id and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Model_Id", SqlDbType.VarChar, 15).Value = _Model_Id

            Me.SetSQLString = _sql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Only_ExecuteScalar

            Me.connectDB()
            Me.EXEC_Command()
            Me._scalarOutput = GetScalarOutput
            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' With an empty ColumnName, selects the row with the given Model_Index whether deleted or not.
    ''' pFilterValue is appended verbatim after the WHERE clause, so an extra filter must begin with
    ''' a space and a keyword, e.g. " and status_id &lt;&gt; -1". With any other ColumnName both
    ''' parts stay empty and an empty SQL string is handed to the base class.
    ''' </summary>
    Public Sub Searchms_Model(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Model_Index As String)
        Dim _sqlField As String = ""
        Dim _sqlWhere As String = ""
        Try
            '-----------------------------------------------------------------
            'Get Data
            '-----------------------------------------------------------------
            If ColumnName = "" Then
                _sqlField = "SELECT     *" & _
                            "    FROM       ms_Model" & _
                            " where Model_Index ='" & Replace(Model_Index, "'", "''") & "'"
                _sqlWhere = pFilterValue
            Else

            End If
            '-----------------------------------------------------------------
            ' Set value for execute
            '-----------------------------------------------------------------
            Me.SetSQLString = _sqlField & _sqlWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            '-----------------------------------------------------------------
            ' Return DataTable
            '-----------------------------------------------------------------
            Me._dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    '------------------------------------------------------------------------
    ' Use for search data 
    '------------------------------------------------------------------------
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        ' With an empty ColumnName, loads every non-deleted model into DataTable with no further
        ' filter. With any other ColumnName the SQL text stays empty.
        Dim _sqlField As String = ""
        Dim _sqlWhere As String = ""
        Try
            '-----------------------------------------------------------------
            'Get Data
            '-----------------------------------------------------------------
            If ColumnName = "" Then
                _sqlField = " SELECT     *" & _
                            "    FROM       ms_model where status_id != -1 "
                _sqlWhere = ""
            Else

            End If
            '-----------------------------------------------------------------
            ' Set value for execute
            '-----------------------------------------------------------------
            Me.SetSQLString = _sqlField & _sqlWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            '-----------------------------------------------------------------
            ' Return DataTable
            '-----------------------------------------------------------------
            Me._dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Loads the non-deleted rows whose model_Id equals pFilterValue into DataTable, with single
    ''' quotes doubled as in Searchms_Model.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim _sql As String = " SELECT     *" & _
                                "    FROM       ms_model "
            Dim _where As String = ""
            _where = _where & " WHERE  ms_model.model_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            Me.SetSQLString = _sql & _where
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

#End Region
#Region "CRUD"

    ''' <summary>
    ''' Returns True once the statement runs and otherwise throws, so it never yields False.
    ''' SaveData's False results come only from the duplicate check or an unhandled mode.
    ''' </summary>
    Private Function Insertmodel_Master() As Boolean
        Dim _sql As String
        Try
            '----------------------------------------------------------
            ' If model_Id is blank get auto number from sys_autonum 
            '----------------------------------------------------------
            If Trim(_model_Id) = "" Then
                ' Trim gives "" for both blank and Nothing, so either is replaced by the value
                ' Sy_AutoNumber returns for model_Id. SaveData's duplicate check has therefore
                ' already run against the blank value.
                Dim aumNumber As New Sy_AutoNumber
                _model_Id = aumNumber.getSys_ID("model_Id")
                Me._model_Id = _model_Id
                aumNumber = Nothing
            End If
            '----------------------------------------------------------
            _sql = " insert into ms_model (model_Index,model_Id,Description,add_by,add_date,add_branch) "
            ' add_date is set by the server's getdate(), so the Add_date property is not what gets
            ' stored.
            _sql += " values (@model_Index,@model_Id ,@description,@add_by,getdate(),@add_branch)"
            _sql = _sql

            '----------------------------------------------------------
            ' Add Parameter : Add value to parameter in SQL Statement
            '----------------------------------------------------------
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@model_Index", SqlDbType.VarChar, 13).Value = _model_Index
                .Parameters.Add("@model_Id", SqlDbType.VarChar, 15).Value = _model_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                ' add_by and add_branch come from WV_UserName and WV_Branch_ID, not from the
                ' Add_by and Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With
            '----------------------------------------------------------
            'Set Value for execute
            '----------------------------------------------------------
            Me.SetSQLString = _sql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            '----------------------------------------------------------
            ' Execute
            '----------------------------------------------------------
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            _sql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites model_Id and Description of the row matched by model_Index and stamps update_by,
    ''' update_date and update_branch. status_id is not checked, so a soft-deleted row is updated as
    ''' well, and like the insert it returns True or throws.
    ''' </summary>
    Private Function Updatemodel_Master() As Boolean
        Dim _sql As String
        Try
            _sql = "update ms_model set model_Id=@model_Id " _
                                     + ",Description=@description"
            _sql = _sql + ",Update_by = @update_by"
            _sql += ",update_date=getdate() "
            _sql = _sql + ",update_branch= @update_branch "
            _sql = _sql + " WHERE model_Index=@model_Index "

            With SQLServerCommand
                .Parameters.Clear()
                ' If() swaps a Nothing field for an empty string, so a blank Id or description is
                ' written as ''.
                .Parameters.Add("@model_Id", SqlDbType.VarChar, 15).Value = If(_model_Id, "")
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = If(_description, "")
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = If(WV_UserName, "")
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@model_Index", SqlDbType.VarChar, 13).Value = If(_model_Index, "")
            End With
            '----------------------------------------------------------
            'Set Value for execute
            '----------------------------------------------------------
            Me.SetSQLString = _sql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            '----------------------------------------------------------
            ' Execute
            '----------------------------------------------------------
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            _sql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes by setting status_id to -1 and stamping the update columns, in any constructor
    ''' mode, and leaves the given index in Model_Index. The row then drops out of isExistID,
    ''' isChckID, SearchData_Click and SelectData_For_Edit, so a later ADDNEW may reuse its
    ''' model_Id.
    ''' </summary>
    Public Function Deletemodel_Master(ByVal model_Index As String) As Boolean
        Me._model_Index = model_Index
        Dim _sql As String
        Try
            _sql = "update ms_model set status_id = -1"
            _sql = _sql + ",Update_by = @update_by"
            _sql += ",update_date=getdate() "
            _sql = _sql + ",update_branch= @update_branch "
            _sql = _sql + " WHERE model_Index=@model_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = If(WV_UserName, "")
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@model_Index", SqlDbType.VarChar, 13).Value = If(_model_Index, "")
            End With
            '----------------------------------------------------------
            'Set Value for execute
            '----------------------------------------------------------
            Me.SetSQLString = _sql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            '----------------------------------------------------------
            ' Execute
            '----------------------------------------------------------
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            _sql = Nothing
        End Try
    End Function
#End Region

#Region "Business rule function"


    ''' <summary>
    ''' SaveData calls this before an insert. The parameter is declared VarChar(20), wider than the
    ''' 15 used when the Id is written.
    ''' </summary>
    Public Function isExistID(ByVal _model_Id As String) As Boolean
        Try
            Dim _sql As String
            _sql = " select count(*) from ms_model where model_Id = @model_Id and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@model_Id", SqlDbType.VarChar, 20).Value = _model_Id
            Me.SetSQLString = _sql
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.Only_ExecuteScalar

            Me.connectDB()
            Me.EXEC_Command()
            Me._scalarOutput = GetScalarOutput
            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
#End Region

#Region "Save By Operation"
    ''' <summary>
    ''' The incoming _model_Index is used only in UPDATE mode; ADDNEW takes its index from
    ''' Sy_AutoNumber.getSys_Value instead. model_Id and description are stored for either mode
    ''' before any branch.
    ''' </summary>
    Public Function SaveData(ByVal _model_Index As String, _
                        ByVal _model_Id As String,
                        ByVal _description As String) As Boolean
        Me._model_Id = _model_Id
        Me._description = _description
        ' The index is fetched before the duplicate check, so ADDNEW calls getSys_Value even when
        ' the insert is then refused.
        Select Case Me.objStatus
            Case enuOperation_Type.ADDNEW
                Dim aumNumber As New Sy_AutoNumber
                Me._model_Index = aumNumber.getSys_Value("model_Index")
                aumNumber = Nothing

            Case enuOperation_Type.UPDATE
                Me._model_Index = _model_Index

        End Select
        Try
            Dim i As Boolean
            Select Case Me.objStatus
                Case enuOperation_Type.ADDNEW
                    ' Example: in ADDNEW mode with _model_Id "M01", if a non-deleted row already
                    ' holds "M01", the count is 1 and SaveData returns False without inserting. A
                    ' blank Id is checked against '' and, if no row matches, the insert
                    ' auto-numbers it.
                    i = isExistID(_model_Id)
                    If i = True Then
                        Return False
                    Else
                        Dim result As Boolean = Insertmodel_Master()
                        If result = True Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Case enuOperation_Type.UPDATE
                    Dim result As Boolean = Updatemodel_Master()
                    If result = True Then
                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try

        ' Reached only when the mode is DELETE, SEARCH or NULL, since both handled modes return
        ' inside the Try.
        Return False
    End Function

#End Region


End Class
