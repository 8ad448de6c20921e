Imports System.Data.SqlClient

''' <summary>
''' Product (SKU) popup. The second constructor argument is the customer whose products are listed
''' (for Other_Type it is a product code to start the search with). ConditionSql is an AND clause
''' the caller adds to the list; Picking_Bom_Filter (any text) keeps only products with a packing
''' bill of materials.
''' </summary>
Public Class frmProduct_Popup
    Inherits frmPopup_Base

    Public Enum enuOperation_Type
        ADDNEW
        SEARCH
        Transaction
        PopupSearch
        Receive
        Inbound
        [Nothing]
        Order_Customer
        Other_Type
        Other
        FindWith_Shipping_Object
        SKU
        DataGridView
        Create_Popup
    End Enum

    Public Property Sku_Index As String = ""
    Public Property Sku_ID As String = ""
    Public Property Sku_Des_th As String = ""
    Public Property Sku_Des_eng As String = ""
    Public Property ProductName As String = ""
    Public Property Customer_Index As String = ""
    Public Property ConditionSql As String = ""
    Public Property Picking_Bom_Filter As String = ""

    Public Sub New()
        Me.New(enuOperation_Type.ADDNEW, "")
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal pCustomer_Index As Object)
        MyBase.New()
        Me.Text = "สินค้า"
        Dim strValue As String = If(pCustomer_Index Is Nothing OrElse IsDBNull(pCustomer_Index), "", pCustomer_Index.ToString)
        If Operation_Type = enuOperation_Type.Other_Type Then
            txtSearch.Text = strValue
        Else
            Customer_Index = strValue
        End If
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT ms_SKU.Sku_Index, ms_SKU.Sku_Id, ms_SKU.Str1 AS Sku_Des_th, ms_SKU.Str2 AS Sku_Des_eng FROM ms_SKU WHERE (ms_SKU.status_id IS NULL OR ms_SKU.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_SKU.Sku_Id", "ms_SKU.Str1", "ms_SKU.Str2"}
    End Function

    Protected Overrides Sub AddCondition(ByVal sbWhere As System.Text.StringBuilder, ByVal cmd As SqlCommand)
        If Customer_Index <> "" Then
            sbWhere.Append(" AND ms_SKU.Customer_Index = @Customer_Index")
            cmd.Parameters.AddWithValue("@Customer_Index", Customer_Index)
        End If
        If Picking_Bom_Filter <> "" Then
            sbWhere.Append(" AND ms_SKU.Sku_Index IN (SELECT Sku_Index FROM tb_PackingBom WHERE (Status_id IS NULL OR Status_id <> -1))")
        End If
        ' The caller's own clause, e.g. " and ms_Sku.Sku_Index <> '...'".
        If ConditionSql <> "" Then sbWhere.Append(" " & ConditionSql)
    End Sub

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Sku_Index = row("Sku_Index").ToString
        Sku_ID = row("Sku_Id").ToString
        Sku_Des_th = row("Sku_Des_th").ToString
        Sku_Des_eng = row("Sku_Des_eng").ToString
        ProductName = Sku_Des_th
    End Sub

    Protected Overrides Sub ClearSelected()
        Sku_Index = "" : Sku_ID = "" : Sku_Des_th = "" : Sku_Des_eng = "" : ProductName = ""
    End Sub
End Class
