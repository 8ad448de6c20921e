' Reads and writes rows of tb_TransportManifestCosts through the inherited SQL Server helper,
' where each row ties a transport manifest to a shipping cost with a quantity, a price, a status
' and audit fields. To write, callers set the row properties and then call InsertData or
' UpdateData, which bind those values to parameters on the inherited command and run it inside its
' own transaction. GetAllData and getTransportManifestCosts instead take a filter fragment built
' by the caller, run a select, and store the result in the DataTable property. Each method opens
' the connection itself and closes it in Finally, so no connection stays open between calls.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
Imports Microsoft.VisualBasic
Public Class tb_TransportManifestCosts
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Field"

    ''' <summary>
    ''' Holds the result of the most recent select. Each read method reassigns it, and the DataTable
    ''' property returns whatever was assigned last.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _TransportManifestCosts_Index As String
    Private _TransportManifest_Index As String
    Private _ShippingCosts_Index As String
    Private _Qty As Double
    Private _Driver_Index As String
    Private _Price As Double
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _Status As Integer

#End Region

#Region "Constructor"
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

    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal Value As String)
            _Driver_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the row key. InsertData writes it as the new row's key, and UpdateData uses it in
    ''' WHERE to choose the row to overwrite, so it must be set before either call.
    ''' </summary>
    Public Property TransportManifestCosts_Index() As String
        Get
            Return _TransportManifestCosts_Index
        End Get
        Set(ByVal Value As String)
            _TransportManifestCosts_Index = Value
        End Set
    End Property

    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal Value As String)
            _TransportManifest_Index = Value
        End Set
    End Property
    Public Property ShippingCosts_Index() As String
        Get
            Return _ShippingCosts_Index
        End Get
        Set(ByVal Value As String)
            _ShippingCosts_Index = Value
        End Set
    End Property
    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal Value As Double)
            _Qty = Value
        End Set
    End Property
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal Value As Double)
            _Price = Value
        End Set
    End Property
    ''' <summary>
    ''' The audit fields are written exactly as set. Nothing in this class stamps a user, a time or
    ''' a branch, so the caller supplies them for both insert and update.
    ''' </summary>
    Property add_by() As String
        Get
            add_by = _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Property add_date() As DateTime
        Get
            add_date = _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Property add_branch() As Integer
        Get
            add_branch = _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Property update_by() As String
        Get
            update_by = _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Property update_date() As DateTime
        Get
            update_date = _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Property update_branch() As Integer
        Get
            update_branch = _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Property Status() As Integer
        Get
            Status = _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property
#End Region

#Region "Method"

    ''' <summary>
    ''' Returns every column of the table with strWhere appended after the fixed true condition. An
    ''' empty strWhere returns all rows, including those whose status is -1. A non-empty strWhere
    ''' must begin with a connector, for example " AND Status = 1".
    ''' </summary>
    Public Function GetAllData(ByVal strWhere As String) As DataTable
        Dim strSQL As String = " "
        Try

            strSQL = "  Select * "
            strSQL &= " from tb_TransportManifestCosts"
            ' The always-true condition lets any number of AND clauses be added directly, without
            ' checking whether a WHERE already exists.
            strSQL &= " Where 1 = 1 "

            SetSQLString = strSQL & strWhere

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs after both success and failure, so the connection is closed even when the
            ' select throws.
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reads through View_TransportManifestCosts rather than the table and leaves out rows whose
    ''' status is -1. strWhere is appended after that condition, so it must be empty or start with
    ''' AND.
    ''' </summary>
    Public Function getTransportManifestCosts(ByVal strWhere As String) As DataTable
        Dim strSql As String
        Try
            strSql = "select * from View_TransportManifestCosts where status <> -1 "
            SetSQLString = strSql + strWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row from the current property values. The transaction is begun before Try so
    ''' that the Catch always has a transaction to roll back. Returns True after commit, and
    ''' rethrows after rollback on any error.
    ''' </summary>
    Public Function InsertData() As Boolean
        Dim Trans As SqlTransaction
        Dim strSQL As String = " "
        Dim objCmd As SqlCommand
        connectDB()
        Trans = Connection.BeginTransaction()
        ' SqlClient requires a command run on a connection with an open local transaction to carry
        ' that transaction; without this assignment, execution throws.
        SQLServerCommand.Transaction = Trans
        Try
            strSQL = " INSERT INTO tb_TransportManifestCosts"
            strSQL &= "  ("
            strSQL &= "TransportManifestCosts_Index"
            strSQL &= " ,TransportManifest_Index"
            strSQL &= " ,ShippingCosts_Index"
            strSQL &= " ,Qty"
            strSQL &= " ,Price"
            strSQL &= " ,add_by"
            strSQL &= " ,add_date"
            strSQL &= " ,add_branch"
            strSQL &= " ,update_by"
            strSQL &= " ,update_date"
            strSQL &= " ,update_branch"
            strSQL &= " ,Status"
            strSQL &= "  ) VALUES ( "
            strSQL &= "@TransportManifestCosts_Index"
            strSQL &= ",@TransportManifest_Index"
            strSQL &= ",@ShippingCosts_Index"
            strSQL &= ",@Qty"
            strSQL &= ",@Price"
            strSQL &= ",@add_by"
            strSQL &= ",@add_date"
            strSQL &= ",@add_branch"
            strSQL &= ",@update_by"
            strSQL &= ",@update_date"
            strSQL &= ",@update_branch"
            strSQL &= ",@Status"
            strSQL &= "  ) "

            objCmd = SQLServerCommand
            With objCmd
                ' The inherited command is reused across calls, so parameters from an earlier call
                ' are removed before this call's set is added.
                .Parameters.Clear()
                ' The size 13 limits the key values; ADO.NET trims a longer input string to the
                ' given size instead of failing.
                .Parameters.Add("@TransportManifestCosts_Index", SqlDbType.VarChar, 13).Value = TransportManifestCosts_Index
                .Parameters.Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = TransportManifest_Index
                .Parameters.Add("@ShippingCosts_Index", SqlDbType.VarChar, 13).Value = ShippingCosts_Index
                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Qty
                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = Price
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = add_by
                ' SmallDateTime keeps only minute precision and covers a limited range. A date
                ' property left at its default DateTime value is outside that range, which makes
                ' the command fail and the transaction roll back.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = update_branch
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = Status
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Update
            EXEC_Command()
            ' Commit happens only after EXEC_Command returns without throwing. The affected-row
            ' count is not read, so True means that no error occurred.
            Trans.Commit()
            Return True
        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every bound column of the row whose TransportManifestCosts_Index matches,
    ''' including add_by, add_date and add_branch. The caller must therefore reload the original
    ''' audit values first, or they are replaced by whatever the properties hold.
    ''' </summary>
    Public Function UpdateData() As Boolean
        Dim Trans As SqlTransaction
        Dim strSQL As String = " "
        Dim objCmd As SqlCommand
        connectDB()
        Trans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = Trans
        Try
            strSQL = " Update tb_TransportManifestCosts Set "
            strSQL &= "TransportManifestCosts_Index= @TransportManifestCosts_Index"
            strSQL &= " ,TransportManifest_Index= @TransportManifest_Index"
            strSQL &= " ,ShippingCosts_Index= @ShippingCosts_Index"
            strSQL &= " ,Qty= @Qty"
            strSQL &= " ,Price= @Price"
            strSQL &= " ,add_by= @add_by"
            strSQL &= " ,add_date= @add_date"
            strSQL &= " ,add_branch= @add_branch"
            strSQL &= " ,update_by= @update_by"
            strSQL &= " ,update_date= @update_date"
            strSQL &= " ,update_branch= @update_branch"
            strSQL &= " ,Status= @Status"
            ' The key is also assigned to itself in SET, which leaves it unchanged. One parameter
            ' supplies both the SET value and the match.
            strSQL &= " WHERE TransportManifestCosts_Index= @TransportManifestCosts_Index"

            objCmd = SQLServerCommand
            With objCmd
                .Parameters.Clear()
                .Parameters.Add("@TransportManifestCosts_Index", SqlDbType.VarChar, 13).Value = TransportManifestCosts_Index
                .Parameters.Add("@TransportManifest_Index", SqlDbType.VarChar, 13).Value = TransportManifest_Index
                .Parameters.Add("@ShippingCosts_Index", SqlDbType.VarChar, 13).Value = ShippingCosts_Index
                .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = Qty
                .Parameters.Add("@Price", SqlDbType.Float, 8).Value = Price
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = update_branch
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = Status
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Update
            EXEC_Command()
            ' Returns True even when no row matched the key, because the affected-row count is
            ' never checked here.
            Trans.Commit()
            Return True
        Catch ex As Exception
            Trans.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
#End Region

End Class
