''' <summary>Master list of ms_Terminal (main menu).</summary>
Public Class frmMainTerminal
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("เทอร์มินัล", "ms_Terminal", "Terminal_Index", "Terminal_ID", "รหัส", "Terminal_Name", "ชื่อเทอร์มินัล", "Terminal_Type", "ประเภท")
    End Sub
End Class
