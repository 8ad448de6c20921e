''' <summary>Master list of ms_Warehouse (main menu).</summary>
Public Class frmMainWarehouse
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("คลังสินค้า", "ms_Warehouse", "Warehouse_Index", "Warehouse_Id", "รหัส", "Description", "ชื่อคลังสินค้า")
    End Sub
End Class
