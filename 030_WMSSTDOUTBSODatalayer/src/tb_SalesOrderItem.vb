''' <summary>
''' One line of a sales order (a row of tb_SalesOrderItem), as SOTransaction and TOTransaction write it.
''' </summary>
Public Class tb_SalesOrderItem

    ''' <summary>
    ''' String properties start as an empty string rather than Nothing, so reading an unset key or
    ''' text field never gives a null reference.
    ''' </summary>
    Public Property SalesOrderItem_Index As String = ""
    Public Property SalesOrder_Index As String = ""
    ''' <summary>
    ''' Numeric properties have no initializer, so Item_Seq, the quantities, amounts and statuses
    ''' all start at 0 until set.
    ''' </summary>
    Public Property Item_Seq As Integer
    Public Property Sku_Index As String = ""
    Public Property Package_Index As String = ""
    Public Property Ratio As Double
    Public Property Total_Qty As Double
    Public Property Qty As Double
    Public Property Weight As Double
    Public Property Volume As Double
    Public Property Serial_No As String = ""
    Public Property UnitPrice As Double
    Public Property Amount As Double
    Public Property Discount_Amt As Double
    Public Property Total_Amt As Double
    Public Property Status As Integer
    Public Property Remark As String = ""
    Public Property Reason As String = ""
    Public Property Ref_No1 As String = ""
    Public Property Ref_No2 As String = ""
    ''' <summary>
    ''' Str1 to Str10 and Flo1 to Flo5 are generic text and number slots; nothing in this class
    ''' gives them a fixed meaning.
    ''' </summary>
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
    Public Property Str6 As String = ""
    Public Property Str7 As String = ""
    Public Property Str8 As String = ""
    Public Property Str9 As String = ""
    Public Property Str10 As String = ""
    Public Property Flo1 As Double
    Public Property Flo2 As Double
    Public Property Flo3 As Double
    Public Property Flo4 As Double
    Public Property Flo5 As Double
    Public Property Charge_Status As Integer
    Public Property Plot As String = ""
    Public Property Itemstatus_index As String = ""
    Public Property ERP_location As String = ""
    ''' <summary>
    ''' Withdraw_Qty and Total_Withdraw_Qty are plain values with no tie to Qty or Total_Qty here;
    ''' any relation between them is kept by the code that fills them.
    ''' </summary>
    Public Property Withdraw_Qty As Double
    Public Property Total_Withdraw_Qty As Double
End Class
