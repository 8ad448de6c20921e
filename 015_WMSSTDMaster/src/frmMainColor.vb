''' <summary>Master list of ms_color (main menu).</summary>
Public Class frmMainColor
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("สี", "ms_color", "color_Index", "color_Id", "รหัส", "Description", "สี")
    End Sub
End Class
