' Reads and inserts tb_OrderItemSku rows, which tie an order item to a SKU, a SKU item and a
' package with a quantity and a weight. The two select methods put their result into DataTable.
' NormalInsert writes the values held in this instance's own properties as a literal SQL
' statement. Each method opens the connection itself and closes it in Finally, returns 1 when it
' completes, and reports errors as exceptions.
Imports WMS_SM_Formula

Public Class tb_OrderItemSku
    Inherits DBType_SQLServer

    'Private Members
    Private _dataTable As New System.Data.DataTable
    Private _scalarOutput As String

    ''' <summary>
    ''' String fields start as "" and numbers as 0, so NormalInsert writes empty strings and zeros,
    ''' not NULL, for anything the caller leaves unset.
    ''' </summary>
    Private _OrderItemSku_index As String = ""
    Private _Sku_index As String = ""
    Private _SkuItem_index As String = ""
    Private _OrderItem_index As String = ""
    Private _Package_index As String = ""
    Private _Qty As Integer = 0
    Private _Weight As Double = 0


#Region "Properties"

    Public ReadOnly Property DataTable() As System.Data.DataTable
        Get
            Return (_dataTable)
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return (_scalarOutput)
        End Get
    End Property

    Public Property OrderItemSku_index() As String
        Get
            Return (_OrderItemSku_index)

        End Get
        Set(ByVal Value As String)
            _OrderItemSku_index = Value
        End Set
    End Property

    Public Property Sku_index() As String
        Get
            Return (_Sku_index)

        End Get
        Set(ByVal Value As String)
            _Sku_index = Value
        End Set
    End Property

    Public Property SkuItem_index() As String
        Get
            Return (_SkuItem_index)

        End Get
        Set(ByVal Value As String)
            _SkuItem_index = Value
        End Set
    End Property

    Public Property OrderItem_index() As String
        Get
            Return (_OrderItem_index)

        End Get
        Set(ByVal Value As String)
            _OrderItem_index = Value
        End Set
    End Property

    Public Property Package_index() As String
        Get
            Return (_Package_index)

        End Get
        Set(ByVal Value As String)
            _Package_index = Value
        End Set
    End Property

    Public Property Qty() As Integer
        Get
            Return (_Qty)
        End Get
        Set(ByVal Value As Integer)
            _Qty = Value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return (_Weight)
        End Get
        Set(ByVal Value As Double)
            _Weight = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Finds rows whose OrderItem_index is TEM followed by the row number. For example, Row 5
    ''' matches TEM5 but not TEM05, because the text after the first three characters must equal the
    ''' number exactly. Sku_Index narrows the result to one SKU. Any error is rethrown as a new
    ''' Exception carrying only the message.
    ''' </summary>
    Public Function SelectData(ByVal Row As Integer, Sku_Index As String) As Integer

        Dim strSql As String
        Try
            strSql = " Select * from tb_OrderItemSku"
            strSql += " where Left(OrderItem_index,3)='TEM' and substring(OrderItem_index,4,len(OrderItem_index)+1) = '" & Row & "'"
            strSql += " and Sku_index ='" & Replace(Sku_Index, "'", "''") & "'"
            SetSQLString = strSql
            SetSQLString = strSql

            Me.connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

            Return (1)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            disconnectDB()
            strSql = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Loads all SKU links of one order item, with quotes in the key doubled, and the result
    ''' replaces DataTable.
    ''' </summary>
    Public Function SelectData_ByOrderItemIndex(ByVal Order_ItemIndex As String) As Integer

        Dim strSql As String
        Try
            strSql = " Select * from tb_OrderItemSku"
            strSql += " where OrderItem_index='" & Replace(Order_ItemIndex, "'", "''") & "'"
            SetSQLString = strSql
            SetSQLString = strSql

            Me.connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

            Return (1)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            disconnectDB()
            strSql = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds the values from this instance's own fields and doubles the quotes in each string.
    ''' Weight is formatted with the invariant culture so the decimal mark stays a dot, e.g. 2.5 is
    ''' written as 2.5 even where the local culture gives 2,5, which the VALUES list would read as
    ''' two values. Exceptions are rethrown to the caller.
    ''' </summary>
    Public Function NormalInsert() As Integer
        Dim strSql As String

        Try
            strSql = " insert into tb_OrderItemSku (OrderItemSku_index,Sku_index,SkuItem_index,OrderItem_index,Package_index,Qty,Weight) "
            strSql += " values ('" & Replace(_OrderItemSku_index, "'", "''") & "'"
            strSql += ",'" & Replace(_Sku_index, "'", "''") & "'"
            strSql += ",'" & Replace(_SkuItem_index, "'", "''") & "'"
            strSql += ",'" & Replace(_OrderItem_index, "'", "''") & "'"
            strSql += ",'" & Replace(_Package_index, "'", "''") & "'"
            strSql += "," & _Qty & ""
            strSql += "," & _Weight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
            strSql += ")"

            SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Sql
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery

            Me.connectDB()
            EXEC_Command()

            Return (1)

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
            strSql = Nothing

        End Try

    End Function


End Class
