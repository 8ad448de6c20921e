' Reads purchase-order data for receiving and packing into a DataTable that the instance holds.
' Each query method builds a SQL string, passes it to the inherited DBType_SQLServer members,
' connects, runs a data adapter and takes the resulting table. It then disconnects in Finally,
' whether the query succeeded or failed. Callers run a query first and then read the DataTable
' property, and every query replaces the table from the previous one. Outstanding balances are
' computed in SQL as ordered minus received.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data
Imports System.Data.SqlClient

Public Class ml_Packing_Receive_PO
    Inherits DBType_SQLServer

    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    ''' <summary>
    ''' Starts as an empty table, so Clear works before any query. Each query then swaps in the
    ''' table returned by GetDataTable rather than filling this one.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Clear sets this to an empty string and Dispose sets it to Nothing.
    ''' </summary>
    Private _scalarOutput As String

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

#Region "Function "

    ''' <summary>
    ''' After this, DataTable returns Nothing until a query assigns a new table.
    ''' </summary>
    Public Sub Dispose()
        ' Unreference all structure and strings
        _dataTable = Nothing
        _scalarOutput = Nothing

    End Sub
    ''' <summary>
    ''' Empties the rows of the current table in place and keeps its columns, so existing references
    ''' to the table see it emptied.
    ''' </summary>
    Public Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""


    End Sub

#End Region

    ''' <summary>
    ''' Returns open purchase-order lines for one SKU, kept when Total_Qty - Total_Received_Qty &gt;
    ''' 0 (Total_Qty 10 with 4 received passes). The balance columns use Qty and Received_Qty
    ''' instead; for example, Qty 12 with 5 received gives Qty_Bal 7. The left join keeps lines
    ''' whose SKU has no product, with a null Product_Name_th.
    ''' </summary>
    Public Sub getPo_bysku(ByVal Sku_Index As String)
        Dim SQL As String = ""
        Try


            SQL = "SELECT     Po.PurchaseOrder_No, Poi.PurchaseOrder_Index, Poi.PurchaseOrderItem_Index, Po.PurchaseOrder_Date, Poi.Qty - Poi.Received_Qty AS Qty_Bal, "
            SQL &= "       Poi.Weight - Poi.Received_Weight AS Weight_Bal, Poi.Volume - Poi.Received_Volume AS Volume_Bal, Poi.Qty, Poi.Total_Qty, "
            SQL &= "  dbo.ms_Product.Product_Name_th "
            SQL &= " FROM         dbo.tb_PurchaseOrder Po INNER JOIN"
            SQL &= "        dbo.tb_PurchaseOrderItem Poi ON Po.PurchaseOrder_Index = Poi.PurchaseOrder_Index INNER JOIN"
            SQL &= "  dbo.ms_SKU ON Poi.Sku_Index = dbo.ms_SKU.Sku_Index LEFT OUTER JOIN "
            SQL &= "    dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index "
            ' Doubling single quotes keeps the value inside the literal, so O'Neil is sent as
            ' O''Neil.
            SQL &= "     WHERE     (Poi.Sku_Index = '" & Replace(Sku_Index, "'", "''") & "') AND Poi.Total_Qty - Poi.Total_Received_Qty > 0 "
            Me.SetSQLString = SQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on error, so the connection is released either way.
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Looks up items by PurchaseOrderItem_index with no balance filter, so fully received items
    ''' still come back, with Qty_Bal at zero or below.
    ''' </summary>
    Public Sub getPo_byPoi_Index(ByVal Poi_Index As String)
        Dim SQL As String = ""
        Try


            SQL = " SELECT    Qty - Received_Qty AS Qty_Bal,Weight - Received_Weight AS Weight_Bal,Volume - Received_Volume AS Volume_Bal,PurchaseOrder_Index,qty"
            SQL &= "     FROM    tb_PurchaseOrderItem"
            SQL &= "     where PurchaseOrderItem_index ='" & Replace(Poi_Index, "'", "''") & "'"

            Me.SetSQLString = SQL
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
    ''' Applies the same open-line filter with fewer columns and no product join. strCondition is
    ''' appended verbatim after "and", so it must be a complete SQL condition; an empty string
    ''' leaves the statement ending in "and".
    ''' </summary>
    Public Sub getPo_bysku(ByVal Sku_Index As String, ByVal strCondition As String)
        Dim SQL As String = ""
        Try


            SQL = " SELECT     Po.PurchaseOrder_No, Poi.PurchaseOrderItem_Index, Po.PurchaseOrder_Date, Poi.Qty - Poi.Received_Qty AS Qty_Bal, "
            SQL &= "     Poi.Weight - Poi.Received_Weight AS Weight_Bal, Poi.Volume - Poi.Received_Volume AS Volume_Bal"
            SQL &= "     FROM     dbo.tb_PurchaseOrder Po INNER JOIN"
            SQL &= "     dbo.tb_PurchaseOrderItem Poi ON Po.PurchaseOrder_Index = Poi.PurchaseOrder_Index"
            SQL &= "     WHERE     (Poi.Sku_Index = '" & Replace(Sku_Index, "'", "''") & "') AND Poi.Total_Qty - Poi.Total_Received_Qty > 0 "
            SQL &= "     and " & strCondition
            Me.SetSQLString = SQL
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
    ''' Reads from VIEW_PurchaseOrder by order number and item number, limited to File_Status = 1
    ''' and Remain_Qty &gt; 0.
    ''' </summary>
    Public Sub Select_OrderID(ByVal Order_id As String, ByVal Item_Number As String)
        Dim SQL As String = ""
        Try
            SQL = " SELECT *"
            SQL &= " FROM VIEW_PurchaseOrder "
            SQL &= " where File_Status = 1 and PurchaseOrder_Number = '" & Replace(Order_id, "'", "''") & "'"
            SQL &= " and Item_Number = '" & Replace(Item_Number, "'", "''") & "'"
            SQL &= " and Remain_Qty > 0"


            Me.SetSQLString = SQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
