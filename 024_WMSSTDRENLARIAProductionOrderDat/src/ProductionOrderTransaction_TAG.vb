' Runs the database queries behind the production-order tag screens through the SQL Server base
' class. Each query method builds a SQL string and hands it to the base class with SetSQLString.
' It then connects, runs either a data-adapter fill or a scalar command, and disconnects in
' Finally even when the query throws. Table results land in the shared _dataTable and scalar
' results in _scalarOutput, and callers of the Sub methods read them back through the DataTable or
' ScalarOutput properties. Every call overwrites the shared field, so a result must be read before
' the next query on the same object.
Imports System
Imports WMS_STD_Formula

Imports WMS_STD_Master_Datalayer
Imports WMS_STD_INB_Receive_Datalayer
Public Class ProductionOrderTransaction_TAG
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Replaced by every adapter-based method, so it only ever holds the most recent query's rows.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Set only by the two config_PrintPalletSlip lookups.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Left at its default, ADDNEW (value 0), by the constructor that takes only an item-SKU
    ''' collection.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Replaced, together with the item and pallet lists, by the four-argument constructor.
    ''' </summary>
    Private _objHeader As New tb_ProductionOrder
    Private _objItemCollection As List(Of tb_ProductionOrderItem)
    Private _objItem As New tb_ProductionOrderItem
    Private _ProductionOrder_ItemIndex As String = ""
    Private _ProductionOrder_no As String = ""
    Private _newProductionOrder_Index As String = ""
    Private _objPalletType As New WMS_STD_Master_Datalayer.tb_PalletType_History
    Private _objPalletTypeCollection As New List(Of WMS_STD_Master_Datalayer.tb_PalletType_History)
    Private _objOrderItemsku_Collection As New List(Of GarteMex.tb_OrderItemSku)
    Private _objItemsku As New GarteMex.tb_OrderItemSku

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

    Private Property NewProductionOrder_Index() As String
        Get
            Return _newProductionOrder_Index
        End Get
        Set(ByVal value As String)
            _newProductionOrder_Index = value
        End Set
    End Property

#End Region

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Value is not stored, so this overload ends in the same state as the single-argument one.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' The lists are kept by reference, so later changes the caller makes to them are visible here.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objHeader As tb_ProductionOrder, ByVal objItemCollection As List(Of tb_ProductionOrderItem), ByVal objPalletTypeCollection As List(Of WMS_STD_Master_Datalayer.tb_PalletType_History))
        objStatus = Operation_Type
        _objHeader = objHeader
        _objItemCollection = objItemCollection
        _objPalletTypeCollection = objPalletTypeCollection
    End Sub

    Public Sub New(ByVal objItemCollection As List(Of GarteMex.tb_OrderItemSku))
        _objOrderItemsku_Collection = objItemCollection
    End Sub

    Public Property ProductionOrder_ItemIndex() As String
        Get
            Return _ProductionOrder_ItemIndex
        End Get
        Set(ByVal value As String)
            _ProductionOrder_ItemIndex = value
        End Set
    End Property

    Public Property ProductionOrder_NO() As String
        Get
            Return _ProductionOrder_no
        End Get
        Set(ByVal value As String)
            _ProductionOrder_no = value
        End Set
    End Property

    ''' <summary>
    ''' strWhere is appended as raw SQL after the status filter, so it must begin with AND, for
    ''' example " and ProductionOrder_No like 'PO%'". Only status 2 orders are returned, sorted by
    ''' ProductionOrder_No in descending order.
    ''' </summary>
    Public Function getProductionOrder_Popup(ByVal strWhere As String) As DataTable
        Dim strSQL As String = ""
        Try
            strSQL = " Select * "
            strSQL &= " From VIEW_ProductionOrderTAGPOPUPView "
            ' The 1=1 keeps the statement valid when strWhere is empty.
            strSQL &= " Where 1=1 and status = 2 " & strWhere
            strSQL &= " Order by ProductionOrder_No  DESC "

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' No return type is declared, so the DataTable comes back typed as Object. It holds the SKU
    ''' and package rows for a single ratio index.
    ''' </summary>
    Public Function getRatioPackage(ByVal skuRatio_index As String)
        Dim strSQL As String = ""
        Try
            strSQL = " select ms_skuratio.skuRatio_Index,"
            strSQL &= " ms_sku.sku_index,"
            strSQL &= " ms_sku.sku_id,"
            strSQL &= " ms_sku.str1,"
            strSQL &= " ms_skuratio.Ratio,"
            strSQL &= " ms_skuratio.package_Index,"
            strSQL &= " ms_package.[Description] "
            ' Comma joins with the two WHERE conditions act as inner joins, so a ratio row with no
            ' matching SKU or package is dropped.
            strSQL &= " from ms_SKU, ms_SKURatio, ms_Package "
            strSQL &= " where ms_SKU.Sku_Index = ms_SKURatio.Sku_Index "
            strSQL &= " 	and ms_skuRatio.package_index = ms_package.package_index "
            ' Doubling single quotes keeps the value inside the literal, so O'B is sent as 'O''B'.
            strSQL &= " 	and ms_skuRatio.skuRatio_Index ='" & Replace(skuRatio_index, "'", "''") & "'"
            strSQL &= " order by ms_sku.sku_index,ms_skuRatio.ratio"

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the same columns as getRatioPackage, but for every ratio of one SKU, ordered by
    ''' ratio index. The result is only available through DataTable.
    ''' </summary>
    Public Sub getPackage(ByVal sku_index As String)
        Dim strSQL As String = ""
        Try
            strSQL = " select ms_skuratio.skuRatio_Index,"
            strSQL &= " ms_sku.sku_index,"
            strSQL &= " ms_sku.sku_id,"
            strSQL &= " ms_sku.str1,"
            strSQL &= " ms_skuratio.Ratio,"
            strSQL &= " ms_skuratio.package_Index,"
            strSQL &= " ms_package.[Description] "
            strSQL &= " from ms_SKU, ms_SKURatio, ms_Package "
            strSQL &= " where ms_SKU.Sku_Index = ms_SKURatio.Sku_Index "
            strSQL &= " 	and ms_skuRatio.package_index = ms_package.package_index "
            strSQL &= " 	and ms_skuRatio.sku_index ='" & Replace(sku_index, "'", "''") & "'"
            strSQL &= " order by  ms_skuratio.skuRatio_Index"

            Me.SetSQLString = strSQL

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            ' Only the message is carried over, so callers see a plain Exception, not the original
            ' type or stack trace.
            Throw New Exception(ex.Message)
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Produces a one-row table with column CountIndex. Tags with TAG_Status '-1' are excluded, so
    ''' three tags with one cancelled gives 2.
    ''' </summary>
    Public Sub GetCount_ProductionOrderTAG(ByVal pStrProductionOrder_Index As String)
        Dim strSQL_Sel As String = ""
        Try
            strSQL_Sel = " select Count(ProductionOrderTAG_Index) as CountIndex from tb_ProductionOrderTAG "
            strSQL_Sel = strSQL_Sel & " where ProductionOrder_Index = '" & Replace(pStrProductionOrder_Index, "'", "''") & "' AND TAG_Status <> '-1'"

            Me.SetSQLString = strSQL_Sel
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL_Sel = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' When pstrTag_Index is Nothing or empty, all non-cancelled rows of the order are returned.
    ''' Otherwise the result narrows to that single tag.
    ''' </summary>
    Public Sub getEdit_Order(ByVal Order_Index As String, Optional ByVal pstrTag_Index As String = "")
        Dim strSQL As String = ""

        Try
            strSQL = "  SELECT *  "
            strSQL &= " FROM     VIEW_Production_LORDATIX "
            strSQL &= " WHERE Status <> -1   and ProductionOrder_Index ='" & Replace(Order_Index, "'", "''") & "' "
            If Not String.IsNullOrEmpty(pstrTag_Index) Then
                strSQL &= " and Tag_Index ='" & Replace(pstrTag_Index, "'", "''") & "' "
            End If

            Me.SetSQLString = strSQL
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
    ''' Filters only by order index, with no status condition, so cancelled orders are returned too.
    ''' </summary>
    Public Sub getProductionHeader(ByVal ProductionOrder_Index As String)
        Dim strSQL As String = ""
        Dim whereSQL As String = ""
        Try
            strSQL = " SELECT     * "
            strSQL &= " FROM    VIEW_ProductionOrderView"


            whereSQL = " WHERE ProductionOrder_Index ='" & Replace(ProductionOrder_Index, "'", "''") & "' "
            strSQL &= whereSQL


            Me.SetSQLString = strSQL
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
    ''' pIntTopView is written straight into the TOP clause, so 100 gives "SELECT TOP 100 *" and 0
    ''' gives an empty table. There is no ORDER BY, so the server decides which rows fill the limit.
    ''' </summary>
    Public Sub getProductionOrderView(ByVal pStrWhere As String, ByVal pIntTopView As Integer)
        Dim strSQL As String = ""
        Dim whereSQL As String = pStrWhere
        Try
            strSQL = " SELECT  TOP " & pIntTopView & "   * "
            strSQL &= " FROM    VIEW_ProductionOrderPalletVIEW  WHERE 1=1 "
            ' pStrWhere follows "WHERE 1=1" and must start with AND. It is sent unescaped.
            strSQL &= whereSQL

            Me.SetSQLString = strSQL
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
    ''' Rows with status_id -1 are always excluded. An empty pstrWhere returns all remaining
    ''' machinery, and any extra filter must begin with AND.
    ''' </summary>
    Public Sub SearchData_Machinery(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim whereSQL As String = pstrWhere
        Try
            strSQL = "SELECT * FROM ms_Machinery WHERE status_id <> -1 "
            Me.SetSQLString = strSQL & whereSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#Region "Shift"
    ''' <summary>
    ''' Follows the same pattern as SearchData_Machinery, applied to ms_Shift.
    ''' </summary>
    Public Sub SearchData_Shift(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim whereSQL As String = pstrWhere
        Try
            strSQL = "SELECT * FROM ms_Shift WHERE status_id <> -1 "
            Me.SetSQLString = strSQL & whereSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Reads the fixed key USE_ProductionOrderTAG_PopupDocRf, and the caller reads the value from
    ''' ScalarOutput. pstrWhere does not affect the query.
    ''' </summary>
    Public Sub GetConfig_PopupDocRef(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        Dim whereSQL As String = pstrWhere
        Try
            strSQL = "SELECT Config_Value FROM config_PrintPalletSlip WHERE Config_Key = 'USE_ProductionOrderTAG_PopupDocRf' "
            Me.SetSQLString = strSQL
            ' The scalar path uses EXEC_Command with these two settings instead of
            ' EXEC_DataAdapter, and it fills GetScalarOutput rather than the table.
            Me.SetCommandType = Me.enuCommandType.Text
            Me.SetEXEC_TYPE = Me.EXEC.Scalar

            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' This is the general form of GetConfig_PopupDocRef. It escapes the key, returns the value,
    ''' and also stores it in ScalarOutput.
    ''' </summary>
    Public Function GetConfig_Key(ByVal pConfig_Key As String) As String
        Dim strSQL As String = ""
        Try
            strSQL = "SELECT Config_Value FROM config_PrintPalletSlip WHERE Config_Key = '" & Replace(pConfig_Key, "'", "''") & "' "
            Me.SetSQLString = strSQL
            Me.SetCommandType = Me.enuCommandType.Text
            Me.SetEXEC_TYPE = Me.EXEC.Scalar

            Me.connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput
            Return _scalarOutput
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function


    ''' <summary>
    ''' Several names share the same underlying value. For example, GETDATA, GetHeader, Browse and
    ''' the other SEARCH aliases all equal SEARCH (3), and Tranction equals ADDNEW (0), so a
    ''' comparison or Select Case cannot tell aliases apart.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CANCEL
        ' The names the production-order screens give these operations.
        Tranction = ADDNEW
        GETDATA = SEARCH
        GetHeader = SEARCH
        Browse = SEARCH
        SearchData_Shift = SEARCH
        getPackageSKU = SEARCH
        ProductionOrderTransaction_TAG_Search = SEARCH
    End Enum

End Class
