''' <summary>Master list of ms_SupplierType (main menu).</summary>
Public Class frmMainSupplierType
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ประเภทผู้ขาย", "ms_SupplierType", "supplierType_Index", "supplierType_Id", "รหัส", "Description", "ชื่อประเภทผู้ขาย")
    End Sub
End Class
