''' <summary>Master list of ms_Room (main menu).</summary>
Public Class frmMainRoom
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ห้อง", "ms_Room", "Room_Index", "Room_Id", "รหัส", "Description", "ชื่อห้อง", "Warehouse_Index", "คลังสินค้า")
    End Sub
End Class
