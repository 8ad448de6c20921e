' Shows or hides a form's controls from menu-panel rows loaded for the form's name. Each control
' whose Name matches a Menu_Panel value becomes visible when IsRequired is true and is hidden
' otherwise. config_Menu_Panel loads the table once and walks the control tree depth-first, a
' container before its children, so a hidden container also hides children that are set visible.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class W_SetMenu
    Inherits DBType_SQLServer

    Dim objDr As SqlDataReader = Nothing
    Dim fm As String
    Dim msg As String = ""


    Public Sub Menu_Visible(ByVal pControls As Control, ByVal podtText As DataTable)
        ' DateTimePickers are skipped. The Panel case is empty, so panels fall through and are
        ' matched like other controls, and controls with no row keep their visibility.
        Select Case pControls.GetType.ToString()
            Case "System.Windows.Forms.DateTimePicker"
                Return
            Case "System.Windows.Forms.Panel"
        End Select
        Dim arrResult As DataRow() = podtText.Select("Menu_Panel = '" & pControls.Name & "'")
        If arrResult.Length > 0 Then
            If CBool(arrResult(0).Item("IsRequired")) Then
                pControls.Visible = True
            Else
                pControls.Visible = False
            End If
        End If
    End Sub

    Public Sub FindControl(ByVal pControls As Control, ByVal podtText As DataTable)
        Dim ctrolChild As Control
        For Each ctrolChild In pControls.Controls
            If ctrolChild.Controls.Count > 0 Then
                Menu_Visible(ctrolChild, podtText)
                FindControl(ctrolChild, podtText)
            Else
                Menu_Visible(ctrolChild, podtText)
            End If
        Next
    End Sub

    Public Sub config_Menu_Panel(ByVal pForm As Form)
        Dim dtText As New DataTable
        Dim config_txtfile As New config_txtfile
        config_txtfile.LoadMenuPanel(pForm.Name)
        dtText = config_txtfile.GetDataTable
        Dim ctrolChild As Control
        For Each ctrolChild In pForm.Controls
            If ctrolChild.Controls.Count > 0 Then
                Menu_Visible(ctrolChild, dtText)
                FindControl(ctrolChild, dtText)
            Else
                Menu_Visible(ctrolChild, dtText)
            End If
        Next
    End Sub

End Class
