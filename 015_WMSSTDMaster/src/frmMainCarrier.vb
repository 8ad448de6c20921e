''' <summary>Master list of ms_Carrier (main menu).</summary>
Public Class frmMainCarrier
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ผู้ขนส่ง", "ms_Carrier", "Carrier_Index", "Carrier_Id", "รหัส", "Description", "ชื่อผู้ขนส่ง")
    End Sub
End Class
