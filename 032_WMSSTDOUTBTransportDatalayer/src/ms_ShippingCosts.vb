' Reads and maintains rows of the ms_ShippingCosts table. The caller fills the record properties
' first; InsertData and UpdateData then write them through parameters inside a transaction, and
' Delete marks the row with Status -1 instead of removing it. isChckID and isExistID tell whether
' a ShippingCosts_ID is already used by a row not so marked, while GetAllData returns rows
' filtered by a SQL fragment from the caller. Every method uses the base class's single
' SQLServerCommand, so each clears its parameters before adding its own and closes the connection
' when done.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class ms_ShippingCosts
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "Declare Variable"
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _ShippingCosts_Index As String = ""
    Private _ShippingCosts_ID As String = ""
    Private _ShippingCosts_Name As String = ""
    Private _Price As Double
    Private _add_by As String = ""
    ''' <summary>
    ''' _add_date and _update_date are never sent to the database; the insert and update statements
    ''' stamp getdate() on the server instead.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Status -1 marks a deleted row (see Delete), and both ID checks ignore such rows.
    ''' </summary>
    Private _Status As Integer

#End Region
#Region "Property"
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
    ''' <summary>
    ''' Key used by UpdateData and Delete to find the row; their parameters send at most 13
    ''' characters of it.
    ''' </summary>
    Public Property ShippingCosts_Index() As String
        Get
            Return _ShippingCosts_Index
        End Get
        Set(ByVal value As String)
            _ShippingCosts_Index = value
        End Set
    End Property
    Public Property ShippingCosts_ID() As String
        Get
            Return _ShippingCosts_ID
        End Get
        Set(ByVal value As String)
            _ShippingCosts_ID = value
        End Set
    End Property
    Public Property ShippingCosts_Name() As String
        Get
            Return _ShippingCosts_Name
        End Get
        Set(ByVal value As String)
            _ShippingCosts_Name = value
        End Set
    End Property
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal value As Double)
            _Price = value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property
#End Region 'Property
#Region "Function"
    ''' <summary>
    ''' strWhere is appended verbatim after "Where 1 = 1", so it must start with AND. An empty
    ''' string returns every row, including those with Status -1.
    ''' </summary>
    Public Function GetAllData(ByVal strWhere As String) As DataTable
        Dim strsql As String = " "
        Try
            strsql = "  Select * "
            strsql &= " from ms_ShippingCosts"
            strsql &= " Where 1 = 1 "
            SetSQLString = strsql & strWhere
            Me.connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    Public Function isChckID(ByVal _shipping_ID As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_ShippingCosts where ShippingCosts_ID = @Country_Code  and  status <> -1 "
            ' The command object is shared by all methods, so parameters left from an earlier call
            ' are cleared first.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Country_Code", SqlDbType.VarChar, 50).Value = _shipping_ID
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput()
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
    ''' Runs the same count as isChckID, but the parameter is sized 20 instead of 50; SqlParameter
    ''' sends at most Size characters of a string, so only the first 20 characters of the ID are
    ''' compared.
    ''' </summary>
    Public Function isExistID(ByVal _Country_Code As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_ShippingCosts where ShippingCosts_ID = @Country_Code and status <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Country_Code", SqlDbType.VarChar, 20).Value = _Country_Code
            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput()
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
    ''' Inserts one row from the current property values. connectDB must run before
    ''' BeginTransaction, which needs the open connection, and the command must be enlisted in the
    ''' transaction, because SqlClient will not run a command without it on a connection that has a
    ''' pending local transaction.
    ''' </summary>
    Public Function InsertData() As Boolean
        Dim strsql As String = " "
        connectDB()
        Dim scTrans As SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = scTrans
        Try
            ''insert to [ms_ShippingCosts]
            strsql = " INSERT INTO ms_ShippingCosts"
            strsql &= "  ("
            strsql &= "ShippingCosts_Index"
            strsql &= " ,ShippingCosts_ID"
            strsql &= " ,ShippingCosts_Name"
            strsql &= " ,Price"
            strsql &= " ,add_by"
            strsql &= " ,add_date"
            strsql &= " ,add_branch"
            strsql &= " ,update_by"
            strsql &= " ,update_date"
            strsql &= " ,update_branch"
            strsql &= " ,Status"
            strsql &= "  ) VALUES ( "

            strsql &= "@ShippingCosts_Index"
            strsql &= ",@ShippingCosts_ID"
            strsql &= ",@ShippingCosts_Name"
            strsql &= ",@Price"
            strsql &= ",@add_by"
            strsql &= ",getdate()"
            strsql &= ",@add_branch"
            strsql &= ",@update_by"
            strsql &= ",getdate()"
            strsql &= ",@update_branch"
            strsql &= ",@Status"
            strsql &= "  ) "

            With SQLServerCommand
                .Parameters.Clear()
                ' The index is not generated here, so the caller must set it. Each string value is
                ' cut to its parameter size when sent: 13 characters for the index and 50 for the
                ' others.
                .Parameters.Add("@ShippingCosts_Index", SqlDbType.VarChar, 13).Value = _ShippingCosts_Index
                .Parameters.Add("@ShippingCosts_ID", SqlDbType.VarChar, 50).Value = _ShippingCosts_ID
                .Parameters.Add("@ShippingCosts_Name", SqlDbType.VarChar, 50).Value = _ShippingCosts_Name
                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = _Price
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = _update_branch
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _Status
            End With

            SetSQLString = strsql
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            Me.EXEC_Command()

            ' Commits only after the single statement succeeds; on any exception the Catch rolls
            ' back and rethrows, so the method either returns True or throws, never returning
            ' False.
            scTrans.Commit()

            Return True
        Catch ex As Exception
            scTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the row whose ShippingCosts_Index matches with the property values, including
    ''' add_by and add_branch. add_date keeps its stored value and update_date becomes the server
    ''' time. If no row matches, nothing changes and the method still returns True, because the
    ''' affected-row count is not checked.
    ''' </summary>
    Public Function UpdateData() As Boolean
        Dim strsql As String = " "
        connectDB()
        Dim scTrans As SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = scTrans
        Try
            ''Update ms_ShippingCosts
            strsql = " Update ms_ShippingCosts Set "
            strsql &= " ShippingCosts_ID= @ShippingCosts_ID"
            strsql &= " ,ShippingCosts_Name= @ShippingCosts_Name"
            strsql &= " ,Price= @Price"
            strsql &= " ,add_by= @add_by"
            strsql &= " ,add_branch= @add_branch"
            strsql &= " ,update_by= @update_by"
            strsql &= " ,update_date= getdate()"
            strsql &= " ,update_branch= @update_branch"
            strsql &= " ,Status= @Status"
            strsql &= " Where ShippingCosts_Index=@ShippingCosts_Index"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ShippingCosts_Index", SqlDbType.VarChar, 13).Value = _ShippingCosts_Index
                .Parameters.Add("@ShippingCosts_ID", SqlDbType.VarChar, 50).Value = _ShippingCosts_ID
                .Parameters.Add("@ShippingCosts_Name", SqlDbType.VarChar, 50).Value = _ShippingCosts_Name
                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = _Price
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = _update_branch
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _Status
            End With

            SetSQLString = strsql
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            Me.EXEC_Command()

            scTrans.Commit()

            Return True
        Catch ex As Exception
            scTrans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Function
#End Region
#Region "Sub"
    ''' <summary>
    ''' Soft delete: sets Status to -1 so that isChckID and isExistID stop counting the row, while
    ''' GetAllData still returns it unless strWhere filters on Status. It runs without a transaction
    ''' and needs only ShippingCosts_Index to be set.
    ''' </summary>
    Public Sub Delete()
        Dim strsql As String = ""
        Try
            strsql = " UPDATE ms_ShippingCosts SET Status=-1 WHERE ShippingCosts_Index=@ShippingCosts_Index"
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ShippingCosts_Index", SqlDbType.VarChar, 13).Value = _ShippingCosts_Index
            SetSQLString = strsql
            SetCommandType = DBType_SQLServer.enuCommandType.SQL_String
            SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' After this the DataTable property returns Nothing until GetAllData runs again.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region 'Sub

End Class
