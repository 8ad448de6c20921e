' Lists item definitions for picking, searchable by their id and name columns, and keeps the
' chosen row's index, id and name in the three public properties. A non-empty Proces_id adds a
' Process_Id filter through InList, which is given the value, the name Proces_id and the command;
' an empty Proces_id leaves the definitions of every process.
Imports System.Data.SqlClient

''' <summary>
''' Item definition popup; Proces_id (e.g. "'1','4'" or 2) keeps the definitions of those processes.
''' </summary>
Public Class frmDefinition_Popup
    Inherits frmPopup_Base

    Public Property Proces_id As String = ""
    Public Property ItemDefinition_Index As String = ""
    Public Property Item_Id As String = ""
    Public Property ItemDefinition_Description As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "ลักษณะสินค้า"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Rows whose status_id is NULL stay in the list; only -1 hides a row.
        Return "SELECT ms_ItemDefinition.ItemDefinition_Index, ms_ItemDefinition.ItemDefinition_Id, ms_ItemDefinition.ItemDefinition_Name FROM ms_ItemDefinition WHERE (ms_ItemDefinition.status_id IS NULL OR ms_ItemDefinition.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_ItemDefinition.ItemDefinition_Id", "ms_ItemDefinition.ItemDefinition_Name"}
    End Function

    Protected Overrides Sub AddCondition(ByVal sbWhere As System.Text.StringBuilder, ByVal cmd As SqlCommand)
        If Proces_id <> "" Then
            sbWhere.Append(" AND ms_ItemDefinition.Process_Id IN (" & InList(Proces_id, "Proces_id", cmd) & ")")
        End If
    End Sub

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        ItemDefinition_Index = row("ItemDefinition_Index").ToString
        ' Item_Id takes ItemDefinition_Id, and each column name read here must match one in the
        ' SELECT.
        Item_Id = row("ItemDefinition_Id").ToString
        ItemDefinition_Description = row("ItemDefinition_Name").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        ItemDefinition_Index = ""
        Item_Id = ""
        ItemDefinition_Description = ""
    End Sub
End Class
