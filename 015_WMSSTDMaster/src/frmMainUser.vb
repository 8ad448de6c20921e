''' <summary>Master list of the program's users (se_User, main menu), edited in frmUser.</summary>
Public Class frmMainUser
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ผู้ใช้", "se_User", "user_index", "userName", "ชื่อผู้ใช้", "userFullName", "ชื่อ-นามสกุล")
    End Sub

    ''' <summary>
    ''' Replaces the base SELECT * so the grid gets only these five columns; the search still looks
    ''' in userName and userFullName, the columns named in the constructor.
    ''' </summary>
    Protected Overrides Function GetSQL() As String
        Return "SELECT user_index, user_id, userName, userFullName, group_index FROM se_User WHERE (status_id IS NULL OR status_id <> -1)"
    End Function

    Protected Overrides Function NewEditForm() As Form
        Return New frmUser
    End Function

    ''' <summary>
    ''' Gives frmUser its mode (0 to add, with an empty index; 1 to edit) and the user_index of the
    ''' chosen row.
    ''' </summary>
    Protected Overrides Sub SetEditRecord(ByVal frm As Form, ByVal pSaveType As Integer, ByVal pIndex As String)
        Dim frmEdit As frmUser = CType(frm, frmUser)
        frmEdit.SaveType = pSaveType
        frmEdit.User_Index = pIndex
    End Sub
End Class
