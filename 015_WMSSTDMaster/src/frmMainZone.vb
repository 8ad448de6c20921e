''' <summary>Master list of ms_Zone (main menu): Add opens frmZone for a new zone, Edit opens it on the chosen one.</summary>
Public Class frmMainZone
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("โซน", "ms_Zone", "Zone_Index", "Zone_Id", "รหัสโซน", "Description", "ชื่อโซน")
    End Sub

    Protected Overrides Function NewEditForm() As Form
        Return New frmZone
    End Function

    Protected Overrides Sub SetEditRecord(ByVal frm As Form, ByVal pSaveType As Integer, ByVal pIndex As String)
        CType(frm, frmZone).SaveType = pSaveType
        CType(frm, frmZone).Zone_Index = pIndex
    End Sub
End Class
