' The grid look-ups of the receive form that its pieces call and none holds: a line's product
' (getSKU_Detail), its item-package list (get_Package), its handling type list (getgrdHandlingType)
' and the pallet type list (getPalletType).
Partial Public Class frmDeposit_WMS

    ' Fills the line from the product master when a product code is typed; an unknown code clears it.
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        ' SEARCH mode; getSKU_Detail fills objSKU.DataTable, and only its first row is ever read.
        Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
        Try
            objSKU.getSKU_Detail(Sku_Id)
            Dim dt As DataTable = objSKU.DataTable
            With grdOrderItem.Rows(RowIndex)
                If dt.Rows.Count = 0 Then
                    ' An empty code with no match returns quietly, showing no message and leaving
                    ' the line as it was.
                    If Sku_Id = "" Then Exit Sub
                    WMS_SM_Formula.W_Language.W_MSG_Information("ไม่พบรหัส SKU นี้ ในฐานข้อมูล กรุณาป้อนรหัส SKU ใหม่อีกครั้ง")
                    ' An unknown code blanks the product cells and sets quantity to "0", then
                    ' returns before any package, handling type or document type lookup runs.
                    .Cells("col_SKU_Id").Value = ""
                    .Cells("col_SKU_Index").Value = ""
                    .Cells("col_SKU_Description").Value = ""
                    .Cells("col_SKU_Package").Value = ""
                    .Cells("col_Qty").Value = "0"
                    Exit Sub
                End If
                Dim dr As DataRow = dt.Rows(0)
                .Cells("col_SKU_Index").Value = dr("Sku_Index").ToString
                .Cells("col_SKU_Description").Value = dr("Str1").ToString
                .Cells("col_SKU_Package").Value = dr("Package").ToString
                .Cells("col_Weight_PerPackage").Value = dr("UnitWeight").ToString
                .Cells("col_Volume_PerPackage").Value = dr("Unit_Volume").ToString
                .Cells("col_Width_PerPackage").Value = dr("Unit_Width").ToString
                .Cells("col_Long_PerPackage").Value = dr("Unit_Length").ToString
                .Cells("col_Height_PerPackage").Value = dr("Unit_Height").ToString
                .Cells("col_ItemPrice_PerPackage").Value = dr("Price1").ToString
                ' A newly chosen product always starts with both date boxes unchecked and every
                ' tax column at 0.00, whatever the line held before.
                .Cells("chk_Mfg_Date").Value = False
                .Cells("chkExp_Date").Value = False
                For Each Tax As String In {"col_Tax1", "col_Tax2", "col_Tax3", "col_Tax4", "col_Tax5"} : .Cells(Tax).Value = "0.00" : Next
                ' Each default is applied only when it is set (quantity above 0, text not empty);
                ' otherwise the cell keeps its earlier value.
                If _DEFAULT_QTY > 0 Then .Cells("col_Qty").Value = _DEFAULT_QTY
                If _Location_Alias <> "" Then .Cells("Col_location").Value = _Location_Alias
                If _DEFAULT_ITEMSTATUS <> "" Then .Cells("cbo_ItemStatus").Value = _DEFAULT_ITEMSTATUS
            End With
            ' An empty package index loads all packages of the product into cbo_Receive_Package,
            ' and the product's own Package_Index is then chosen from that new list, so these two
            ' steps must run in this order.
            getSKU_Package(dt.Rows(0)("Sku_Index").ToString, "", RowIndex)
            grdOrderItem.Rows(RowIndex).Cells("cbo_Receive_Package").Value = dt.Rows(0)("Package_Index").ToString
            ' get_Package runs the same package query, so cbo_Package_ItemQty offers the same list
            ' but starts at its first entry.
            get_Package(RowIndex, dt.Rows(0)("Sku_Index").ToString)
            getgrdHandlingType(RowIndex)
            getDocumentType_Itemstatus(RowIndex)
        Catch ex As Exception
            ' Errors are shown to the user, not thrown, so the caller carries on after a failed
            ' lookup.
            WMS_SM_Formula.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ' The line's item-package list: the packages of its product.
    Private Sub get_Package(ByVal RowIndex As Integer, ByVal Sku_Index As String)
        Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.enuSelect_Option)
        objSKU.getSKU_Package(Sku_Index)
        Dim cbo As New DataGridViewComboBoxCell With {.DisplayMember = "Package", .ValueMember = "Package_Index", .DataSource = objSKU.DataTable}
        WMS_SM_Formula.W_Function.SetGridCell(grdOrderItem.Rows(RowIndex), "cbo_Package_ItemQty", cbo)
        ' With no packages found, the new combo cell is left without a value.
        If objSKU.DataTable.Rows.Count > 0 Then grdOrderItem.Rows(RowIndex).Cells("cbo_Package_ItemQty").Value = objSKU.DataTable.Rows(0)("Package_Index").ToString
    End Sub

    ' The line's handling type list, the first one chosen.
    Private Sub getgrdHandlingType(ByVal RowIndex As Integer)
        Dim objHandlingType As New GarteMex.tb_HandlingType(GarteMex.tb_HandlingType.enuOperation_Type.SEARCH)
        objHandlingType.GetAllAsDataTable()
        Dim dt As DataTable = objHandlingType.DataTable
        ' Every handling type is loaded again for each row, and each row gets its own combo cell
        ' bound to a fresh table.
        Dim cbo As New DataGridViewComboBoxCell With {.DisplayMember = "Description", .ValueMember = "HandlingType_Index", .DataSource = dt}
        WMS_SM_Formula.W_Function.SetGridCell(grdOrderItem.Rows(RowIndex), "cbo_HandlingType", cbo)
        ' The first returned type becomes the row's default; an empty table leaves the cell unset.
        If dt.Rows.Count > 0 Then grdOrderItem.Rows(RowIndex).Cells("cbo_HandlingType").Value = dt.Rows(0)("HandlingType_Index").ToString
    End Sub

    ' The pallet types of the lines' pallet column.
    Private Sub getPalletType()
        Dim objPalletType As New ms_PalletType(ms_PalletType.enuOperation_Type.SEARCH)
        objPalletType.getPalletType()
        ' The list is set on the column, so all lines share it; the display and value members are
        ' set before DataSource so the binding uses them from the start.
        With cbo_PalletType
            .DisplayMember = "Pallet_Name"
            .ValueMember = "PalletType_Index"
            .DataSource = objPalletType.DataTable
        End With
    End Sub

End Class
