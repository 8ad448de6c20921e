''' <summary>Master list of ms_Employee (main menu).</summary>
Public Class frmMainEmployee
    Inherits frmMasterList_Base

    Public Sub New()
        ' Seven column and caption pairs, Employee_Id through Mobile, follow the title, table and
        ' index column.
        MyBase.New("พนักงาน", "ms_Employee", "Employee_Index", "Employee_Id", "รหัส", "Employee_name", "ชื่อ", "Employee_lastname", "นามสกุล", "Employee_Position", "ตำแหน่ง", "Department_Index", "แผนก", "Tel", "โทรศัพท์", "Mobile", "มือถือ")
    End Sub
End Class
