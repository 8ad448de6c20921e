''' <summary>
''' One line of a sales order (a row of tb_SalesOrderItem), as SOTransaction and TOTransaction write it.
''' </summary>
Public Class tb_SalesOrderItem

#Region "Property Variables"
    Private _SalesOrderItem_Index As String = ""
    Private _SalesOrder_Index As String = ""
    Private _Item_Seq As Integer
    Private _Sku_Index As String = ""
    Private _Package_Index As String = ""
    Private _Ratio As Double
    Private _Total_Qty As Double
    Private _Qty As Double
    Private _Weight As Double
    Private _Volume As Double
    Private _Serial_No As String = ""
    Private _UnitPrice As Double
    Private _Amount As Double
    Private _Discount_Amt As Double
    Private _Total_Amt As Double
    Private _Status As Integer
    Private _Remark As String = ""
    Private _Reason As String = ""
    Private _Ref_No1 As String = ""
    Private _Ref_No2 As String = ""
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _Charge_Status As Integer
    Private _Plot As String = ""
    Private _Itemstatus_index As String = ""
    Private _ERP_location As String = ""
    Private _Withdraw_Qty As Double
    Private _Total_Withdraw_Qty As Double
#End Region

#Region "PropertySet"
    Public Property SalesOrderItem_Index() As String
        Get
            Return _SalesOrderItem_Index
        End Get
        Set(ByVal value As String)
            _SalesOrderItem_Index = value
        End Set
    End Property

    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal value As String)
            _SalesOrder_Index = value
        End Set
    End Property

    Public Property Item_Seq() As Integer
        Get
            Return _Item_Seq
        End Get
        Set(ByVal value As Integer)
            _Item_Seq = value
        End Set
    End Property

    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property Ratio() As Double
        Get
            Return _Ratio
        End Get
        Set(ByVal value As Double)
            _Ratio = value
        End Set
    End Property

    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Qty = value
        End Set
    End Property

    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal value As Double)
            _Qty = value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal value As Double)
            _Weight = value
        End Set
    End Property

    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal value As Double)
            _Volume = value
        End Set
    End Property

    Public Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal value As String)
            _Serial_No = value
        End Set
    End Property

    Public Property UnitPrice() As Double
        Get
            Return _UnitPrice
        End Get
        Set(ByVal value As Double)
            _UnitPrice = value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal value As Double)
            _Amount = value
        End Set
    End Property

    Public Property Discount_Amt() As Double
        Get
            Return _Discount_Amt
        End Get
        Set(ByVal value As Double)
            _Discount_Amt = value
        End Set
    End Property

    Public Property Total_Amt() As Double
        Get
            Return _Total_Amt
        End Get
        Set(ByVal value As Double)
            _Total_Amt = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property

    Public Property Reason() As String
        Get
            Return _Reason
        End Get
        Set(ByVal value As String)
            _Reason = value
        End Set
    End Property

    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal value As String)
            _Ref_No1 = value
        End Set
    End Property

    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal value As String)
            _Ref_No2 = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property

    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal value As String)
            _Str6 = value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal value As String)
            _Str7 = value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal value As String)
            _Str8 = value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal value As String)
            _Str9 = value
        End Set
    End Property

    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal value As String)
            _Str10 = value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
        End Set
    End Property

    Public Property Charge_Status() As Integer
        Get
            Return _Charge_Status
        End Get
        Set(ByVal value As Integer)
            _Charge_Status = value
        End Set
    End Property

    Public Property Plot() As String
        Get
            Return _Plot
        End Get
        Set(ByVal value As String)
            _Plot = value
        End Set
    End Property

    Public Property Itemstatus_index() As String
        Get
            Return _Itemstatus_index
        End Get
        Set(ByVal value As String)
            _Itemstatus_index = value
        End Set
    End Property

    Public Property ERP_location() As String
        Get
            Return _ERP_location
        End Get
        Set(ByVal value As String)
            _ERP_location = value
        End Set
    End Property

    Public Property Withdraw_Qty() As Double
        Get
            Return _Withdraw_Qty
        End Get
        Set(ByVal value As Double)
            _Withdraw_Qty = value
        End Set
    End Property

    Public Property Total_Withdraw_Qty() As Double
        Get
            Return _Total_Withdraw_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Withdraw_Qty = value
        End Set
    End Property

#End Region
End Class
