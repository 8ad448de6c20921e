''' <summary>
''' Register of the pieces kept by serial number (main menu): the assets of tb_AssetLocationBalance with
''' their product and location. The pieces come in with their receipts, so the list only searches.
''' </summary>
Public Class frmMainAsset
    Inherits frmPopup_Base

    Public Sub New()
        MyBase.New()
        Me.Text = "สินค้ารายชิ้น (Serial)"
        btn_select.Visible = False
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT tb_AssetLocationBalance.AssetLocationBalance_Index, tb_AssetLocationBalance.Serial_No, tb_AssetLocationBalance.Asset_No," & _
               " tb_AssetLocationBalance.Tag_No, ms_SKU.Sku_Id, ms_SKU.Str1, ms_Location.Location_Alias, tb_AssetLocationBalance.Qty_Bal," & _
               " tb_AssetLocationBalance.Description" & _
               " FROM tb_AssetLocationBalance LEFT JOIN ms_SKU ON tb_AssetLocationBalance.SKU_Index = ms_SKU.Sku_Index" & _
               " LEFT JOIN ms_Location ON tb_AssetLocationBalance.Location_Index = ms_Location.Location_Index" & _
               " WHERE (tb_AssetLocationBalance.Status_Id IS NULL OR tb_AssetLocationBalance.Status_Id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"tb_AssetLocationBalance.Serial_No", "tb_AssetLocationBalance.Asset_No", "ms_SKU.Sku_Id", "ms_SKU.Str1"}
    End Function
End Class
