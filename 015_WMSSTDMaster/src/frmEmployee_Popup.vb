''' <summary>
''' Employee popup.
''' </summary>
Public Class frmEmployee_Popup
    Inherits frmPopup_Base

    ''' <summary>
    ''' Hold the picked row's values; "" until a row is picked or after ClearSelected.
    ''' </summary>
    Public Property Employee_Index As String = ""
    Public Property Employee_name As String = ""
    Public Property Email As String = ""
    Public Property Tel As String = ""
    Public Property Department_Index As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "พนักงาน"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Leaves out rows marked deleted (status_id -1) and treats a NULL status as live;
        ' Employee_Id is listed but not kept.
        Return "SELECT ms_Employee.Employee_Index, ms_Employee.Employee_Id, ms_Employee.Employee_name, ms_Employee.Department_Index, ms_Employee.Email, ms_Employee.Tel FROM ms_Employee WHERE (ms_Employee.status_id IS NULL OR ms_Employee.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        ' The code and name columns are the ones offered for search.
        Return New String() {"ms_Employee.Employee_Id", "ms_Employee.Employee_name"}
    End Function

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        ' ToString turns a DBNull column into "".
        Employee_Index = row("Employee_Index").ToString
        Employee_name = row("Employee_name").ToString
        Email = row("Email").ToString
        Tel = row("Tel").ToString
        Department_Index = row("Department_Index").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        ' Reset to "" so the caller sees that no employee was chosen.
        Employee_Index = ""
        Employee_name = ""
        Email = ""
        Tel = ""
        Department_Index = ""
    End Sub
End Class
