''' <summary>
''' Department popup.
''' </summary>
Public Class frmDepartment_Popup
    Inherits frmPopup_Base

    Public Property Department_index As String = ""
    Public Property Department_ID As String = ""
    Public Property Department_Name As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "แผนก"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' A NULL status_id still shows the department; only -1 hides it.
        Return "SELECT ms_Department.Department_Index, ms_Department.Department_Id, ms_Department.Description FROM ms_Department WHERE (ms_Department.status_id IS NULL OR ms_Department.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        ' Searching covers the id and Description columns, not the index.
        Return New String() {"ms_Department.Department_Id", "ms_Department.Description"}
    End Function

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Department_index = row("Department_Index").ToString
        Department_ID = row("Department_Id").ToString
        ' Department_Name takes the Description column, because the SELECT has no Name column;
        ' each name read here must match one in GetSQL.
        Department_Name = row("Description").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        ' Setting all three to empty strings leaves no part of an earlier choice behind.
        Department_index = ""
        Department_ID = ""
        Department_Name = ""
    End Sub
End Class
