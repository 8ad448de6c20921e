''' <summary>Master list of ms_District (main menu).</summary>
Public Class frmMainDistrict
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("อำเภอ", "ms_District", "District_Index", "District_Id", "รหัส", "District", "อำเภอ", "Province_Index", "จังหวัด")
    End Sub
End Class
