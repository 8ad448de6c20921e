''' <summary>Master list of ms_Department (main menu).</summary>
Public Class frmMainDepartment
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("แผนก", "ms_Department", "Department_Index", "Department_Id", "รหัส", "Description", "ชื่อแผนก")
    End Sub
End Class
