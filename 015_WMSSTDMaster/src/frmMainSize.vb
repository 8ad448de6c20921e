''' <summary>Master list of ms_Size (main menu).</summary>
Public Class frmMainSize
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ขนาด", "ms_Size", "Size_Index", "Size_Id", "รหัส", "Description", "ขนาด")
    End Sub
End Class
