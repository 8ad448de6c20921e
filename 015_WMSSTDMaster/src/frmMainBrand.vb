''' <summary>Master list of ms_brand (main menu).</summary>
Public Class frmMainBrand
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ยี่ห้อ", "ms_brand", "brand_Index", "brand_Id", "รหัส", "Description", "ยี่ห้อ")
    End Sub
End Class
