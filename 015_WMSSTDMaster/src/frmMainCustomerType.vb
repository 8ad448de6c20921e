''' <summary>Master list of ms_CustomerType (main menu).</summary>
Public Class frmMainCustomerType
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ประเภทลูกค้า", "ms_CustomerType", "CustomerType_Index", "CustomerType_Id", "รหัส", "Description", "ชื่อประเภทลูกค้า")
    End Sub
End Class
