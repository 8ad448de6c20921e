''' <summary>Master list of ms_Location (main menu); its dialog places the location (warehouse, room, lock, row, depth, level) as the zone and score screens read it.</summary>
Public Class frmMainLocation
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ตำแหน่งจัดเก็บ", "ms_Location", "Location_Index", "Location_Alias", "ตำแหน่ง", "Warehouse_Index", "คลังสินค้า", "Room", "ห้อง", "Lock", "ล็อค", "Row", "แถว", "Depth", "ลึก", "Level", "ชั้น", "Zone_Index", "โซน", "LocationType_Index", "ประเภทตำแหน่ง", "Max_Qty", "จำนวนสูงสุด", "Max_Weight", "น้ำหนักสูงสุด", "Max_Volume", "ปริมาตรสูงสุด", "Max_Pallet", "พาเลทสูงสุด")
    End Sub

    Protected Overrides Function NewEditForm() As Form
        Return New frmLocation_Des(Title, Table, IndexColumn, _Fields)
    End Function
End Class

''' <summary>The location dialog: warehouse, room, zone and location type are chosen from their lists.</summary>
Public Class frmLocation_Des
    Inherits frmEdit_Base

    Public Sub New(ByVal pTitle As String, ByVal pTable As String, ByVal pIndexColumn As String, ByVal pFields As String())
        MyBase.New(pTitle, pTable, pIndexColumn, pFields)
        UseList("Warehouse_Index", "SELECT Warehouse_Index, Description FROM ms_Warehouse WHERE ISNULL(status_id, 0) <> -1 ORDER BY Warehouse_Id")
        UseList("Room", "SELECT Room_Index, Description FROM ms_Room WHERE ISNULL(status_id, 0) <> -1 ORDER BY Room_Id")
        UseList("Zone_Index", "SELECT Zone_Index, Description FROM ms_Zone WHERE ISNULL(Status_Id, 0) <> -1 ORDER BY Zone_Id")
        UseList("LocationType_Index", "SELECT LocationType_Index, Description FROM ms_LocationType WHERE ISNULL(Status_Id, 0) <> -1 ORDER BY LocationType_Id")
    End Sub

    ''' <summary>A new location starts empty (its current quantity, volume, weight and pallets 0) and active (Action_Id 1), its ID its alias.</summary>
    Public Overrides Function SaveRecord() As Boolean
        If SaveType = 0 Then
            For Each col As String In New String() {"Current_Qty", "Current_Volume", "Current_Weight", "Pallet_Current"}
                FixedValues(col) = 0
            Next
            FixedValues("Location_Id") = Field("Location_Alias").Text.Trim
            FixedValues("Action_Id") = 1
        End If
        Return MyBase.SaveRecord()
    End Function
End Class
