' Lets the user edit one tag record and save it back through `tb_TAG` in UPDATE mode. The caller
' sets `TagNO` before the form loads. The Load handler switches the form's language to Thai and
' fills the item status, package and size combo boxes. It then reads the tag by that number into
' the key properties and the controls. The order, customer, supplier and SKU buttons open pop-up
' forms and overwrite those keys and text boxes with what the user picks. Save combines the keys
' with the current control values, and the form closes only after the update succeeds.
Imports System.Data
Imports WMS_SM_Formula
Imports GarteMex
Imports CaltaZo

Public Class frmTag_Edit

    ''' <summary>
    ''' Holds a database key that no control shows. The Load handler and the pop-up handlers fill
    ''' these keys, and `btnSave_Click` writes them into the tag, so each key must stay in step with
    ''' the text boxes that describe it.
    ''' </summary>
    Private _SKU_Index As String
    Public Property SKU_Index() As String
        Get
            Return _SKU_Index
        End Get
        Set(ByVal value As String)
            _SKU_Index = value
        End Set
    End Property
    Private _Supplier_Index As String
    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal value As String)
            _Supplier_Index = value
        End Set
    End Property

    Private _Customer_Index As String
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Private _ORDER_INDEX As String
    Public Property ORDER_INDEX() As String
        Get
            Return _ORDER_INDEX
        End Get
        Set(ByVal value As String)
            _ORDER_INDEX = value
        End Set
    End Property

    Private _OrderItem_Index As String
    Public Property OrderItem_Index() As String
        Get
            Return _OrderItem_Index
        End Get
        Set(ByVal value As String)
            _OrderItem_Index = value
        End Set
    End Property

    Private _Item_Status_Index As String
    Public Property Item_Status_Index() As String
        Get
            Return _Item_Status_Index
        End Get
        Set(ByVal value As String)
            _Item_Status_Index = value
        End Set
    End Property

    Private _Size_Index As String
    Public Property Size_Index() As String
        Get
            Return _Size_Index
        End Get
        Set(ByVal value As String)
            _Size_Index = value
        End Set
    End Property

    Private _Package_Index As String
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Private _TAG_Index As String
    Public Property TAG_Index() As String
        Get
            Return _TAG_Index
        End Get
        Set(ByVal value As String)
            _TAG_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Receives the tag row's QTY column on load, while the quantity text box shows the
    ''' `qty_per_tag` column instead.
    ''' </summary>
    Private _QTY As String
    Public Property QTY() As String
        Get
            Return _QTY
        End Get
        Set(ByVal value As String)
            _QTY = value
        End Set
    End Property

    ''' <summary>
    ''' Lookup key for the Load handler. It must be set before the form is shown, or the tag query
    ''' matches on an empty tag number.
    ''' </summary>
    Private _TagNO As String
    Public Property TagNO() As String
        Get
            Return _TagNO
        End Get
        Set(ByVal value As String)
            _TagNO = value
        End Set
    End Property


    ''' <summary>
    ''' Binds the package combo box to the rows returned by the `ms_Package` search. Because
    ''' `ValueMember` is the package key, `SelectedValue` both reads and accepts package keys
    ''' elsewhere in the form.
    ''' </summary>
    Private Sub LoadPackingToCBO()

        Dim objControl As New ms_Package(ms_Package.enuOperation_Type.SEARCH)
        Dim dtlData As New DataTable

        objControl.SearchData_Click("", "")
        dtlData = objControl.GetDataTable

        cboPackage_Index.DataSource = dtlData
        cboPackage_Index.DisplayMember = "description"
        cboPackage_Index.ValueMember = "Package_Index"

    End Sub
    ''' <summary>
    ''' Binds item statuses the same way, so `cboItemStatus.SelectedValue` carries
    ''' `ItemStatus_Index` values.
    ''' </summary>
    Private Sub LoadItemStatusToCBO()

        Dim objControl As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim dtlData As New DataTable

        objControl.SearchData_Click("", "")
        dtlData = objControl.GetDataTable

        cboItemStatus.DataSource = dtlData
        cboItemStatus.DisplayMember = "description"
        cboItemStatus.ValueMember = "ItemStatus_Index"

    End Sub

    ''' <summary>
    ''' Binds sizes the same way, so `cboSize.SelectedValue` carries `Size_Index` values.
    ''' </summary>
    Private Sub LoadSizeToCBO()

        Dim objControl As New ms_Size(ms_Size.enuOperation_Type.SEARCH)
        Dim dtlData As New DataTable

        objControl.SearchData_Click("", "")
        dtlData = objControl.GetDataTable

        cboSize.DataSource = dtlData
        cboSize.DisplayMember = "Description"
        cboSize.ValueMember = "Size_Index"

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any exception here is caught and shown through `W_Language.W_MSG_Error`, which leaves the
    ''' form open with its edits. That includes a failed `CDbl` on an empty or non-numeric weight,
    ''' quantity or volume box. `Update` is never reached in those cases.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim obj As New tb_TAG(tb_TAG.enuOperation_Type.UPDATE)
            With obj
                .OrderItem_Index = OrderItem_Index
                .Order_Index = ORDER_INDEX
                .Supplier_Index = Supplier_Index
                .Customer_Index = Customer_Index
                .Sku_Index = SKU_Index
                .TAG_No = txtTagNO.Text
                .Supplier_Index = Supplier_Index
                .TAG_Index = TAG_Index
                ' The order item location key is always written as an empty string on this form.
                .OrderItemLocation_Index = ""
                .Order_No = txtOrder_No.Text
                .Order_Date = dtpOrder_Date.Value
                .Order_Time = txtTime.Text
                .Ref_No1 = txtRef_No1.Text
                .Ref_No2 = txtRef_No2.Text
                .PLot = txtLot_No.Text
                ' The combo box values are the bound key columns, converted to strings for the
                ' tag's index fields.
                .ItemStatus_Index = CStr(cboItemStatus.SelectedValue)
                .Unit_Weight = CDbl(txtUnitWeight.Text)
                .Size_Index = CStr(cboSize.SelectedValue)
                .Qty_per_TAG = CDbl(txtQTY.Text)
                .Package_Index = CStr(cboPackage_Index.SelectedValue)
                .Weight_per_TAG = CDbl(txtWeight.Text)
                .Volume_per_TAG = CDbl(txtVolume.Text)
                .Pallet_No = txtPalletNO.Text
            End With
            ' The success message and the close run only when `Update` returns without throwing.
            obj.Update()

            W_Language.W_MSG_Information_ByIndex(CStr(65))
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After the pop-up closes, a non-empty `Order_Index` reloads the order fields. Otherwise the
    ''' current order key is cleared only when no order number is shown. So dismissing the pop-up
    ''' while an order is displayed keeps that order.
    ''' </summary>
    Private Sub btnOrder_PopUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrder_PopUP.Click

        Dim dtlData As New DataTable
        Dim frm_Popup As New frmOrder_PopUP

        Try
            frm_Popup.ShowDialog()

            If frm_Popup.Order_Index <> "" Then
                Dim ods As New tb_Order
                Dim dt_Order As New DataTable
                ORDER_INDEX = frm_Popup.Order_Index

                GetOrder(ORDER_INDEX)
            Else
                If txtOrder_No.Text = "" Then
                    ORDER_INDEX = ""
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Reads one order by key and copies its number, date, time, customer and reference fields into
    ''' the form. It also resets `ORDER_INDEX` and `Customer_Index` from the row. The supplier
    ''' fields are left alone.
    ''' </summary>
    Private Sub GetOrder(ByVal pstrOrderIndex As String)

        Dim objControl As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim dtb_Order As New DataTable

        Try
            ' Doubling single quotes keeps the key inside the quoted SQL literal appended to the
            ' filter.
            objControl.getOrderView(" AND Order_Index = '" & Replace(pstrOrderIndex, "'", "''") & "'")
            dtb_Order = objControl.GetDataTable

            ' If the query returns no rows, `Rows(0)` throws. The exception is rethrown, and
            ' `btnOrder_PopUP_Click` displays it as an error message.
            ORDER_INDEX = dtb_Order.Rows(0)("Order_Index").ToString
            txtOrder_No.Text = dtb_Order.Rows(0)("Order_No").ToString
            ' The date is assigned as a value, so no text is parsed under the current culture.
            dtpOrder_Date.Value = CDate(dtb_Order.Rows(0)("Order_Date"))
            txtTime.Text = dtb_Order.Rows(0)("Order_Time").ToString
            txtCustomer_Name.Text = dtb_Order.Rows(0)("Customer_Name").ToString
            txtCustomer_Id.Text = dtb_Order.Rows(0)("Customer_Id").ToString
            Customer_Index = dtb_Order.Rows(0)("Customer_Index").ToString

            txtRef_No1.Text = dtb_Order.Rows(0)("Ref_No1").ToString
            txtRef_No2.Text = dtb_Order.Rows(0)("Ref_No2").ToString

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Re-reads the customer for the current `Customer_Index` and shows its id and name. When no
    ''' row comes back, the key and both text boxes are cleared together, so they never disagree.
    ''' </summary>
    Private Sub getCustomer()

        Dim objControl As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dtb_Customer As New DataTable

        Try
            objControl.getPopup_Customer("Customer_Index", Customer_Index)
            dtb_Customer = objControl.DataTable
            If dtb_Customer.Rows.Count > 0 Then
                Customer_Index = dtb_Customer.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dtb_Customer.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dtb_Customer.Rows(0)("Customer_Name").ToString


            Else

                Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""

            End If
        Catch ex As Exception
            Throw ex
        Finally
            objControl = Nothing
            dtb_Customer = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' A non-empty key from the pop-up is looked up through `getCustomer`. An empty key clears the
    ''' customer key and both customer text boxes.
    ''' </summary>
    Private Sub btnCustmer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustmer_Popup.Click

        Dim frm_Popup As New frmCustmer_Popup
        Dim strCustomer_Index As String = ""

        frm_Popup.ShowDialog()

        strCustomer_Index = frm_Popup.Customer_Index

        If strCustomer_Index <> "" Then
            Customer_Index = strCustomer_Index
            getCustomer()
        Else
            Customer_Index = ""
            txtCustomer_Id.Text = ""
            txtCustomer_Name.Text = ""
        End If


        frm_Popup.Close()
    End Sub
    ''' <summary>
    ''' Same pattern as `getCustomer`, applied to the supplier key and the supplier id and name
    ''' boxes.
    ''' </summary>
    Private Sub getSupplier()

        Dim objControl As New ms_Supplier(ms_Supplier.enuOperation_Type.SEARCH)
        Dim dtb_Supplier As New DataTable

        Try
            objControl.getPopup_Supplier("Supplier_Index", Supplier_Index)
            dtb_Supplier = objControl.DataTable
            If dtb_Supplier.Rows.Count > 0 Then
                Supplier_Index = dtb_Supplier.Rows(0)("Supplier_Index").ToString
                txtSupplier_Id.Text = dtb_Supplier.Rows(0)("Supplier_Id").ToString
                txtSupplier_Name.Text = dtb_Supplier.Rows(0)("Supplier_Name").ToString


            Else

                Supplier_Index = ""
                txtSupplier_Id.Text = ""
                txtSupplier_Name.Text = ""

            End If
        Catch ex As Exception
            Throw ex
        Finally
            objControl = Nothing
            dtb_Supplier = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' A non-empty key from the pop-up is looked up through `getSupplier`. An empty key clears the
    ''' supplier key and text boxes.
    ''' </summary>
    Private Sub btnSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplier.Click


        Dim frm_Popup As New frmSupplier_Popup
        Dim strSupplier_Index As String = ""

        frm_Popup.ShowDialog()

        strSupplier_Index = frm_Popup.Supplier_Index

        If strSupplier_Index <> "" Then
            Supplier_Index = strSupplier_Index
            getSupplier()
        Else
            Supplier_Index = ""
            txtSupplier_Id.Text = ""
            txtSupplier_Name.Text = ""
        End If

        frm_Popup.Close()

    End Sub

    ''' <summary>
    ''' Lets the user choose an SKU, optionally tied to an order line. If the pop-up returns an
    ''' order item key, the line's own values fill the form. If it does not, only the product name
    ''' and unit weight come from the SKU master.
    ''' </summary>
    Private Sub btnSKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSKU.Click

        Try

            Dim frm_OrderTag_Popup As New frmOrderTag_Popup
            Dim obj As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH)
            Dim dt As New DataTable

            ' The current order key is handed to the pop-up only while an order number is
            ' displayed.
            If txtOrder_No.Text <> "" Then
                frm_OrderTag_Popup.Order_Index = ORDER_INDEX
            End If


            frm_OrderTag_Popup.ShowDialog()

            ' These three values are taken from the pop-up unconditionally, so the previous order
            ' item, SKU key and SKU id are replaced even when the pop-up returns empty values.
            OrderItem_Index = frm_OrderTag_Popup.OrderItem_Index
            SKU_Index = frm_OrderTag_Popup.Sku_Index
            txtSku.Text = frm_OrderTag_Popup.Sku_ID

            If OrderItem_Index <> "" Then
                Dim ctb As New tb_OrderItem
                ctb.searchByOrderItem_Index(OrderItem_Index)
                dt = ctb.GetDataTable
                If dt.Rows.Count > 0 Then
                    Dim drRow As DataRow = dt.Rows(0)

                    txtProductName.Text = drRow("Product_Name").ToString
                    txtLot_No.Text = drRow("Lot_No").ToString
                    ' The item status and package combo boxes are changed only when the row has a
                    ' key. A blank column leaves the user's current selection.
                    If drRow("ItemStatus_Index").ToString <> "" Then
                        cboItemStatus.SelectedValue = drRow("ItemStatus_Index").ToString
                    End If
                    txtUnitWeight.Text = drRow("UnitWeight").ToString
                    txtQTY.Text = drRow("Qty").ToString
                    If drRow("Package_Index").ToString <> "" Then
                        Dim strPalletNo As String = drRow("Package_Index").ToString
                        cboPackage_Index.SelectedValue = drRow("Package_Index").ToString
                        cboPackage_Index.SelectedValue = strPalletNo
                    End If
                    txtWeight.Text = drRow("Weight").ToString
                    txtVolume.Text = drRow("Volume").ToString
                    ' The pallet number is read from the order item's `Str5` column.
                    txtPalletNO.Text = drRow("Str5").ToString

                End If
            Else
                'Search From SKU
                obj.SearchData_ByIndex(SKU_Index)
                dt = obj.GetDataTable
                If dt.Rows.Count > 0 Then
                    txtProductName.Text = dt.Rows(0)("str1").ToString
                    ' The unit weight box is filled from the SKU's `UnitWeight_Index` column, and
                    ' the product name from `str1`.
                    txtUnitWeight.Text = dt.Rows(0)("UnitWeight_Index").ToString
                    OrderItem_Index = ""
                End If
            End If


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Order matters here. The three combo boxes are bound before the tag is read, so the
    ''' `SelectedValue` assignments below can match rows in their data sources. If no tag row
    ''' matches `TagNO`, the controls stay at their defaults and the key properties keep whatever
    ''' the caller set.
    ''' </summary>
    Private Sub frmTag_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objLang As New W_Language(W_Language.enmLanguage.Thai)

        objLang.SwitchLanguage(Me)

        Dim objControl As New tb_TAG(tb_TAG.enuOperation_Type.SEARCH)
        Dim dtb_Tag As New DataTable
        Dim drRow As DataRow

        LoadItemStatusToCBO()
        LoadPackingToCBO()
        LoadSizeToCBO()

        Try
            ' `TagNO` is quote-escaped the same way as the order key in `GetOrder`.
            objControl.getView_Tag(" AND TAG_No = '" & Replace(TagNO, "'", "''") & "'")
            dtb_Tag = objControl.GetDataTable
            If dtb_Tag.Rows.Count > 0 Then
                drRow = dtb_Tag.Rows(0)

                OrderItem_Index = drRow("OrderItem_Index").ToString
                Supplier_Index = drRow("Supplier_Index").ToString
                Customer_Index = drRow("Customer_Index").ToString
                SKU_Index = drRow("SKU_Index").ToString
                ORDER_INDEX = drRow("Order_Index").ToString

                txtOrder_No.Text = drRow("Order_NO").ToString
                ' A null or empty order date falls back to the current date and time. Otherwise
                ' the date column's text is parsed with `CDate` under the current culture.
                If drRow("Order_date").ToString <> "" Then
                    dtpOrder_Date.Value = CDate(drRow("Order_date").ToString)
                Else
                    dtpOrder_Date.Value = Now
                End If
                txtTime.Text = drRow("Order_time").ToString

                txtCustomer_Id.Text = drRow("Customer_id").ToString
                txtCustomer_Name.Text = drRow("Customer_name").ToString
                txtSupplier_Id.Text = drRow("Supplier_Id").ToString
                txtSupplier_Name.Text = drRow("Supplier_Name").ToString

                txtRef_No1.Text = drRow("ref_no1").ToString
                txtRef_No2.Text = drRow("ref_no2").ToString

                txtTagNO.Text = drRow("TAG_NO").ToString
                txtSku.Text = drRow("Sku_ID").ToString
                txtProductName.Text = drRow("str1").ToString
                txtLot_No.Text = drRow("plot").ToString
                cboItemStatus.SelectedValue = drRow("ItemStatus_Index").ToString
                txtUnitWeight.Text = drRow("unit_weight").ToString
                cboSize.SelectedValue = drRow("Size_index").ToString
                QTY = drRow("QTY").ToString
                ' The quantity box shows the per-tag quantity, which is the value Save writes back
                ' as `Qty_per_TAG`.
                txtQTY.Text = drRow("qty_per_tag").ToString
                cboPackage_Index.SelectedValue = drRow("Package_Index").ToString
                txtWeight.Text = drRow("weight_per_tag").ToString
                txtVolume.Text = drRow("volume_per_tag").ToString
                txtPalletNO.Text = drRow("pallet_no").ToString
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
End Class
