''' <summary>Master list of ms_LocationType (main menu).</summary>
Public Class frmMainLocationType
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ประเภทตำแหน่งจัดเก็บ", "ms_LocationType", "LocationType_Index", "LocationType_Id", "รหัส", "Description", "ชื่อประเภท")
    End Sub
End Class
