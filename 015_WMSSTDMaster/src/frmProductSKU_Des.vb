''' <summary>Add / edit dialog of a product (ms_SKU). SaveType 1 edits the product of Sku_Index.</summary>
Public Class frmProductSKU_Des
    Inherits frmEdit_Base

    Public Sub New()
        MyBase.New("สินค้า", "ms_SKU", "Sku_Index", "Sku_Id", "รหัสสินค้า", "Str1", "ชื่อสินค้า", "Str2", "ชื่อสินค้า (อังกฤษ)", "Customer_Index", "ลูกค้า")
    End Sub

    Public Property Sku_Index() As String
        Get
            Return RecordIndex
        End Get
        Set(ByVal value As String)
            RecordIndex = value
        End Set
    End Property
End Class
