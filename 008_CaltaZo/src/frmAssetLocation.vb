' Searches stock balances by location, for browsing assets, and opens one balance row at a time
' for asset management. Load translates the form, picks the default customer and fills the product
' type, item status, warehouse and room lists; each list gets a leading "-11" row that means no
' filter. A search builds a WHERE fragment from the checked filters and passes it, with a separate
' serial fragment, to Inventory. It then binds the rows and shows column totals. Choosing a row
' opens frmAssetManagement modally and then repeats the search with the same filters.
Imports BELLENEX_Formula
Imports GarteMex

Public Class frmAssetLocation

    ''' <summary>
    ''' Warehouses are loaded before rooms because GetRoom reads cboStore.SelectedValue. The combo
    ''' loaders rethrow their errors and this handler has no Try, so a failing lookup surfaces out
    ''' of Load. GetDEFAULT_CUSTOMER_INDEX shows its own message instead, so a customer lookup
    ''' failure does not stop the loaders after it.
    ''' </summary>
    Private Sub frmAssetLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Lang As New W_Language(W_Language.enmLanguage.Thai)
        Lang.SwitchLanguage(Me)
        Lang.SW_Language_Column(Me, grdInventory)

        ' With generation off, the grid shows only its designer columns, such as
        ' Col_LocationBalance_Index, which DblClickGrid reads by name.
        grdInventory.AutoGenerateColumns = False
        Call GetDEFAULT_CUSTOMER_INDEX()
        Call GetItemStatus()
        Call GetWarehouse()
        Call GetRoom()
        Call GetProductType()
    End Sub

    ''' <summary>
    ''' Each config_Transfer_Search row with IsUse = 0 names a grid column to hide. A name with no
    ''' matching column throws, and the Catch reports it and stops hiding the remaining columns.
    ''' </summary>
    Private Sub Show_Hide_Column()
        Try
            Dim sql As New SQLCommands
            Dim dt As New DataTable
            Dim strSql As String = ""

            strSql = "Select * from config_Transfer_Search "
            strSql += " WHERE IsUse = 0 "
            Dim Controls_Name As String
            sql.SQLComand(strSql)
            dt = sql.DataTable
            For Each Row As DataRow In dt.Rows
                Controls_Name = Row("Controls_Name").ToString
                grdInventory.Columns(Controls_Name).Visible = False
            Next
        Catch ex As Exception
            W_Language.W_MSG_Information(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every filter is appended as text starting with AND, so strWhere can start empty and any
    ''' subset of filters combines. For example, with customer and SKU both checked it becomes " AND
    ''' vl.Customer_Index = '…' And Qty_Bal &gt; 0 AND vl.SKU_ID ='…' ".
    ''' </summary>
    Private Sub GetInventory_AssetLocationBalance()
        Dim inv As New Inventory
        Dim dt As New DataTable
        Dim strFrom, strTo As String

        Dim strWhere As String = ""

        Try
            If (chkCustomer.Checked = True) Then
                ' The Qty_Bal > 0 condition is added only together with the customer filter.
                ' Without a customer, rows with zero or negative balance are also returned.
                strWhere += " AND  vl.Customer_Index = '" & txtCustomer_Id.Tag & "' And Qty_Bal > 0 "
            End If
            If (chkSku.Checked = True) Then
                ' The SKU filter matches the typed text, not txtSKU_ID.Tag, so the code shown in
                ' the box is what counts, even after a failed lookup cleared the Tag.
                strWhere += "  AND vl.SKU_ID ='" & txtSKU_ID.Text.Replace("'", "") & "' "
            End If
            ' "-11" is the value of the leading row that each Get* loader inserts. While it is
            ' selected, that column is not filtered.
            If (cboProductType.SelectedValue <> "-11") Then strWhere += " And vl.ProductType_Index ='" & cboProductType.SelectedValue & "' "
            If (cboItemStatus.SelectedValue <> "-11") Then strWhere += " And vl.ItemStatus_Index ='" & cboItemStatus.SelectedValue & "' "
            If (cboStore.SelectedValue <> "-11") Then strWhere += "   And vl.Warehouse_Index ='" & cboStore.SelectedValue & "' "
            If (cboRoom.SelectedValue <> "-11") Then strWhere += "   And vl.Room_Index ='" & cboRoom.SelectedValue & "' "

            If (chbMdate.Checked = True) Then
                ' The dates are widened to 00:00:00 and 23:59:59, so BETWEEN includes both whole
                ' end days. Picking the same date in both pickers matches exactly that day.
                strFrom = Format(dtpFromDate_M.Value, "yyyy/MM/dd").ToString & " 00:00:00"
                strTo = Format(dtpToDate_M.Value, "yyyy/MM/dd").ToString & "  23:59:59"
                strWhere += " And vl.Mfg_Date between '" & strFrom & "' and '" & strTo & "'"
            End If
            If (chbExDate.Checked = True) Then
                strFrom = Format(dtpFromDate_Ex.Value, "yyyy/MM/dd").ToString & " 00:00:00"
                strTo = Format(dtpToDate_Ex.Value, "yyyy/MM/dd").ToString & "  23:59:59"
                strWhere += " And vl.Exp_Date between '" & strFrom & "' and '" & strTo & "'"
            End If

            If (chbExOrder.Checked = True) Then
                strFrom = Format(dtpFromOrder_date.Value, "yyyy/MM/dd").ToString & " 00:00:00"
                strTo = Format(dtpToOrder_date.Value, "yyyy/MM/dd").ToString & "  23:59:59"
                strWhere += " And vl.Order_Date between '" & strFrom & "' and '" & strTo & "'"
            End If

            If (ch_Other.Checked = True) Then
                ' The SelectedIndex of cboOther1 picks the column for a prefix LIKE match: 0
                ' Tag_No, 1 PLot, 2 Order_No, 3 Location_Alias. Any other index adds nothing.
                Select Case cboOther1.SelectedIndex
                    Case 0
                        strWhere += " And vl.Tag_No like '" & txtOther1.Text.Trim.Replace("'", "") & "%' "
                    Case 1
                        strWhere += " And vl.PLot like '" & txtOther1.Text.Trim.Replace("'", "") & "%' "
                    Case 2
                        strWhere += " And vl.Order_No like '" & txtOther1.Text.Trim.Replace("'", "") & "%' "
                    Case 3
                        strWhere += " And vl.Location_Alias like '" & txtOther1.Text.Trim.Replace("'", "") & "%' "
                End Select
            End If

            Dim strSerial As String = ""
            If Not (txtSerial_No.Text = "") Then
                ' The serial condition is kept apart from strWhere and passed as a second
                ' argument. Its quotes are doubled, whereas the other text filters drop quotes
                ' entirely.
                strSerial = " AND Serial_No = '" & txtSerial_No.Text.Replace("'", "''").Trim & "'"
            End If

            ' ORDER BY is appended last, so strWhere ends with the ordering. Any filter added
            ' after this line would land after ORDER BY.
            strWhere += " ORDER BY VL.ProductType_Des ASC ,VL.SKU_Index ASC, VL.LocationBalance_Index ASC"

            inv.getInventory_For_AssetLocationBalance(strWhere, strSerial)
            dt = inv.GetDataTable

            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบรายการที่ค้นหา")
                lbCountRows.Text = "ไม่พบรายการ"
            Else
                ' The same count is shown as both the found and the shown number, because every
                ' returned row is bound.
                lbCountRows.Text = "พบจำนวน " & dt.Rows.Count & " รายการ แสดง " & dt.Rows.Count & " รายการ"
            End If

            ' The table is bound even when it is empty, which clears rows left over from an
            ' earlier search.
            grdInventory.DataSource = dt
            If (dt.Rows.Count > 0) Then
                ' Compute with the filter "1=1" sums over all rows. The result goes through
                ' ToString and CDbl so it can be formatted with thousands separators.
                txtSumQty.Text = Format(CDbl(dt.Compute("sum(Qty_Bal) ", "1=1").ToString), "#,##0.00")
                txtSumGrs_Wt.Text = Format(CDbl(dt.Compute("sum(Weight_Bal) ", "1=1").ToString), "#,##0.0000")
                txtSumVolume.Text = Format(CDbl(dt.Compute("sum(Volume_Bal) ", "1=1").ToString), "#,##0.0000")
                txtSumQtySerial.Text = Format(CDbl(dt.Compute("sum(SumAsset_Qty) ", "1=1").ToString), "#,##0.00")
                txtSumGrs_Wt_Serial.Text = Format(CDbl(dt.Compute("sum(SumAsset_Weight) ", "1=1").ToString), "#,##0.0000")
                txtSumVolume_Sreial.Text = Format(CDbl(dt.Compute("sum(SumAsset_Volume) ", "1=1").ToString), "#,##0.0000")
            Else
                ' With no rows Compute is skipped, and fixed zero strings are written instead.
                txtSumQty.Text = "0.00"
                txtSumGrs_Wt.Text = "0.00"
                txtSumVolume.Text = "0.0000"
                txtSumQtySerial.Text = "0.00"
                txtSumGrs_Wt_Serial.Text = "0.0000"
                txtSumVolume_Sreial.Text = "0.0000"
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' PT.SearchData_Click("", "") loads the product types. The all-items row is then inserted at
    ''' position 0 and selected, so the initial search has no product type filter.
    ''' </summary>
    Private Sub GetProductType()
        Dim PT As New ms_ProductType(ms_ProductType.enuOperation_Type.Combobox)
        Dim dt As New DataTable
        Try
            PT.SearchData_Click("", "")

            dt = PT.DataTable
            Dim row As DataRow = dt.NewRow()
            row("Description") = "แสดงทุกรายการ"
            row("ProductType_Index") = "-11"
            dt.Rows.InsertAt(row, 0)

            cboProductType.DisplayMember = "Description"
            cboProductType.ValueMember = "ProductType_Index"
            cboProductType.DataSource = dt
            cboProductType.SelectedIndex = 0
        Catch ex As Exception
            ' Throw ex rethrows with this method as the new origin. The Finally block still
            ' releases the references.
            Throw ex
        Finally
            PT = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Works like GetProductType, but it reads its list through getItemStatus and uses the
    ''' ItemStatus column as the display text.
    ''' </summary>
    Private Sub GetItemStatus()
        Dim ItemS As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Combobox)
        Dim dt As New DataTable
        Try
            ItemS.getItemStatus()
            dt = ItemS.DataTable

            Dim row As DataRow = dt.NewRow()
            row("ItemStatus") = "แสดงทุกรายการ"
            row("ItemStatus_Index") = "-11"
            dt.Rows.InsertAt(row, 0)

            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dt
            End With
            cboItemStatus.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            ItemS = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binding cboStore and setting SelectedIndex can raise SelectedIndexChanged, and that event
    ''' reloads rooms through cbStore_SelectedIndexChanged.
    ''' </summary>
    Private Sub GetWarehouse()
        Dim WH As New ms_Warehouse(ms_Warehouse.enuOperation_Type.Combobox)
        Dim dt As New DataTable
        Try
            WH.SearchData_Click("", "")
            dt = WH.DataTable

            Dim row As DataRow = dt.NewRow()
            row("Description") = "แสดงทุกรายการ"
            row("Warehouse_Index") = "-11"
            dt.Rows.InsertAt(row, 0)

            cboStore.DisplayMember = "Description"
            cboStore.ValueMember = "Warehouse_Index"
            cboStore.DataSource = dt
            cboStore.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            WH = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub GetRoom()
        Dim RO As New ms_Room(ms_Room.enuOperation_Type.Combobox)
        Dim dt As New DataTable
        Try
            ' Rooms are fetched for the selected warehouse value. While the all-items row is
            ' selected, that value is "-11".
            RO.SelectByWareHouse(cboStore.SelectedValue.ToString)
            dt = RO.DataTable

            Dim row As DataRow = dt.NewRow()
            row("Description") = "แสดงทุกรายการ"
            row("Room_Index") = "-11"
            dt.Rows.InsertAt(row, 0)

            cboRoom.DisplayMember = "Description"
            cboRoom.ValueMember = "Room_Index"
            cboRoom.DataSource = dt
            cboRoom.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            RO = Nothing
            dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Looks up the typed SKU by exact Sku_ID, with quotes doubled. On a match it normalises the
    ''' box to the stored Sku_Id, keeps Sku_Index in the Tag, shows Str1 as the Thai description and
    ''' runs the search at once.
    ''' </summary>
    Private Sub GetSKU()

        Dim SKU As New ms_SKU(ms_SKU.enuOperation_Type.Combobox)
        Dim dt As New DataTable
        Try

            SKU.getPopup_Search(" AND Sku_ID = '" + txtSKU_ID.Text.Trim.Replace("'", "''") + "'")
            dt = SKU.DataTable

            If dt.Rows.Count > 0 Then
                txtSKU_ID.Tag = dt.Rows(0).Item("Sku_Index").ToString
                txtSKU_ID.Text = dt.Rows(0).Item("Sku_Id").ToString
                txtSku_Des_Thai.Text = dt.Rows(0).Item("Str1").ToString
                GetInventory_AssetLocationBalance()
            Else
                W_Language.W_MSG_Information("ไม่พบรหัสสินค้านี้ในฐานข้อมูล")
                ' On a miss only the Tag is cleared. The typed text stays and is still used as the
                ' SKU filter by the next search.
                txtSKU_ID.Tag = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            SKU = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Only the first returned row is used. If no rows come back, the customer boxes keep whatever
    ''' they held before.
    ''' </summary>
    Public Sub GetDEFAULT_CUSTOMER_INDEX()
        Dim CS As New config_CustomSetting
        Dim dt As New DataTable
        Try
            CS.GetDEFAULT_CUSTOMER_INDEX()
            dt = CS.DataTable
            If (dt.Rows.Count > 0) Then
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            CS = Nothing
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetInventory_AssetLocationBalance()
    End Sub

    Private Sub btnSeachSKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSKU.Click
        ' The popup gets the current customer Tag. After the modal dialog closes, its Sku_Index
        ' decides whether to copy the selection or to clear all SKU fields.
        Dim popu As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, txtCustomer_Id.Tag)
        popu.ShowDialog()

        If Not (popu.Sku_Index = "") Then
            txtSKU_ID.Tag = popu.Sku_Index
            txtSKU_ID.Text = popu.Sku_ID
            txtSku_Des_Thai.Text = popu.Sku_Des_th
        Else
            txtSKU_ID.Tag = ""
            txtSKU_ID.Text = ""
            txtSKU_ID.Text = ""
            txtSku_Des_Thai.Text = ""
        End If
        popu.Close()
    End Sub

    ''' <summary>
    ''' Reads the picker's text in dd/MM/yyyy form by switching its format for a moment. The picker
    ''' is then left in Long format, whatever format it had before.
    ''' </summary>
    Private Function SetDateTime(ByVal DTP As System.Windows.Forms.DateTimePicker) As String
        DTP.Format = DateTimePickerFormat.Custom
        DTP.CustomFormat = "dd/MM/yyyy"
        SetDateTime = DTP.Text.Trim
        DTP.Format = DateTimePickerFormat.Long
    End Function

    Private Sub cbStore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStore.SelectedIndexChanged
        Call GetRoom()
    End Sub

    Private Sub txtSKU_ID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSKU_ID.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetSKU()
        End If
    End Sub

    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim popup As New frmCustmer_Popup
            popup.ShowDialog()

            ' An empty Customer_Index clears the customer. The next search with the customer
            ' filter checked then compares against an empty index.
            If (popup.Customer_Index = "") Then
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            Else
                txtCustomer_Id.Tag = popup.Customer_Index
                txtCustomer_Id.Text = popup.strCustomer_Name_Id
                txtCustomer_Name.Text = popup.customerName
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        DblClickGrid()
    End Sub

    ''' <summary>
    ''' Opens the asset screen for the current row's LocationBalance_Index, or does nothing when
    ''' there is no current row. The dialog is modal, so the search runs again only after it closes,
    ''' and the grid then shows any changes made there.
    ''' </summary>
    Private Sub DblClickGrid()
        If (grdInventory.CurrentRow Is Nothing) Then
            Exit Sub
        End If
        Dim FrmAsset As frmAssetManagement
        FrmAsset = New frmAssetManagement
        FrmAsset.LocationBalance_Index = grdInventory.CurrentRow.Cells("Col_LocationBalance_Index").Value
        FrmAsset.ShowDialog()
        FrmAsset.Dispose()
        GetInventory_AssetLocationBalance()
    End Sub

    Private Sub grdInventory_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdInventory.CellDoubleClick
        DblClickGrid()
    End Sub

    ''' <summary>
    ''' Enter in the serial box runs a full search with all active filters, not just the serial.
    ''' </summary>
    Private Sub txtSerial_No_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSerial_No.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetInventory_AssetLocationBalance()
        End If
    End Sub
End Class
