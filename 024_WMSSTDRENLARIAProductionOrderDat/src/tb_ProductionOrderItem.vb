' Maps one row of tb_ProductionOrderItem onto properties and runs SQL Server reads and writes
' through the helpers inherited from DBType_SQLServer. A caller sets the properties, then calls
' Insert, Update or Delete, or calls GetAllAsDataTable and reads the DataTable property. Each
' method builds its SQL text, refills the shared SQLServerCommand parameters, sets the SQL string,
' command type and execution kind, connects, executes and always disconnects in Finally. Writes
' reset the cached table to Nothing, so DataTable must be read after GetAllAsDataTable and before
' any write. Delete only sets Status_Id to -1, and GetAllAsDataTable returns only rows whose
' status_id is 0.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer

''' <summary>
''' Instances are stateful: property values persist between calls, so one object can Insert and then
''' Update the same row without being refilled.
''' </summary>
Public Class tb_ProductionOrderItem
    Inherits DBType_SQLServer
#Region " Provided "
    ''' <summary>
    ''' Starts as an empty table, is replaced by each GetAllAsDataTable result, and becomes Nothing
    ''' after every Insert, Update or Delete, whether or not that write succeeded.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Row key: Update and Delete match on it in their WHERE clause, and Insert sends it exactly as
    ''' set, so the caller must supply it before inserting.
    ''' </summary>
    Private _productionorderitem_index As String
    Private _productionorder_index As String
    Private _sku_index As String
    Private _package_index As String
    Private _plot As String
    Private _itemstatus_index As String
    Private _serial_no As String
    ''' <summary>
    ''' A Double is never Nothing, so an unset quantity is written as 0 rather than NULL.
    ''' </summary>
    Private _qty As Double
    Private _str1 As String
    Private _str2 As String
    Private _str3 As String
    Private _str4 As String
    Private _str5 As String
    Private _add_by As String
    ''' <summary>
    ''' Sent as SmallDateTime; an unset Date holds Date.MinValue, which lies below that type's range
    ''' and is not turned into DBNull by the Nothing check, so both dates must be set before Insert
    ''' or Update.
    ''' </summary>
    Private _add_date As Date
    ''' <summary>
    ''' Integers default to 0 and are written as 0 when not set.
    ''' </summary>
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _comment As String
#Region " Properties "
    ''' <summary>
    ''' Returns Nothing after any write until GetAllAsDataTable runs again.
    ''' </summary>
    ReadOnly Property DataTable() As DataTable
        Get
            Return (_dataTable)
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return (_scalarOutput)
        End Get
    End Property
    Public Property ProductionOrderItem_Index() As String
        Get
            Return (_productionorderitem_index)
        End Get
        Set(ByVal Value As String)
            _productionorderitem_index = Value
        End Set
    End Property
    Public Property ProductionOrder_Index() As String
        Get
            Return (_productionorder_index)
        End Get
        Set(ByVal Value As String)
            _productionorder_index = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return (_sku_index)
        End Get
        Set(ByVal Value As String)
            _sku_index = Value
        End Set
    End Property
    Public Property Package_Index() As String
        Get
            Return (_package_index)
        End Get
        Set(ByVal Value As String)
            _package_index = Value
        End Set
    End Property
    Public Property PLot() As String
        Get
            Return (_plot)
        End Get
        Set(ByVal Value As String)
            _plot = Value
        End Set
    End Property
    Public Property ItemStatus_Index() As String
        Get
            Return (_itemstatus_index)
        End Get
        Set(ByVal Value As String)
            _itemstatus_index = Value
        End Set
    End Property
    Public Property Serial_No() As String
        Get
            Return (_serial_no)
        End Get
        Set(ByVal Value As String)
            _serial_no = Value
        End Set
    End Property
    Public Property Qty() As Double
        Get
            Return (_qty)
        End Get
        Set(ByVal Value As Double)
            _qty = Value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return (_str1)
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return (_str2)
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return (_str3)
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return (_str4)
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return (_str5)
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return (_add_by)
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return (_add_date)
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return (_add_branch)
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return (_update_by)
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return (_update_date)
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return (_update_branch)
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property
    Public Property comment() As String
        Get
            Return (_comment)
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property
#End Region
#Region " Methods "
#Region " GetAllAsDataTable "
    ''' <summary>
    ''' Reads every column of the rows not marked deleted; Delete sets status_id to -1, so those
    ''' rows drop out of this result.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim _sql As String = " "
        Try
            _sql = " SELECT     *  FROM tb_ProductionOrderItem " & _
                   " WHERE    status_id = 0 "

            ' The SQL string must be set before connecting and running the adapter, and
            ' GetDataTable is read only after EXEC_DataAdapter has filled it.
            SetSQLString = _sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            ' Passes the failure on to the caller; the Finally block still closes the connection
            ' first.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
#End Region

#Region " Insert "
    ''' <summary>
    ''' Adds one row from the current property values; Status_Id is not in the column list, so this
    ''' statement does not set it.
    ''' </summary>
    Public Sub Insert()
        Dim _Sql As String = " "
        Try

            ' Column names and VALUES placeholders are matched by position, so a new column needs
            ' an entry in both lists and a matching parameter below.
            _Sql = " INSERT INTO tb_ProductionOrderItem(" & _
                    "ProductionOrderItem_Index," & _
                    "ProductionOrder_Index," & _
                    "Sku_Index," & _
                    "Package_Index," & _
                    "PLot," & _
                    "ItemStatus_Index," & _
                    "Serial_No," & _
                    "Qty," & _
                    "Str1," & _
                    "Str2," & _
                    "Str3," & _
                    "Str4," & _
                    "Str5," & _
                    "add_by," & _
                    "add_date," & _
                    "add_branch," & _
                    "update_by," & _
                    "update_date," & _
                    "update_branch," & _
                    "comment)" & _
                    "      VALUES(" & _
                    "@ProductionOrderItem_Index," & _
                    "@ProductionOrder_Index," & _
                    "@Sku_Index," & _
                    "@Package_Index," & _
                    "@PLot," & _
                    "@ItemStatus_Index," & _
                    "@Serial_No," & _
                    "@Qty," & _
                    "@Str1," & _
                    "@Str2," & _
                    "@Str3," & _
                    "@Str4," & _
                    "@Str5," & _
                    "@add_by," & _
                    "@add_date," & _
                    "@add_branch," & _
                    "@update_by," & _
                    "@update_date," & _
                    "@update_branch," & _
                    "@comment)"

            With SQLServerCommand.Parameters
                ' SQLServerCommand is shared by every method, so earlier parameters are cleared
                ' first; otherwise names added by a previous call would remain alongside the new
                ' ones.
                .Clear()

                ' For VarChar the size caps what is sent, so a key longer than 13 characters is
                ' cut to 13 rather than rejected.
                .Add("@ProductionOrderItem_Index", SqlDbType.VarChar, 13).Value = _productionorderitem_index
                .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _productionorder_index
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _sku_index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _package_index
                .Add("@PLot", SqlDbType.VarChar, 50).Value = _plot
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _itemstatus_index
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = _serial_no
                .Add("@Qty", SqlDbType.Float, 15).Value = _qty
                .Add("@Str1", SqlDbType.VarChar, 100).Value = _str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = _str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = _str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = _str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = _str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime keeps minutes only, so seconds set on add_date and update_date are
                ' rounded away when stored.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@comment", SqlDbType.VarChar, 100).Value = _comment

                ' ADO.NET does not send a parameter whose Value is Nothing, so unset string fields
                ' become DBNull here; for example, Str3 left unset is stored as NULL. Only the
                ' string fields can be Nothing, so the numeric and date values always pass through
                ' unchanged.
                For Each _param As SqlParameter In SQLServerCommand.Parameters
                    If _param.Value Is Nothing Then _param.Value = DBNull.Value
                Next

            End With

            ' The base class reads these settings when EXEC_Command runs, so all three are set
            ' before connecting and executing.
            SetSQLString = _Sql
            SetCommandType = enuCommandType.SQLStatement
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the cached table on every write keeps a caller from reading rows fetched
            ' before the change.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

#Region " Update "
    ''' <summary>
    ''' Overwrites every column, add_by and add_date included, for the row whose key equals
    ''' ProductionOrderItem_Index, so unchanged fields must be loaded into the properties first or
    ''' they are replaced with NULL, 0 or the default date. The key is assigned its own value, and
    ''' the WHERE clause has no status filter, so rows marked deleted can still be updated.
    ''' </summary>
    Public Sub Update()
        Dim _Sql As String = " "
        Try

            _Sql = " UPDATE tb_ProductionOrderItem SET " & _
                   "ProductionOrderItem_Index=@ProductionOrderItem_Index," & _
                   "    ProductionOrder_Index=@ProductionOrder_Index," & _
                   "    Sku_Index=@Sku_Index," & _
                   "    Package_Index=@Package_Index," & _
                   "    PLot=@PLot," & _
                   "    ItemStatus_Index=@ItemStatus_Index," & _
                   "    Serial_No=@Serial_No," & _
                   "    Qty=@Qty," & _
                   "    Str1=@Str1," & _
                   "    Str2=@Str2," & _
                   "    Str3=@Str3," & _
                   "    Str4=@Str4," & _
                   "    Str5=@Str5," & _
                   "    add_by=@add_by," & _
                   "    add_date=@add_date," & _
                   "    add_branch=@add_branch," & _
                   "    update_by=@update_by," & _
                   "    update_date=@update_date," & _
                   "    update_branch=@update_branch," & _
                   "    comment=@comment " & _
                   "       WHERE          ProductionOrderItem_Index = @ProductionOrderItem_Index"

            ' Uses the same names, types and sizes as Insert, so any change to a column definition
            ' must be made in both places.
            With SQLServerCommand.Parameters
                .Clear()

                .Add("@ProductionOrderItem_Index", SqlDbType.VarChar, 13).Value = _productionorderitem_index
                .Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _productionorder_index
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _sku_index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _package_index
                .Add("@PLot", SqlDbType.VarChar, 50).Value = _plot
                .Add("@ItemStatus_Index", SqlDbType.VarChar, 50).Value = _itemstatus_index
                .Add("@Serial_No", SqlDbType.VarChar, 50).Value = _serial_no
                .Add("@Qty", SqlDbType.Float, 15).Value = _qty
                .Add("@Str1", SqlDbType.VarChar, 100).Value = _str1
                .Add("@Str2", SqlDbType.VarChar, 100).Value = _str2
                .Add("@Str3", SqlDbType.VarChar, 100).Value = _str3
                .Add("@Str4", SqlDbType.VarChar, 100).Value = _str4
                .Add("@Str5", SqlDbType.VarChar, 100).Value = _str5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@comment", SqlDbType.VarChar, 100).Value = _comment

                ' Same Nothing-to-DBNull conversion as Insert; without it an unset string field
                ' would leave its parameter unsent.
                For Each _param As SqlParameter In SQLServerCommand.Parameters
                    If _param.Value Is Nothing Then _param.Value = DBNull.Value
                Next

            End With

            SetSQLString = _Sql
            SetCommandType = enuCommandType.SQLStatement
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            ' The affected-row count is not checked here, so a key that matches no row completes
            ' without error and changes nothing.
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

#Region " Delete "
    ''' <summary>
    ''' Marks the row as deleted by setting Status_Id to -1 instead of removing it, which hides it
    ''' from GetAllAsDataTable while keeping it in the table.
    ''' </summary>
    Public Sub Delete()
        Dim _Sql As String = ""
        Try

            _Sql = " UPDATE tb_ProductionOrderItem " & _
                    "SET Status_Id=-1 " & _
                    "WHERE ProductionOrderItem_Index=@ProductionOrderItem_Index"

            With SQLServerCommand.Parameters
                .Clear()

                ' An unset key is sent as an empty string rather than DBNull, so the statement
                ' still runs and matches only a row whose key is empty.
                .Add("@ProductionOrderItem_Index", SqlDbType.VarChar, 13).Value = If(_productionorderitem_index, "")

            End With

            SetSQLString = _Sql
            SetCommandType = enuCommandType.SQLStatement
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the cached table is always cleared and the
            ' connection always closed after a delete.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region
#End Region
#End Region
End Class
