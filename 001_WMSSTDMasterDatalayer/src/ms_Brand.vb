' Maintains the ms_Brand table through the inherited SQL Server helper. Each method clears the
' shared command's parameters, binds values, sets the SQL text and exec type, connects, executes
' and disconnects in Finally. Rows are left in DataTable and counts in ScalarOutput. SaveData
' follows the mode given to the constructor. ADDNEW takes a new brand_Index from the auto-number
' helper, refuses a brand_Id that is already live, and inserts, also generating a brand_Id when
' none was supplied. UPDATE rewrites the row at the given index. Deletion sets status_id to -1,
' and every list query except Searchms_Brand, as well as both ID checks, skip those rows.
Imports WMS_STD_Formula
Public Class ms_Brand
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Set once by the constructor. SaveData switches on it, so an instance created for UPDATE
    ''' never inserts.
    ''' </summary>
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Replaced by every select. Read it immediately after the search call that filled it.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    Private _brand_Index As String
    Private _brand_Id As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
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
    Public Property Brand_Index() As String
        Get
            Return _brand_Index
        End Get
        Set(ByVal value As String)
            _brand_Index = value
        End Set
    End Property
    Public Property Brand_Id() As String
        Get
            Return _brand_Id
        End Get
        Set(ByVal value As String)
            _brand_Id = value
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

    ''' <summary>
    ''' Fixes the save mode for the whole lifetime of the instance.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        'This Class must contract with Operation type
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Returns True when any brand whose status_id is not -1 has this Brand_Id. A count of "0" or
    ''' an empty result gives False. The ID is bound as VarChar 15, whereas isExistID uses 20.
    ''' </summary>
    Public Function isChckID(ByVal _Brand_Id As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_Brand where Brand_Id = @Brand_Id And status_id  <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Brand_Id", SqlDbType.VarChar, 15).Value = _Brand_Id
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Reads the row at Brand_Index with no status filter, so soft-deleted brands are returned too.
    ''' pFilterValue is concatenated after the parameterised WHERE, so it has to be empty or a SQL
    ''' continuation such as an AND condition.
    ''' </summary>
    Public Sub Searchms_Brand(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Brand_Index As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            If ColumnName = "" Then
                strSQL = "SELECT     *    FROM       ms_Brand where Brand_Index = @Brand_Index"
                strWhere = pFilterValue
            Else

            End If

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Brand_Index", SqlDbType.VarChar, 13).Value = Brand_Index
            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' With an empty ColumnName, loads all brands whose status_id is not -1. No parameters are
    ''' bound for this query.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM       ms_Brand where status_id != -1"

                strWhere = ""
            Else

            End If

            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' Unlike Searchms_Brand, this query also drops soft-deleted rows, so the brand_Id of a deleted
    ''' brand yields an empty DataTable.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Try

            Dim strSQL As String = " SELECT     *    FROM       ms_brand "
            Dim strWhere As String = ""

            strWhere = strWhere & " WHERE  ms_brand.brand_Id = @brand_Id and status_id != -1"

            Me.SQLServerCommand.Parameters.Clear()
            ' Clearing first is required because the command is shared with every other method.
            ' Otherwise @brand_Id could be added a second time.
            Me.SQLServerCommand.Parameters.Add("@brand_Id", SqlDbType.VarChar, 15).Value = pFilterValue
            Me.SetSQLString = strSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' WhereString is appended directly after "status_id &lt;&gt; -1", so it must be empty or start
    ''' with a connector. For example, " and brand_Id like 'A%'" narrows the result to live brands
    ''' whose IDs start with A.
    ''' </summary>
    Public Sub getAllBrand(ByVal WhereString As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = " select  * from ms_Brand "
            strSQL &= " where status_id  <> -1"
            Me.SetSQLString = strSQL & WhereString
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Same as getAllBrand, but also leaves out the row whose Brand_Index is the string '-1'.
    ''' </summary>
    Public Sub getBrand(ByVal WhereString As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = " select  * from ms_Brand "
            strSQL &= " where Brand_Index not in ('-1') and status_id  <> -1"
            Me.SetSQLString = strSQL & WhereString
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try


    End Sub
    ''' <summary>
    ''' Inserts the brand held in the fields. A blank _brand_Id is replaced by one from
    ''' Sy_AutoNumber.getSys_ID before the SQL is built. The generated ID stays in the field and can
    ''' be read through Brand_Id afterwards.
    ''' </summary>
    Private Function Insertbrand_Master() As Boolean
        Dim strSQL As String
        Try
            ' VB's Trim returns an empty string for Nothing, so a null ID is also generated.
            If Trim(_brand_Id) = "" Then
                Dim _AutoNumber As Sy_AutoNumber
                _AutoNumber = New Sy_AutoNumber
                _brand_Id = _AutoNumber.getSys_ID("brand_Id")
                _AutoNumber = Nothing
            End If
            strSQL = " insert into ms_brand (brand_Index,brand_Id,Description,add_by,add_date,add_branch) "
            strSQL &= " values (@brand_Index,@brand_Id ,@description,@add_by,getdate(),@add_branch)"
            strSQL = strSQL

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@brand_Index", SqlDbType.VarChar, 13).Value = _brand_Index
                .Parameters.Add("@brand_Id", SqlDbType.VarChar, 15).Value = _brand_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description

                ' add_by and add_branch come from the logged-in user in W_Module, not from the
                ' Add_by and Add_branch properties. add_date is the server's getdate().
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            ' NonSelect must be set because isExistID, which SaveData calls just before this,
            ' leaves the exec type at Scalar.
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonSelect
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Rewrites brand_Id and Description for the row at _brand_Index. update_branch is written into
    ''' the SQL text as a literal number, while the other values are bound parameters.
    ''' </summary>
    Private Function Updatebrand_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_brand set brand_Id=@brand_Id ,Description=@description"
            strSQL &= ",Update_by = @update_by"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE brand_Index=@brand_Index "
            strSQL = strSQL

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@brand_Id", SqlDbType.VarChar, 15).Value = _brand_Id
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@brand_Index", SqlDbType.VarChar, 13).Value = _brand_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonSelect
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception

            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft delete that marks status_id as -1 and stamps update_by, update_date and update_branch.
    ''' The row stays in the table, but isChckID, isExistID, SearchData_Click, SelectData_For_Edit,
    ''' getAllBrand and getBrand no longer return it. The index is also kept in _brand_Index.
    ''' </summary>
    Public Function Deletebrand_Master(ByVal brand_Index As String) As Boolean
        _brand_Index = brand_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_brand set status_id = -1"
            strSQL &= ",Update_by = @update_by"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & W_Module.WV_Branch_ID & " "
            strSQL &= " WHERE brand_Index=@brand_Index "

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@brand_Index", SqlDbType.VarChar, 13).Value = _brand_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonSelect
            Me.connectDB()
            Me.EXEC_Command()
            ' True only means no exception was raised. It does not reflect how many rows the
            ' update touched.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SaveData calls this before inserting. It binds brand_Id as VarChar 20, wider than the 15
    ''' used by the insert.
    ''' </summary>
    Public Function isExistID(ByVal _brand_Id As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_brand where brand_Id = @brand_Id And status_id  <> -1  "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@brand_Id", SqlDbType.VarChar, 20).Value = _brand_Id
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' The ID and description are stored in the fields first so that the insert and update methods
    ''' read them. In ADDNEW mode the passed index is ignored, and getSys_Value supplies a new one
    ''' before the duplicate check runs.
    ''' </summary>
    Public Function SaveData(ByVal _brand_Index As String, ByVal _brand_Id As String, ByVal _description As String) As Boolean

        Me._brand_Id = _brand_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim _AutoNumber As Sy_AutoNumber
                _AutoNumber = New Sy_AutoNumber
                Me._brand_Index = _AutoNumber.getSys_Value("brand_Index")
                _AutoNumber = Nothing

            Case enuOperation_Type.UPDATE
                Me._brand_Index = _brand_Index
        End Select


        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' A live duplicate brand_Id makes SaveData return False without inserting.
                    ' With a blank ID, the check runs against the blank value, and
                    ' Insertbrand_Master then generates the ID.
                    If isExistID(_brand_Id) = True Then
                        Return False
                    Else
                        If Insertbrand_Master() = True Then
                            Return True
                        Else
                            Return False
                        End If

                    End If


                ' UPDATE writes without any ID check beforehand.
                Case enuOperation_Type.UPDATE
                    If Updatebrand_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else

            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' SaveData acts only on ADDNEW and UPDATE. ADDNEW through NULL take the values 0 to 4, and
    ''' SearchAll is fixed at 100.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        SearchAll = 100
    End Enum
End Class
