' Stores and reads vehicle-type master rows in the ms_VehicleType table on SQL Server, using the
' query plumbing inherited from DBType_SQLServer. The constructor fixes an operation mode, and
' SaveData uses that mode to choose between an insert with a duplicate check and an update keyed
' on VehicleType_Index. Each database method clears and refills the parameters on
' SQLServerCommand, sets the SQL text and the execution type, opens the connection, runs the
' command and closes the connection in Finally. Searches fill the DataTable property and count
' checks fill ScalarOutput. Rows are removed by setting status_id to -1 rather than being deleted.
Imports WMS_STD_Formula
Imports System.Data.SqlClient

Public Class ms_VehicleType
    Inherits DBType_SQLServer

#Region "Declare"
    ''' <summary>
    ''' Replaced by each search with the table the base adapter returned; it starts as an empty
    ''' table, so DataTable holds a table before the first search runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Holds the raw text of the last count query run by isChckID or isExistID, which stays
    ''' readable afterwards through ScalarOutput.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property

    Private _VehicleType_Index As String
#End Region

#Region "Properties"

    Public Property VehicleType_Index() As String
        Get
            VehicleType_Index = _VehicleType_Index
        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set
    End Property

    Private _VehicleType_ID As String
    Public Property VehicleType_ID() As String
        Get
            VehicleType_ID = _VehicleType_ID
        End Get
        Set(ByVal Value As String)
            _VehicleType_ID = Value
        End Set
    End Property

    Private _Description As String
    Public Property Description() As String
        Get
            Description = _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property


    ''' <summary>
    ''' Stored as a Double but exposed as a String, so VB converts the value on every get and set;
    ''' setting "12.5" stores 12.5, and a non-numeric string throws InvalidCastException when it is
    ''' assigned.
    ''' </summary>
    Private _Weight As Double
    Public Property Weight() As String
        Get
            Weight = _Weight
        End Get
        Set(ByVal Value As String)
            _Weight = Value
        End Set
    End Property


    Private _pallet As Integer
    ''' <summary>
    ''' An Integer behind a String property, so setting "2.5" stores 2 and "3.5" stores 4 by
    ''' banker's rounding; reading the property returns the whole number as text.
    ''' </summary>
    Public Property pallet() As String
        Get
            pallet = _pallet
        End Get
        Set(ByVal Value As String)
            _pallet = Value
        End Set
    End Property

    Private _Volume As Double
    ''' <summary>
    ''' Uses the same String-to-Double conversion as Weight, and the value is sent to SQL Server as
    ''' Float by both the insert and the update.
    ''' </summary>
    Public Property Volume() As String
        Get
            Volume = _Volume
        End Get
        Set(ByVal Value As String)
            _Volume = Value
        End Set
    End Property

    Private _add_by As String
    ''' <summary>
    ''' The insert and update write the current user from W_Module.WV_UserName, not the value of
    ''' this property.
    ''' </summary>
    Public Property Add_by() As String
        Get
            Add_by = _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property



    Private _add_date As Date
    Public Property Add_date() As Date
        Get
            Add_date = _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property Add_branch() As Integer
        Get
            Add_branch = _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String
        Get
            Update_by = _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property


    Private _update_date As Date
    Public Property Update_date() As Date
        Get
            Update_date = _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Private _update_branch As Integer
    Public Property Update_branch() As Integer
        Get
            Update_branch = _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

#End Region

#Region "Method"

    ''' <summary>
    ''' Set once by the constructor and read by SaveData to choose between the insert path and the
    ''' update path.
    ''' </summary>
    Private objStatus As enuOperation_Type


    ''' <summary>
    ''' Edit is an alias with the value of UPDATE, so an object built with Edit takes the update
    ''' path in SaveData; SaveData acts only on ADDNEW and UPDATE.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        CheckExitsing_Value = 100
        Edit = UPDATE
        [Nothing] = 101
        Others = 102
        SearchData = 103
        [Select] = 104
        Select_by_Criteria = 105
        type_Form = 106
    End Enum

    ''' <summary>
    ''' No other shown member changes the mode afterwards, so one instance performs one kind of
    ''' save.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()

        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Called from SaveData after the duplicate check and returns True once the command runs; any
    ''' database error is rethrown after Finally has closed the connection.
    ''' </summary>
    Private Function InsertVehicleType_Master() As Boolean
        Dim strSQL As String
        Try
            ' A blank or all-space ID is replaced with the next number from Sy_AutoNumber, so the
            ' user does not have to enter an ID.
            If Trim(_VehicleType_ID) = "" Then
                Dim Obj As New Sy_AutoNumber
                _VehicleType_ID = Obj.getSys_ID("VehicleType_Id")
                Obj = Nothing
            End If

            strSQL = " insert into ms_VehicleType(VehicleType_Index,VehicleType_ID,Description,Weight,pallet,Volume,Add_by,Add_branch)"
            strSQL &= " values (@VehicleType_Index,@VehicleType_ID,@Description,@Weight,@pallet,@Volume,@Add_by,@Add_branch)"

            strSQL = strSQL
            With SQLServerCommand
                ' The parameters are cleared first because this same command object is reused by
                ' every method of the instance, and parameters from an earlier call would
                ' otherwise remain on it.
                .Parameters.Clear()
                .Parameters.Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _VehicleType_Index
                .Parameters.Add("@VehicleType_ID", SqlDbType.VarChar, 13).Value = _VehicleType_ID
                .Parameters.Add("@description", SqlDbType.NVarChar, 100).Value = _Description
                .Parameters.Add("@Weight", SqlDbType.Float).Value = _Weight
                .Parameters.Add("@pallet", SqlDbType.Int).Value = _pallet
                .Parameters.Add("@Volume", SqlDbType.Float).Value = _Volume
                ' The audit columns take the signed-in user and branch from W_Module rather than
                ' from the Add_by and Add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.EXEC_COMMAND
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
    ''' Rewrites the editable columns of the row whose VehicleType_Index matches; the ID itself can
    ''' change here, and update_date comes from the server clock through getdate().
    ''' </summary>
    Private Function UpdateVehicle_Master() As Boolean
        Dim strSQL As String

        Try
            strSQL = "update ms_VehicleType set VehicleType_ID=@VehicleType_ID"
            strSQL &= ",Description=@description"
            strSQL &= ",Weight =@Weight"
            strSQL &= ",pallet =@pallet"
            strSQL &= ",Volume =@Volume"
            strSQL &= ",Update_by = @Update_by"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= @update_branch "
            strSQL &= " WHERE VehicleType_Index=@VehicleType_Index "
            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@VehicleType_ID", SqlDbType.VarChar).Value = If(_VehicleType_ID, "")
                .Parameters.Add("@description", SqlDbType.NVarChar, 100).Value = _Description
                .Parameters.Add("@Weight", SqlDbType.Float).Value = _Weight
                .Parameters.Add("@pallet", SqlDbType.Int).Value = _pallet
                .Parameters.Add("@Volume", SqlDbType.Float).Value = _Volume
                .Parameters.Add("@Update_by", SqlDbType.VarChar).Value = If(W_Module.WV_UserName, "")
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                ' A Nothing index becomes an empty string, which matches only a row whose index is
                ' empty; the method still returns True as long as no exception is raised.
                .Parameters.Add("@VehicleType_Index", SqlDbType.VarChar).Value = If(_VehicleType_Index, "")
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.EXEC_COMMAND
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
    ''' Performs a soft delete: it sets status_id to -1 and stamps the updater, leaving the row in
    ''' the table. SearchData_Click, isChckID and isExistID skip such rows, while SearchVehicleType
    ''' does not filter on status.
    ''' </summary>
    Public Function Delete_Master(ByVal VehicleType_Index As String) As Boolean
        _VehicleType_Index = VehicleType_Index
        Dim strSQL As String

        Try

            strSQL = "update ms_VehicleType set status_id = -1"
            strSQL &= ",Update_by = @Update_by"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= @update_branch "
            strSQL &= " WHERE VehicleType_Index=@VehicleType_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Update_by", SqlDbType.VarChar).Value = If(W_Module.WV_UserName, "")
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@VehicleType_Index", SqlDbType.VarChar).Value = If(_VehicleType_Index, "")
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.EXEC_COMMAND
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
    ''' pFilterValue is appended as raw SQL after the status condition, so it must begin with its
    ''' own connector, for example " and Description like '%van%'"; only an empty ColumnName builds
    ''' the base query.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM       ms_VehicleType where status_id != -1"
                strWhere = pFilterValue
            Else
            End If

            SetSQLString = strSQL & strWhere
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
    ''' Reads rows by index. Single quotes in the index are doubled before the value is placed in
    ''' the literal, so O'B is sent as 'O''B', and pFilterValue is appended as raw SQL just as in
    ''' SearchData_Click.
    ''' </summary>
    Public Sub SearchVehicleType(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal VehicleType_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""
        Try

            If ColumnName = "" Then
                strSQL = "SELECT     *    FROM       ms_VehicleType where VehicleType_Index ='" & Replace(VehicleType_Index, "'", "''") & "'"
                strWhere = pFilterValue
            Else
            End If

            SetSQLString = strSQL & strWhere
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
    ''' Counts the non-deleted rows that have this ID. The parameter shadows the field of the same
    ''' name, so the argument is tested rather than the stored ID, and values longer than 15
    ''' characters are cut to 15 by the parameter size.
    ''' </summary>
    Public Function isChckID(ByVal _VehicleType_ID As String) As Boolean
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_VehicleType where VehicleType_ID = @VehicleType_ID and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@VehicleType_ID", SqlDbType.VarChar, 15).Value = _VehicleType_ID
            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.EXEC_SCALAR
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' count(*) returns "0" when no row matches, which gives False, while "2" for two
            ' matching rows gives True; blank output is also read as no match.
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
    ''' Runs the same test as isChckID but with a 13-character parameter, and SaveData uses it
    ''' before an insert. With a blank ID it looks for existing rows whose ID is blank, not for the
    ''' number that InsertVehicleType_Master generates later.
    ''' </summary>
    Private Function isExistID(ByVal _VehicleType_ID As String) As Boolean
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_VehicleType where VehicleType_Id = @VehicleType_Id   and status_id <> -1 "

            SQLServerCommand.Parameters.Clear()

            SQLServerCommand.Parameters.Add("@VehicleType_Id", SqlDbType.VarChar, 13).Value = _VehicleType_ID


            SetSQLString = strSQL
            SetCommandType = enuCommandType.SQLCommand
            SetEXEC_TYPE = EXEC.EXEC_SCALAR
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
    ''' The parameters share names with the fields, so the Me. prefix is what sends each assignment
    ''' to the field; without it the values would be written back into the arguments. The Weight,
    ''' pallet and Volume strings are converted as they are stored, so a bad number throws here.
    ''' </summary>
    Public Function SaveData(_VehicleType_Index As String, _VehicleType_Id As String, _description As String, _Weight As String, _pallet As String, _Volume As String) As Boolean
        Me._VehicleType_ID = _VehicleType_Id
        Me._Description = _description
        Me._Weight = _Weight
        Me._pallet = _pallet
        Me._Volume = _Volume


        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim Obj As New Sy_AutoNumber
                ' The new index is requested from Sy_AutoNumber before the duplicate check, so it
                ' is requested even when the save is then refused.
                Me._VehicleType_Index = Obj.getSys_Value("VehicleType_Index")
                Obj = Nothing
            Case enuOperation_Type.UPDATE
                ' In update mode the caller's index selects the row to change; in any other mode
                ' the field keeps its previous value.
                Me._VehicleType_Index = _VehicleType_Index
        End Select

        Try

            ' A mode other than ADDNEW or UPDATE matches no case, so the function ends without a
            ' Return and yields False.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' วนเช็ครหัสซ้ำ
                    If isExistID(_VehicleType_Id) = True Then
                        Return False
                    End If

                    ' insert write master
                    If InsertVehicleType_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    ' update write master
                    If UpdateVehicle_Master() = True Then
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

End Class
