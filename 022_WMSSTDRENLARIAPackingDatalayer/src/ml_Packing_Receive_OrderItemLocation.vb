''' <summary>
''' One location row of a received order item (table tb_OrderItemLocation): where a tag of the
''' item is put and how much it holds.
''' </summary>
Public Class ml_Packing_Receive_OrderItemLocation
    Public Property OrderItemLocation_Index As String = ""
    Public Property OrderItem_Index As String = ""
    Public Property Order_Index As String = ""
    Public Property JobOrder_Index As String = ""
    Public Property Sku_Index As String = ""
    Public Property Lot_No As String = ""
    Public Property PLot As String = ""
    Public Property ItemStatus_Index As String = ""
    Public Property Package_Index As String = ""
    Public Property Location_Index As String = ""
    Public Property Tag_No As String = ""
    Public Property Serial_No As String = ""
    Public Property PalletType_Index As String = ""
    Public Property Pallet_Qty As Integer
    Public Property MixPallet As Boolean
    Public Property Ratio As Double
    Public Property Qty As Double
    Public Property Total_Qty As Double
    Public Property Weight As Double
    Public Property Volume As Double
End Class
