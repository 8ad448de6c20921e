''' <summary>Master list of ms_ItemStatus (main menu).</summary>
Public Class frmMainItemStatus
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("สถานะสินค้า", "ms_ItemStatus", "ItemStatus_Index", "ItemStatus_Id", "รหัส", "Description", "สถานะสินค้า", "Seq", "ลำดับ")
    End Sub
End Class
