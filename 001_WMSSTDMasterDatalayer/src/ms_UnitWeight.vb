' Reads and writes rows of the ms_UnitWeight table through the inherited SQL Server helper; the
' unit's weight is held as a Double in Description and stored as a SQL float. Each call sets the
' SQL text, connects, executes, keeps the result in _dataTable or _scalarOutput, and disconnects
' in a Finally block. The operation type given to the constructor steers SaveData to an insert or
' an update. Delete_Master only flags a row with status_id = -1 rather than removing it.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class ms_UnitWeight
    Inherits DBType_SQLServer

    ''' <summary>
    ''' SaveData handles only ADDNEW and UPDATE; any other value makes it return False.
    ''' </summary>
    Public Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    Dim _dataTable As New DataTable
    Dim _scalarOutput As String
    Dim _unitWeight_Index As String
    Dim _unitWeight_Id As String
    ''' <summary>
    ''' Holds the numeric weight in spite of its name. Update_Master writes it into the SQL text,
    ''' while Insert_Master passes it as a float parameter.
    ''' </summary>
    Dim _description As Double
    Dim _add_by As String
    Dim _add_date As DateTime
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As DateTime
    Dim _update_branch As Integer

    ''' <summary>
    ''' Assigned only by the constructor, so it fixes what SaveData does for the life of the
    ''' instance.
    ''' </summary>
    Private objStatus As enuOperation_Type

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

    Public Property UnitWeight_Index() As String
        Get
            Return _unitWeight_Index
        End Get
        Set(ByVal Value As String)
            _unitWeight_Index = Value
        End Set
    End Property

    Public Property UnitWeight_Id() As String
        Get
            Return _unitWeight_Id
        End Get
        Set(ByVal Value As String)
            _unitWeight_Id = Value
        End Set
    End Property
   
    Public Property Description() As Double
        Get
            Return _description
        End Get
        Set(ByVal Value As Double)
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
    Public Property Add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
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
    Public Property Update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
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

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' When ColumnName is empty, lists every row not marked deleted; pFilterValue is not used.
    ''' </summary>
    Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim SQLstring As String = ""
        Dim strCondition As String = ""


        Try

            If ColumnName = "" Then
                SQLstring = " SELECT     *    FROM       ms_UnitWeight where status_id != -1"
                strCondition = ""
            Else

            End If


            SetSQLString() = SQLstring & strCondition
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
    ''' Loads the non-deleted row whose UnitWeight_Id equals pFilterValue. Quotes are doubled so
    ''' that a value such as a'b stays a single literal.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim SQLstring As String = " SELECT     *    FROM       ms_UnitWeight "
            Dim strCondition As String = ""
            strCondition &= " WHERE  ms_UnitWeight.UnitWeight_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString() = SQLstring & strCondition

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
    ''' Loads rows for one UnitWeight_Index regardless of status_id. Only an empty ColumnName builds
    ''' the query, and pFilterValue is appended as is, so it must be empty or start with AND/OR.
    ''' </summary>
    Sub SearchWeight(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal UnitWeight_Index As String)

        Dim SQLstring As String = ""
        Dim strCondition As String = ""

        Try

            If ColumnName = "" Then
                SQLstring = "SELECT     *    FROM       ms_UnitWeight where UnitWeight_Index ='" & Replace(UnitWeight_Index, "'", "''") & "'"
                strCondition = pFilterValue
            Else

            End If


            SetSQLString() = SQLstring & strCondition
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
    ''' Returns True when any row uses the Id, deleted rows included, because this query has no
    ''' status_id filter. A scalar of "0" or blank gives False; "1" gives True.
    ''' </summary>
    Function isChckID(ByVal _UnitWeight_Id As String) As Boolean

        Try
            Dim Str_chk As String = " select count(*) from ms_UnitWeight where UnitWeight_Id = @UnitWeight_Id  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@UnitWeight_Id", SqlDbType.VarChar, 15).Value = _UnitWeight_Id

            SetSQLString() = Str_chk

            SetCommandType = enuCommandType.SQL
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
    ''' Inserts the current index, Id and weight; add_by and add_branch come from W_Module, and
    ''' add_date from getdate(). status_id is not written here, so its value on a new row is decided
    ''' by the table itself. Returns True on success and rethrows any error after disconnecting.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String

        Try
            Try

                strSQL = " insert into ms_UnitWeight (UnitWeight_Index,UnitWeight_Id,Description,add_by,add_date,add_branch) "
                strSQL &= " values (@UnitWeight_Index,@UnitWeight_Id ,@description,@add_by,getdate(),@add_branch)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@UnitWeight_Index", SqlDbType.VarChar, 30).Value = _unitWeight_Index
                    .Parameters.Add("@UnitWeight_Id", SqlDbType.VarChar, 30).Value = _unitWeight_Id
                    .Parameters.Add("@description", SqlDbType.Float).Value = _description
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                End With

                SetSQLString() = strSQL
                SetCommandType = enuCommandType.SQL
                SetEXEC_TYPE = EXEC.ExecuteNonQuery
                connectDB()
                EXEC_Command()

                Return True

            Catch ex As Exception
                Throw ex
            End Try

        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites Id and weight on the row matched by _unitWeight_Index and stamps the update audit
    ''' columns. The weight is concatenated without quotes as a number, while string values have
    ''' their quotes doubled. Returns True whenever no exception occurs, even if no row matched.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String

        Try
            strSQL = "update ms_UnitWeight set unitWeight_Id='" & Replace(_unitWeight_Id, "'", "''") & "' "
            strSQL &= ",Description=" & _description & ""
            strSQL &= ",Update_by = '" & Replace(W_Module.WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE UnitWeight_Index='" & Replace(_unitWeight_Index, "'", "''") & "' "

            SetSQLString() = strSQL
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: sets only status_id to -1 and leaves update_by, update_date and update_branch
    ''' unchanged. The index is also stored in _unitWeight_Index.
    ''' </summary>
    Function Delete_Master(ByVal unitWeight_Index As String) As Boolean
        _unitWeight_Index = unitWeight_Index
        Dim strSQL As String

        Try

            strSQL = "update ms_UnitWeight set status_id = -1"
            strSQL &= " WHERE unitWeight_Index='" & Replace(_unitWeight_Index, "'", "''") & "' "
            SetSQLString() = strSQL
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Called by SaveData before an insert. It binds the _unitWeight_Id field rather than its
    ''' argument; SaveData sets that field to the same Id just before the call, so the result
    ''' matches. Like isChckID, it counts rows of every status.
    ''' </summary>
    Private Function isExistID(ByVal _size_Id As String) As Boolean

        Try
            Dim Str_chk As String = " select count(*) from ms_UnitWeight where UnitWeight_Id = @UnitWeight_Id  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@UnitWeight_Id", SqlDbType.VarChar, 20).Value = _unitWeight_Id

            SetSQLString() = Str_chk

            SetCommandType = enuCommandType.SQL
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
    ''' Stores Id and weight in the fields first, because Insert_Master, Update_Master and isExistID
    ''' all read the fields. ADDNEW takes a new index from Sy_AutoNumber and ignores the index
    ''' argument; UPDATE uses the argument. ADDNEW returns False if the Id is in any row, even a
    ''' deleted one; otherwise it inserts and returns True.
    ''' </summary>
    Public Function SaveData(ByVal _UnitWeight_Index As String, ByVal _UnitWeight_Id As String, ByVal _description As Double) As Boolean

        Me._UnitWeight_Id = _UnitWeight_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objAutoNumber As New Sy_AutoNumber
                Me._UnitWeight_Index = objAutoNumber.getSys_Value("UnitWeight_Index")
                objAutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                Me._UnitWeight_Index = _UnitWeight_Index
        End Select

        Dim rtVal As Boolean

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    rtVal = isExistID(_UnitWeight_Id)

                    If rtVal = True Then
                        Return False
                    End If

                    rtVal = Insert_Master()
                    If rtVal = True Then

                        Return True
                    Else
                        Return False
                    End If

                ' Updates run with no Id check and return True once the statement executes.
                Case enuOperation_Type.UPDATE
                    rtVal = Update_Master()
                    If rtVal = True Then

                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
