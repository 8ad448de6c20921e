Namespace Global.WMS_STD_INB_ASN_Datalayer

    ''' <summary>
    ''' One line of an advance ship notice: a product (Sku_Index) in a package with its quantity;
    ''' Total_Qty is Qty times the package Ratio. Received_Qty grows as receive orders are made from
    ''' the line. AdvanceShipNoticeTransaction writes the lines with their header.
    ''' </summary>
    Public Class tb_AdvanceShipNoticeItem
        Public Property AdvanceShipNoticeItem_Index As String = ""
        Public Property AdvanceShipNotice_Index As String = ""
        Public Property Item_Seq As Integer
        Public Property Sku_Index As String = ""
        Public Property Package_Index As String = ""
        Public Property Qty As Double
        Public Property Received_Qty As Double
        Public Property Ratio As Double
        Public Property Total_Qty As Double
        Public Property Weight As Double
        Public Property Volume As Double
        Public Property Net_Weight As Double
        Public Property UnitPrice As Double
        Public Property Amount As Double
        Public Property Total_Amt As Double
        Public Property Flo1 As Double
        Public Property Flo2 As Double
        Public Property Flo3 As Double
        Public Property Remark As String = ""
        Public Property PLot As String = ""
        Public Property Ref_No1 As String = ""
        Public Property Ref_No2 As String = ""
        Public Property Str1 As String = ""
        Public Property Str4 As String = ""
        Public Property Str5 As String = ""
        Public Property Str7 As String = ""
        Public Property Str8 As String = ""
    End Class

End Namespace
