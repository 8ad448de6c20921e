''' <summary>Master list of ms_SKU (main menu), edited in frmProductSKU_Des.</summary>
Public Class frmMainSku
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("รายละเอียดสินค้า (SKU)", "ms_SKU", "Sku_Index", "Sku_Id", "รหัสสินค้า", "Str1", "ชื่อสินค้า", "Str2", "ชื่อสินค้า (อังกฤษ)", "Barcode1", "บาร์โค้ด")
    End Sub

    Protected Overrides Function NewEditForm() As Form
        Return New frmProductSKU_Des
    End Function
End Class
