''' <summary>Master list of ms_Product (main menu).</summary>
Public Class frmMainProduct
    Inherits frmMasterList_Base

    Public Sub New()
        ' Four column and caption pairs follow the title, table and index column.
        MyBase.New("กลุ่มสินค้า", "ms_Product", "Product_Index", "Product_Id", "รหัส", "Product_Name_th", "ชื่อ", "Product_Name_en", "ชื่อ (อังกฤษ)", "ProductType_Index", "ประเภทสินค้า")
    End Sub
End Class
