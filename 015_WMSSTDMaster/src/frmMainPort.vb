''' <summary>Master list of ms_Port (main menu).</summary>
Public Class frmMainPort
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("พอร์ท", "ms_Port", "Port_Index", "Port_ID", "รหัส", "Port_Name", "ชื่อพอร์ท", "Country_Code", "ประเทศ")
    End Sub
End Class
