' Lists the shipping parties (ms_Customer_Shipping) not marked with status_id -1 for
' frmPopup_Base, and copies the chosen one into the Consignee properties. AddCondition narrows the
' list by Customer_Index and Order_Index when they are set, adding SQL parameters rather than
' literal values. ClearSelected empties the three results.
Imports System.Data.SqlClient

''' <summary>
''' Consignee popup: the shipping parties (ms_Customer_Shipping) of Customer_Index, or all when it is empty.
''' </summary>
Public Class frmConsignee_Popup
    Inherits frmPopup_Base

    Public Property Customer_Index As String = ""
    ''' <summary>When set, only the consignees of that receive order (its header or its items).</summary>
    Public Property Order_Index As String = ""
    Public Property Consignee_Index As String = ""
    Public Property Consignee_ID As String = ""
    Public Property Consignee_Name As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "ผู้รับสินค้า"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Str1 is exposed as Consignee_ID, so SetSelected reads it under that alias.
        Return "SELECT ms_Customer_Shipping.Customer_Shipping_Index, ms_Customer_Shipping.Str1 AS Consignee_ID, ms_Customer_Shipping.Company_Name FROM ms_Customer_Shipping WHERE (ms_Customer_Shipping.status_id IS NULL OR ms_Customer_Shipping.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Customer_Shipping.Str1", "ms_Customer_Shipping.Company_Name"}
    End Function

    Protected Overrides Sub AddCondition(ByVal sbWhere As System.Text.StringBuilder, ByVal cmd As SqlCommand)
        If Customer_Index <> "" Then
            sbWhere.Append(" AND ms_Customer_Shipping.Customer_Index = @Customer_Index")
            cmd.Parameters.AddWithValue("@Customer_Index", Customer_Index)
        End If
        ' Both filters can apply at once and are joined with AND, so a consignee must belong to
        ' the customer and to the order.
        If Order_Index <> "" Then
            ' A party qualifies if it is the order header's consignee or any item's consignee;
            ' both subqueries share the one @Order_Index parameter added below.
            sbWhere.Append(" AND (ms_Customer_Shipping.Customer_Shipping_Index IN (SELECT Consignee_Index FROM tb_Order WHERE Order_Index = @Order_Index)" &
                           " OR ms_Customer_Shipping.Customer_Shipping_Index IN (SELECT Consignee_Index FROM tb_OrderItem WHERE Order_Index = @Order_Index))")
            cmd.Parameters.AddWithValue("@Order_Index", Order_Index)
        End If
    End Sub

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Consignee_Index = row("Customer_Shipping_Index").ToString
        Consignee_ID = row("Consignee_ID").ToString
        Consignee_Name = row("Company_Name").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        Consignee_Index = ""
        Consignee_ID = ""
        Consignee_Name = ""
    End Sub
End Class
