''' <summary>Master list of ms_Container (main menu).</summary>
Public Class frmMainContainer
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ตู้คอนเทนเนอร์", "ms_Container", "Container_Index", "Container_No", "เลขที่ตู้", "Description", "รายละเอียด")
    End Sub
End Class
