''' <summary>Master list of ms_Location (main menu).</summary>
Public Class frmMainLocation
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ตำแหน่งจัดเก็บ", "ms_Location", "Location_Index", "Location_Alias", "ตำแหน่ง", "Warehouse_Index", "คลังสินค้า", "Room_Index", "ห้อง", "Zone_Index", "โซน", "LocationType_Index", "ประเภทตำแหน่ง", "Max_Qty", "จำนวนสูงสุด", "Max_Weight", "น้ำหนักสูงสุด", "Max_Volume", "ปริมาตรสูงสุด", "Max_Pallet", "พาเลทสูงสุด")
    End Sub
End Class
