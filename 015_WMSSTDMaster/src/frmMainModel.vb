''' <summary>Master list of ms_model (main menu).</summary>
Public Class frmMainModel
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("รุ่น", "ms_model", "model_Index", "model_Id", "รหัส", "Description", "รุ่น")
    End Sub
End Class
