' Reads and writes rows of the ms_Plant table through the SQL Server helper inherited from
' DBType_SQLServer. Each database method follows the same sequence. It sets SetSQLString, and
' where needed SetCommandType and SetEXEC_TYPE. It then calls connectDB, runs EXEC_Command or
' EXEC_DataAdapter, copies the result into _scalarOutput or _dataTable, and calls disconnectDB in
' a Finally block. No method issues a SQL DELETE: a delete sets status_id to -1, and most read
' queries skip those rows. The operation type given to the constructor decides whether SaveData
' inserts or updates, so one instance serves one kind of save.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
#Region " Class ms_Plant "

Public Class ms_Plant

    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " Member Variable "

    ''' <summary>
    ''' Rows from the most recent query. Each search method replaces it, and the read-only DataTable
    ''' property exposes it.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Text form of the last ExecuteScalar result. isChckID and isExistID write it before comparing
    ''' it with "0".
    ''' </summary>
    Private _scalarOutput As String
    Private _Plant_Index As String
    Private _Plant_Id As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer


    ''' <summary>
    ''' Set once by the constructor. SaveData reads it to choose between insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type


#End Region


#Region " Constructors "
    ''' <summary>
    ''' Only ADDNEW and UPDATE change behaviour in this class, inside SaveData. Any other member,
    ''' such as DELETE, Construct, load or Tranction, makes SaveData return False.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Construct = 100
        load = 101
        Tranction = 102
    End Enum
#End Region
#Region " Property "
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
    Public Property Plant_Index() As String
        Get
            Return _Plant_Index
        End Get
        Set(ByVal Value As String)
            _Plant_Index = Value
        End Set
    End Property
    Public Property Plant_Id() As String
        Get
            Return _Plant_Id
        End Get
        Set(ByVal Value As String)
            _Plant_Id = Value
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
#Region " Method "

    ''' <summary>
    ''' Stores the operation type and nothing else, so Plant_Index, Plant_Id and Description start
    ''' as Nothing until assigned.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        Me.objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' Returns True when at least one active row (status_id not -1) has the given Plant_Id. The
    ''' count comes back through GetScalarOutput as text: "0" or blank means no match, and any other
    ''' value, such as "2", means a match. The parameter is declared VarChar(15), while isExistID
    ''' declares 20 for the same column.
    ''' </summary>
    Public Function isChckID(ByVal _Plant_Id As String) As Boolean
        Try

            Dim iSQL As String = ""


            iSQL = " select count(*) from ms_Plant where Plant_Id = @Plant_Id And status_id  <> -1 "
            ' The command object is shared by all methods of the instance, so its parameter list
            ' is emptied first to keep values from an earlier call out of this query.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Plant_Id", SqlDbType.VarChar, 15).Value = _Plant_Id


            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteScalar

            Me.connectDB()
            Me.EXEC_Command()


            Me._scalarOutput = Me.GetScalarOutput

            If Me.ScalarOutput.Trim = "0" Or Me.ScalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the query succeeds or throws, so disconnectDB is called on both paths.
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads ms_Plant rows whose Plant_Index equals the given value, with no status_id filter, so
    ''' rows marked -1 are returned as well. Only an empty ColumnName builds a query. Otherwise iSQL
    ''' and iFilter both stay empty, and an empty SQL string is handed to the adapter.
    ''' </summary>
    Public Sub Searchms_Plant(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Plant_Index As String)
        Dim iSQL As String = ""
        Dim iFilter As String = ""


        Try


            If ColumnName = "" Then

                ' Single quotes in Plant_Index are doubled so the value stays inside the SQL
                ' literal; for example, A'B is sent as 'A''B'.
                iSQL = "SELECT     *    " & _
                        "FROM       ms_Plant where Plant_Index ='" & Replace(Plant_Index, "'", "''") & "'"
                ' pFilterValue is appended directly after the closing quote, so a non-empty value
                ' must begin with its own connector, e.g. " AND Plant_Id = 'P1'".
                iFilter = pFilterValue

            Else

            End If


            Me.SetSQLString = iSQL & iFilter
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Loads every active plant into DataTable. iFilter is always empty, so no extra condition or
    ''' ordering is applied.
    ''' </summary>
    Public Sub SearchData_Click()
        Dim iSQL As String = ""
        Dim iFilter As String = ""


        Try

            iSQL = " SELECT     *    FROM       ms_Plant where status_id != -1"

            Me.SetSQLString = iSQL & iFilter
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads active rows whose Plant_Id equals pFilterValue, after doubling any single quotes. An
    ''' empty pFilterValue matches only rows whose Plant_Id is the empty string.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try

            Dim iSQL As String = " SELECT     *    FROM       ms_Plant "
            Dim iFilter As String = ""

            iFilter += " WHERE  ms_Plant.Plant_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            Me.SetSQLString = iSQL & iFilter
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads active plants plus a caller-supplied condition. WhereString is appended as raw SQL
    ''' right after "status_id &lt;&gt; -1", so it must start with a space and a connector, e.g. "
    ''' and Plant_Id like 'A%'". An empty string returns all active plants.
    ''' </summary>
    Public Sub getAllPlant(ByVal WhereString As String)

        Dim iSQL As String
        Dim iFilter As String

        iSQL = ""
        iFilter = ""

        Try

            iSQL = " select  * from ms_Plant "
            iSQL += " where status_id  <> -1"
            Me.SetSQLString = iSQL & WhereString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Same as getAllPlant, but it also leaves out the row whose Plant_Index is '-1'. WhereString
    ''' follows the same leading-space-and-connector rule.
    ''' </summary>
    Public Sub getPlant(ByVal WhereString As String)

        Dim iSQL As String
        Dim iFilter As String

        iSQL = ""
        iFilter = ""

        Try

            iSQL = " select  * from ms_Plant "
            iSQL += " where Plant_Index not in ('-1') and status_id  <> -1"
            Me.SetSQLString = iSQL & WhereString

            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one plant row from the current fields and returns True once the command has run. A
    ''' failure is rethrown rather than turned into False. Only SaveData calls it, for ADDNEW, after
    ''' _Plant_Index has been generated there.
    ''' </summary>
    Private Function InsertPlant_Master() As Boolean
        Dim iSQL As String ' SQL Statement
        Try
            Try

                ' A blank or whitespace-only Plant_Id is replaced by a code from
                ' Sy_AutoNumber.getSys_ID("Plant_Id"), so callers may leave the code empty on
                ' insert.
                If Trim(_Plant_Id) = "" Then
                    Dim genid As New WMS_STD_Formula.Sy_AutoNumber()
                    _Plant_Id = genid.getSys_ID("Plant_Id")
                    genid = Nothing
                End If


                ' add_date comes from the server's getdate(), not from the Add_date property.
                ' add_by and add_branch come from W_Module.WV_UserName and WV_Branch_ID at call
                ' time, not from the Add_by and Add_branch properties.
                iSQL = " insert into ms_Plant (Plant_Index,Plant_Id,Description,add_by,add_date,add_branch) "
                iSQL += " values (@Plant_Index,@Plant_Id ,@description,@add_by,getdate(),@add_branch)"

                iSQL += ""

                '---- Insert Master ----
                With Me.SQLServerCommand
                    'Create Parameter
                    .Parameters.Clear()
                    ' The declared sizes limit each value: Plant_Index 13 characters, Plant_Id 20
                    ' and Description 100.
                    .Parameters.Add("@Plant_Index", SqlDbType.VarChar, 13).Value = Me._Plant_Index
                    .Parameters.Add("@Plant_Id", SqlDbType.VarChar, 20).Value = Me._Plant_Id
                    .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = Me._description

                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

                End With

                Me.SetSQLString = iSQL
                Me.SetCommandType = enuCommandType.iSQLText
                Me.SetEXEC_TYPE = EXEC.iExecuteNonQuery

                Me.connectDB()
                Me.EXEC_Command()

                Return True
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            ' The outer Finally disconnects both when the insert succeeds and when the inner Catch
            ' rethrows.
            Me.disconnectDB()
            iSQL = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Rewrites Plant_Id and Description of the row keyed by _Plant_Index and stamps update_by,
    ''' update_date and update_branch. Text values are embedded as quote-doubled literals, and the
    ''' branch id is concatenated as a number. Returns True once the command runs, without checking
    ''' how many rows matched.
    ''' </summary>
    Private Function UpdatePlant_Master() As Boolean
        Dim iSQL As String ' SQL Statement
        Try
            Try
                iSQL = "update ms_Plant set Plant_Id='" & Replace(_Plant_Id, "'", "''") & "" & _
                        "' ,Description='" & Replace(_description, "'", "''") & "'"
                iSQL += ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
                iSQL += ",update_date=getdate() "
                iSQL += ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
                iSQL += " WHERE Plant_Index='" & Replace(_Plant_Index, "'", "''") & "' "
                Me.SetSQLString = iSQL
                Me.SetCommandType = enuCommandType.iSQLText
                Me.SetEXEC_TYPE = EXEC.iExecuteNonQuery
                Me.connectDB()
                Me.EXEC_Command()

                Return True
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            Me.disconnectDB()
            iSQL = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Marks a plant deleted by setting status_id to -1 and stamping the update columns for the
    ''' given Plant_Index, which is also stored in _Plant_Index. The row stays in the table.
    ''' isChckID, isExistID and every read method except Searchms_Plant skip it from then on.
    ''' </summary>
    Public Function DeletePlant_Master(ByVal Plant_Index As String) As Boolean
        _Plant_Index = Plant_Index
        Dim iSQL As String ' SQL Statement
        Try
            iSQL = ""
            iSQL = "update ms_Plant set status_id = -1"
            iSQL += ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            iSQL += ",update_date=getdate() "
            iSQL += ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            iSQL += " WHERE Plant_Index='" & Replace(_Plant_Index, "'", "''") & "' "
            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            iSQL = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Runs the same active-row count as isChckID, but with a VarChar(20) parameter. SaveData uses
    ''' this check to reject a Plant_Id that is already in use when adding.
    ''' </summary>
    Public Function isExistID(ByVal _Plant_Id As String) As Boolean
        Try

            Dim iSQL As String = ""

            iSQL = " select count(*) from ms_Plant where Plant_Id = @Plant_Id And status_id  <> -1  "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Plant_Id", SqlDbType.VarChar, 20).Value = _Plant_Id

            Me.SetSQLString = iSQL
            Me.SetCommandType = enuCommandType.iSQLText
            Me.SetEXEC_TYPE = EXEC.iExecuteScalar

            Me.connectDB()
            Me.EXEC_Command()

            Me._scalarOutput = Me.GetScalarOutput

            If Me.ScalarOutput.Trim = "0" Or Me.ScalarOutput.Trim = "" Then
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
    ''' Saves one plant according to the constructor's operation type and returns True on success.
    ''' For ADDNEW, the _Plant_Index argument is ignored and a new index comes from
    ''' Sy_AutoNumber.getSys_Value. For UPDATE, the argument becomes the key. Any other type matches
    ''' neither Select Case, so the function ends without a Return and yields False.
    ''' </summary>
    Public Function SaveData(ByVal _Plant_Index As String, ByVal _Plant_Id As String, ByVal _description As String) As Boolean

        Me._Plant_Id = _Plant_Id
        Me._description = _description

        Select Case objStatus
            Case enuOperation_Type.ADDNEW

                ' The index is fetched before the duplicate check below, so getSys_Value is called
                ' even when the add is then rejected.
                Dim gennum As New WMS_STD_Formula.Sy_AutoNumber()
                Me._Plant_Index = gennum.getSys_Value("Plant_Index")
                gennum = Nothing

            Case enuOperation_Type.UPDATE

                Me._Plant_Index = _Plant_Index

        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' A Plant_Id already held by an active row makes the add return False without
                    ' inserting. A blank Plant_Id is checked as blank here; only
                    ' InsertPlant_Master replaces it with a generated code.
                    If Me.isExistID(_Plant_Id) = True Then
                        Return False
                    Else
                        If Me.InsertPlant_Master = True Then
                            Return True

                        Else
                            Return False

                        End If

                    End If
                Case enuOperation_Type.UPDATE
                    If Me.UpdatePlant_Master = True Then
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

#End Region 
