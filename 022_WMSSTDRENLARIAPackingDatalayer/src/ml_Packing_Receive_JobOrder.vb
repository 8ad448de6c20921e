''' <summary>
''' Job order header of a packing receipt (table tb_JobOrder): the values
''' ml_Packing_Receive_JobOrderTransaction.Insert_OrderItemLocation writes with the location rows.
''' </summary>
Public Class ml_Packing_Receive_JobOrder
    Public Property JobOrder_Index As String = ""
    Public Property JobOrder_No As String = ""
    Public Property JobOrder_Date As Date = Now
    Public Property Order_Index As String = ""
    Public Property Str1 As String = ""
    Public Property Str2 As String = ""
    Public Property Str3 As String = ""
    Public Property Str4 As String = ""
    Public Property Str5 As String = ""
End Class
