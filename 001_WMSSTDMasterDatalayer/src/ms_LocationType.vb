' Reads and writes rows of the ms_LocationType table through the command, connection and result
' members inherited from DBType_SQLServer. Callers fill the properties first and then call Insert,
' Update or Delete, which write from the private fields. Before an insert, a blank LocationType_Id
' is filled from Sy_AutoNumber. Every read skips rows whose status_id is -1, which is the value
' Delete writes instead of removing the row. Read results land in the shared _dataTable and
' _scalarOutput fields, so a later call replaces them, and each database method connects itself
' and disconnects in its Finally block.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.Sy_AutoNumber

Public Class ms_LocationType
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the table from the latest GetAllAsDataTable, GetDataByDesc, GetDataByID or
    ''' SelectCountLocationType call. Insert, Update and Delete set it to Nothing in their Finally
    ''' blocks, so DataTable returns Nothing after any write until the next read.
    ''' </summary>
    Private _dataTable As New DataTable()
    ''' <summary>
    ''' Text form of the count produced by isExistID or isChckID, kept for ScalarOutput to read.
    ''' </summary>
    Private _scalarOutput As String
    Private _Branch_Id As Integer
    Private _Field_Name As String
    Private _IsUse As Boolean
    ''' <summary>
    ''' Update and Delete find the row by this key. Insert writes it exactly as given, so the caller
    ''' must set it before inserting, because only the Id is auto-numbered.
    ''' </summary>
    Private _locationType_Index As String
    Private _locationType_Id As String
    Private _locationType_Desc As String
    ''' <summary>
    ''' Written to the SystemType_Id column. GetAllAsDataTable labels 1, 2 and 3 as storage, staging
    ''' and dock locations.
    ''' </summary>
    Private _System_ID As Integer

    Public Property LocationType_Desc() As String
        Get
            Return _locationType_Desc
        End Get
        Set(ByVal value As String)
            _locationType_Desc = value
        End Set
    End Property

    Public Property LocationType_Id() As String
        Get
            Return _locationType_Id
        End Get
        Set(ByVal value As String)
            _locationType_Id = value
        End Set
    End Property

    Public Property LocationType_index() As String
        Get
            Return _locationType_Index
        End Get
        Set(ByVal value As String)
            _locationType_Index = value
        End Set
    End Property
    Public Property System_ID() As Integer
        Get
            Return _System_ID
        End Get
        Set(ByVal value As Integer)
            _System_ID = value
        End Set
    End Property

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

    Public Property Branch_Id() As Integer
        Get
            Return _Branch_Id
        End Get
        Set(ByVal Value As Integer)
            _Branch_Id = Value
        End Set
    End Property

    Public Property Field_Name() As String
        Get
            Return _Field_Name
        End Get
        Set(ByVal Value As String)
            _Field_Name = Value
        End Set
    End Property

    Public Property IsUse() As Boolean
        Get
            Return _IsUse
        End Get
        Set(ByVal Value As Boolean)
            _IsUse = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Counts non-deleted rows with this LocationType_Id and returns True for any count other than
    ''' zero. For example, a count of 1 comes back as "1" and gives True, while "0" or an empty
    ''' scalar gives False. The parameter is declared VarChar(20).
    ''' </summary>
    Public Function isExistID(ByVal _LocationType_Id As String) As Boolean
        Try
            Dim _sql As String
            _sql = " select count(*) from Ms_locationType where LocationType_Id = @LocationType_Id  and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@LocationType_Id", SqlDbType.VarChar, 20).Value = _LocationType_Id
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
            ' Runs whether the query succeeds or throws, so the connection opened above is closed
            ' on every path.
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Same non-deleted count and zero test as isExistID, except that the parameter is declared
    ''' VarChar(15), the width Insert and Update use for LocationType_Id.
    ''' </summary>
    Public Function isChckID(ByVal _locationType_Id As String) As Boolean
        Try
            Dim _sql As String
            _sql = " select count(*) from Ms_locationType where" & _
                   " LocationType_Id = @LocationType_Id and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@LocationType_Id", SqlDbType.VarChar, 15).Value = _locationType_Id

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
    ''' Counts non-deleted ms_Location rows whose locationType_index equals the given index. The
    ''' value is spliced into the SQL text with each single quote doubled, so a'b is sent as 'a''b'
    ''' and stays inside one literal.
    ''' </summary>
    Public Function SelectCountLocationType(ByVal pStrLocationTypeIndex As String) As Integer
        Dim _sql As String = " "
        Try
            _sql = " SELECT COUNT(*)  FROM ms_Location " & _
                    " WHERE    status_id <> -1 " & _
                    " AND locationType_index = '" & Replace(pStrLocationTypeIndex, "'", "''") & "'"

            Me.SetSQLString = _sql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = GetDataTable
            ' The query yields one row with one column, so the count is read from cell (0,0) of
            ' the filled table and converted from its text. The table also stays in DataTable.
            Return CInt(_dataTable.Rows(0).Item(0).ToString)
        Catch ex As Exception
            ' The new exception's message carries the full text of the original one, stack trace
            ' included.
            Throw New Exception(ex.ToString)
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads all non-deleted location types into DataTable instead of returning them, so the caller
    ''' reads the DataTable property afterwards.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim _sql As String = " "
        Try
            ' The CASE adds a SystemType column: 1 gives 'Storage Location', 2 'Staging Location',
            ' 3 'Dock Location', and any other value, NULL included, gives '0'.
            _sql = " SELECT     *, " & _
                   "SystemType =  case [SystemType_Id]" & _
                   "when 1 then 'Storage Location'" & _
                   "when 2 then 'Staging Location'" & _
                   "when 3 then 'Dock Location' " & _
                   "ELSE '0'" & _
                   " End  " & _
                   " FROM ms_LocationType " & _
                   " WHERE    status_id <> -1 "

            Me.SetSQLString = _sql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = GetDataTable
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the non-deleted rows whose Description equals the argument, with single quotes
    ''' doubled as in SelectCountLocationType. The same table is kept in DataTable, and an empty
    ''' table means no match.
    ''' </summary>
    Public Function GetDataByDesc(ByVal pstrDesc As String) As DataTable
        Dim _sql As String = " "
        Try
            _sql = " SELECT     * " & _
                   " FROM ms_LocationType " & _
                   " WHERE    Description = '" & Replace(pstrDesc, "'", "''") & "' " & _
                   " and status_id  not in (-1)"
            Me.SetSQLString = _sql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = GetDataTable
            Return Me._dataTable
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Looks up by LocationType_Id in the same way GetDataByDesc looks up by Description, and also
    ''' leaves the result in DataTable.
    ''' </summary>
    Public Function GetDataByID(ByVal pstrID As String) As DataTable
        Dim _sql As String = " "
        Try
            _sql = " SELECT     * " & _
                   " FROM ms_LocationType " & _
                   " WHERE    LocationType_Id = '" & Replace(pstrID, "'", "''") & "' " & _
                   " and status_id  not in (-1)"
            Me.SetSQLString = _sql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = GetDataTable
            Return Me._dataTable
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        Finally
            Me.disconnectDB()
        End Try
    End Function
#Region "CRUD"
    Public Sub Insert()
        Dim _sql As String = " "
        Try
            '----------------------------------------------------------
            ' If LocationType_Id is blank get auto number from sys_autonum 
            '----------------------------------------------------------
            If Trim(_locationType_Id) = "" Then
                ' Trim turns Nothing into an empty string, so an Id that was never set is
                ' auto-numbered as well. The generated Id is stored back, so LocationType_Id shows
                ' it after Insert returns.
                Dim aumNumber As New Sy_AutoNumber
                _locationType_Id = aumNumber.getSys_ID("LocationType_Id")
                Me._locationType_Id = _locationType_Id
                aumNumber = Nothing
            End If

            ' The description is bound through @Location_Description, so the parameter names added
            ' below have to match these placeholders exactly.
            _sql = " INSERT INTO ms_LocationType(" & _
                           "LocationType_Index," & _
                           "LocationType_Id," & _
                           "Description," & _
                           "SystemType_Id" & _
                           ")" & _
                   "       VALUES(" & _
                           "@LocationType_Index," & _
                           "@LocationType_Id," & _
                           "@Location_Description," & _
                           "@SystemType_Id" & _
                           ")"

            '----------------------------------------------------------
            ' Add Parameter : Add value to parameter in SQL Statement
            '----------------------------------------------------------
            With Me.SQLServerCommand.Parameters
                ' Clearing first drops parameters left on the shared command by an earlier call,
                ' which would otherwise travel with this statement.
                .Clear()
                .Add(New SqlParameter("@LocationType_Index", SqlDbType.VarChar, 13)).Value = Me._locationType_Index
                .Add(New SqlParameter("@LocationType_Id", SqlDbType.VarChar, 15)).Value = Me._locationType_Id
                .Add(New SqlParameter("@Location_Description", SqlDbType.NVarChar, 100)).Value = Me._locationType_Desc
                .Add(New SqlParameter("@SystemType_Id", SqlDbType.Int)).Value = Me._System_ID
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

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        Finally
            ' Because this runs in Finally, DataTable returns Nothing after any write, even one
            ' that threw.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites Id, Description and SystemType_Id of the row found by LocationType_Index, setting
    ''' the index to its own value. status_id is not checked, so a row already marked deleted is
    ''' updated too.
    ''' </summary>
    Public Sub Update()
        Dim _sql As String = " "
        Try

            _sql = " UPDATE ms_LocationType " & _
                   " SET LocationType_Index= @locationType_Index,  " & _
                   "LocationType_Id= @locationType_Id,  " & _
                   "Description= @locationType_Desc, " & _
                   "  SystemType_Id= @SystemType_Id " & _
                   "  WHERE LocationType_Index = @locationType_Index "

            '----------------------------------------------------------
            ' Add Parameter : Add value to parameter in SQL Statement
            '----------------------------------------------------------
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@LocationType_Index", SqlDbType.VarChar, 13)).Value = Me._locationType_Index
                .Add(New SqlParameter("@LocationType_Id", SqlDbType.VarChar, 15)).Value = Me._locationType_Id
                .Add(New SqlParameter("@locationType_Desc", SqlDbType.NVarChar, 100)).Value = Me._locationType_Desc
                .Add(New SqlParameter("@SystemType_Id", SqlDbType.Int)).Value = Me._System_ID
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

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete that sets Status_Id to -1 instead of removing the row. This hides the row from
    ''' every read in this class while it stays in the table.
    ''' </summary>
    Public Sub Delete()
        Dim _sql As String = ""
        Try

            _sql = " UPDATE ms_LocationType SET Status_Id=-1 " & _
                   " WHERE LocationType_Index = @LocationType_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' If() sends an empty string when the index was never set, so the statement then
                ' targets rows with an empty index instead of getting a null parameter.
                .Add(New SqlParameter("@LocationType_Index", SqlDbType.VarChar, 13)).Value = If(Me._locationType_Index, "")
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

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
#End Region

End Class
