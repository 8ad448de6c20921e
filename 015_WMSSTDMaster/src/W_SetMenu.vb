Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class W_SetMenu
    Inherits WMS_STD_Formula.DBType_SQLServer

    Private objDr As SqlDataReader = Nothing

    Dim fm As String
    Dim msg As String = ""


    Public Sub Menu_Visible(ByVal pControls As Control, ByVal podtText As DataTable)
        ''All Controls : Panel เมื่อถูกยกเลิกมองเห็นหรือไม่ (IsRequired = False ซ่อน)
        ' pControls As Control คือ ฟอร์ม ที่ส่งมา

        Dim odr() As DataRow ' ประกาศตัวแปร ที่จะเก็บ ข้อมูล Panel

        Dim control_type As String = pControls.GetType.ToString

        ' A DateTimePicker is never shown or hidden by this setting.
        If control_type = "System.Windows.Forms.DateTimePicker" Then
            Exit Sub
        End If
        If control_type = "System.Windows.Forms.Panel" Then
        Else

        End If

        ' Any control whose Name matches a Menu_Panel row is affected, not only panels. The first
        ' row's IsRequired decides: true shows the control and false hides it. With no row,
        ' visibility is left as designed.
        odr = podtText.Select("Menu_Panel = '" & pControls.Name & "'") ''ให้ หาเฉพาะกลุ่มของ Panel มองเห็นหรือไม่
        If odr.Length > 0 Then
            '' และ ให้เช็คดูว่า Panel_IsRequired = TRUE หรือ FALSE  คือ มองไม่เห็น Pannel นั้น
            If CBool(odr(0).Item("IsRequired")) Then
                pControls.Visible = True

            Else
                pControls.Visible = False

            End If
        End If

    End Sub
    Public Sub FindControl(ByVal pControls As Control, ByVal podtText As DataTable)
        ' ใช้ในกรณี ให้ ตรวจสอบว่า Panel ตัวนั้น Required เป็น presence หรือ absence
        ' pControls As Control คือ ฟอร์ม ที่ส่งมา
        Dim objControl As Control 'ประกาศตัวแปร วน Loop หา Pannel  บนฟอร์ม 
        For Each objControl In pControls.Controls
            If objControl.Controls.Count > 0 Then
                Menu_Visible(objControl, podtText)
                FindControl(objControl, podtText)
            Else
                Menu_Visible(objControl, podtText)
            End If
        Next
    End Sub
    Public Sub config_Menu_Panel(ByVal pForm As Form)
        Dim odt As New DataTable
        Dim objData As New config_txtfile
        objData.LoadMenuPanel(pForm.Name)
        odt = objData.GetDataTable

        Dim pContral As Control

        ' The form's rows are loaded once and applied to every control at any depth, containers
        ' before their children.
        For Each pContral In pForm.Controls
            If pContral.Controls.Count > 0 Then
                Menu_Visible(pContral, odt)
                FindControl(pContral, odt)
            Else
                Menu_Visible(pContral, odt)
            End If

        Next

    End Sub
End Class
