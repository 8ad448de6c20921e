''' <summary>
''' Item status popup.
''' </summary>
Public Class frmItemStatus_Popup
    Inherits frmPopup_Base

    Public Property ItemStatus_Index As String = ""
    ''' <summary>
    ''' Receives ItemStatus_Id of the picked row.
    ''' </summary>
    Public Property Item_Id As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "สถานะสินค้า"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Leaves out rows with status_id -1; a NULL status counts as live.
        Return "SELECT ms_ItemStatus.ItemStatus_Index, ms_ItemStatus.ItemStatus_Id, ms_ItemStatus.Description FROM ms_ItemStatus WHERE (ms_ItemStatus.status_id IS NULL OR ms_ItemStatus.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_ItemStatus.ItemStatus_Id", "ms_ItemStatus.Description"}
    End Function

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        ItemStatus_Index = row("ItemStatus_Index").ToString
        ' ToString turns DBNull into "".
        Item_Id = row("ItemStatus_Id").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        ' Reset to "" so the caller sees no pick.
        ItemStatus_Index = ""
        Item_Id = ""
    End Sub
End Class
