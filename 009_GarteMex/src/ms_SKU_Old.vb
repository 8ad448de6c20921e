Imports System.Data.SqlClient

''' <summary>
''' The product list of the old product popup (frmProduct_Popup_Old): products not deleted, with a
''' filter the caller builds on ms_Sku / ms_Customer, or the products of one order's items.
''' </summary>
Public Class ms_SKU_Old
    Inherits DBType_SQLServer

    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        TRN = 5
    End Enum

    Private _dataTable As New DataTable
    Private objStatus As enuOperation_Type

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private Const SELECT_SKU As String = " SELECT ms_Sku.Sku_Index, ms_Sku.Sku_Id, ms_Sku.Str1, ms_Sku.Str2, ms_Sku.Customer_Index " & _
                                         " FROM ms_Sku LEFT OUTER JOIN ms_Customer ON ms_Sku.Customer_Index = ms_Customer.Customer_Index " & _
                                         " WHERE ISNULL(ms_Sku.status_id, 0) <> -1 "

    Private Sub Fill(ByVal pstrSQL As String)
        Try
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.Text
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>Products; pstrWhere is an AND clause on ms_Sku / ms_Customer.</summary>
    Public Sub getPopup_Search(ByVal pstrWhere As String)
        SQLServerCommand.Parameters.Clear()
        Fill(SELECT_SKU & pstrWhere & " ORDER BY ms_Sku.Sku_Id ")
    End Sub

    ''' <summary>Products of one customer; the caller's clause names the customer.</summary>
    Public Sub getPopup_Search_ByCustomer(ByVal pstrWhere As String)
        getPopup_Search(pstrWhere)
    End Sub

    ''' <summary>The products of the items of one order, each with its OrderItem_Index.</summary>
    Public Sub GetPopup_Search_ByOrder_Index(ByVal pstrOrder_Index As String)
        SQLServerCommand.Parameters.Clear()
        SQLServerCommand.Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = pstrOrder_Index
        Fill(" SELECT ms_Sku.Sku_Index, ms_Sku.Sku_Id, ms_Sku.Str1, ms_Sku.Str2, tb_OrderItem.OrderItem_Index " & _
             " FROM tb_OrderItem INNER JOIN ms_Sku ON tb_OrderItem.Sku_Index = ms_Sku.Sku_Index " & _
             " WHERE tb_OrderItem.Order_Index = @Order_Index ORDER BY ms_Sku.Sku_Id ")
    End Sub

    ''' <summary>1 when the products belong to customers (setting USE_PRODUCT_CUSTOMER), else 0.</summary>
    Public Function getConfig() As Integer
        Dim objConfig As New config_CustomSetting
        Return If(objConfig.getConfig_Key_USE("USE_PRODUCT_CUSTOMER"), 1, 0)
    End Function

End Class
