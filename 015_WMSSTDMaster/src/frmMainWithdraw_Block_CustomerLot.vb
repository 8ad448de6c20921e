' Maintains the list of customer lots that are blocked from withdrawal. On load it translates the
' form and its grids, then fills grdBlock_Lot with the full master list from the data layer.
' Picker buttons open customer, SKU and consignee popups; each chosen record's index is kept in a
' text box Tag, while the text boxes show its code and name. Search builds a query from whichever
' Tags and texts are set, binds the result, then clears every filter field. Add and Delete both
' reload the full list afterward, and the consignee picker needs a customer to be chosen first.
Imports WMS_STD_Master.W_Language
Public Class frmMainWithdraw_Block_CustomerLot

    Private _Withdraw_Block_CustomerLot_Index As String = ""
    Public Property Withdraw_Block_CustomerLot_Index() As String
        Get
            Return _Withdraw_Block_CustomerLot_Index
        End Get
        Set(ByVal value As String)
            _Withdraw_Block_CustomerLot_Index = value
        End Set
    End Property

    Private Sub frmWithdraw_Block_CustomerLot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The same language object translates the form captions and then the column headers of
            ' both grids, passing the same -10 argument each time.
            Dim language As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            language.SwitchLanguage(Me, -10)
            language.SW_Language_Column(Me, Me.grdBlock_Lot, -10)
            language.SW_Language_Column(Me, Me.dgvBlock_Withdraw, -10)

            ' With auto-generation off, the grid shows only its designer columns. The master list
            ' and the search both depend on a column named Col_Index for Delete to read the row
            ' key.
            Me.grdBlock_Lot.AutoGenerateColumns = False

            ShowBlock_Lot()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click
        ' The current customer index from the Tag is passed to the popup. A cancelled popup leaves
        ' Sku_Index empty, and the else branch then clears all three SKU fields.
        Dim frmPopup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, CStr(txtCustomer_Id.Tag))
        frmPopup.ShowDialog()

        If Not frmPopup.Sku_Index = "" Then
            txtSKU_ID.Tag = frmPopup.Sku_Index
            txtSKU_ID.Text = frmPopup.Sku_ID
            txtSku_Des.Text = frmPopup.Sku_Des_th
            ' Re-reads the SKU by its index, so the description that stays on screen comes from
            ' the Str1 column rather than from the popup's Sku_Des_th.
            getSku()
        Else
            txtSKU_ID.Tag = ""
            txtSKU_ID.Text = ""
            txtSku_Des.Text = ""
        End If

        frmPopup.Close()
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frmPopup As New frmCustmer_Popup
            Dim pData_ID As String = ""

            frmPopup.ShowDialog()
            pData_ID = frmPopup.Customer_Index
            If pData_ID <> "" Then
                txtCustomer_Id.Tag = pData_ID
                ' Only the index is taken from the popup; getCustomer then looks it up again to
                ' fill the code and name.
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            frmPopup.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Sub ShowBlock_Lot()
        ' Loads the whole master list with no filter; both Add and Delete call this to refresh the
        ' grid.
        Dim blocklot As New WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot(WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot.enuOperation_Type.selectMasterList)
        Try
            blocklot.getDataMainLoad()
            Me.grdBlock_Lot.DataSource = blocklot.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            blocklot = Nothing
        End Try
    End Sub

    Private Sub getCustomer()
        Dim cusclass As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.selectMasterList)
        Dim dt_Data As New DataTable
        Try

            ' The lookup is by Customer_Index using the Tag value. When no row is found, all three
            ' customer fields are blanked, so a stale index cannot stay behind.
            cusclass.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            dt_Data = cusclass.DataTable
            If dt_Data.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt_Data.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dt_Data.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dt_Data.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            cusclass = Nothing
            dt_Data = Nothing
        End Try
    End Sub
    Private Sub getSku()
        Dim ssku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.selectMasterList)
        Dim SkuData As New DataTable
        Try

            ssku.getPopup_SKU("Sku_Index", txtSKU_ID.Tag.ToString)
            SkuData = ssku.DataTable
            If SkuData.Rows.Count > 0 Then
                txtSKU_ID.Tag = SkuData.Rows(0).Item("Sku_Index").ToString
                txtSKU_ID.Text = SkuData.Rows(0).Item("Sku_Id").ToString
                txtSku_Des.Text = SkuData.Rows(0).Item("Str1").ToString
            Else
                txtSKU_ID.Tag = ""
                txtSKU_ID.Text = ""
                txtSku_Des.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ssku = Nothing
            SkuData = Nothing
        End Try
    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        Try
            Dim frmBlock_Lot As New frmWithdraw_Block_CustomerLot
            ' This opens a separate entry form, not this list form. The grid reloads after that
            ' dialog closes, whatever the user did in it.
            frmBlock_Lot.SaveType = 0
            frmBlock_Lot.ShowDialog()
            ShowBlock_Lot()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Try
            Dim pData_ID As String
            ' An empty grid ends here with no prompt. A declined confirmation still falls through
            ' to the reload below.
            If Me.grdBlock_Lot.Rows.Count = 0 Then Return

            pData_ID = ""
            If W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then 'ต้องการลบใช่หรือไม่
                Dim selwihd As New WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot(WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot.enuOperation_Type.deleteMaster)
                ' The key comes from the Col_Index cell of the current row, not from the Index
                ' property of this form.
                pData_ID = Me.grdBlock_Lot.Rows(Me.grdBlock_Lot.CurrentRow.Index).Cells("Col_Index").Value.ToString
                selwihd.Delete_Master(pData_ID)
            End If
            Me.ShowBlock_Lot()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' At least one of customer, SKU, lot or order text must be filled. A consignee on its
            ' own is not enough and gets the prompt.
            If txtCustomer_Id.Text = "" And _
                txtSKU_ID.Text = "" And txtLot.Text = "" And txtOrder.Text = "" Then
                MessageBox.Show("กรุณากรอกเงือนไขการค้นหา", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCustomer_Id.Focus()
                Exit Sub
            End If
            GetSearchBlockLot()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    Sub GetSearchBlockLot()
        Dim SQL As String = ""
        Dim SQL_Where As String = ""
        SQL += "SELECT     * "
        SQL += " FROM       VIEW_MS_WithdrawBlockLot_MainLoad "
        ' The status condition keeps the WHERE clause non-empty, so each optional filter below can
        ' start with " And". For example, choosing only lot L1 appends " And Plot ='L1' ".
        SQL += " WHERE    status_id <> - 1 "

        If txtCustomer_Id.Tag <> "" Then
            ' Customer, SKU and consignee filter on the stored index in Tag, while lot and order
            ' filter on typed text. Single quotes are doubled so a value such as O'Brien stays
            ' inside its literal.
            SQL_Where += " And Customer_Index ='" & CStr(txtCustomer_Id.Tag).Replace("'", "''") & "' "
        End If
        If txtSKU_ID.Tag <> "" Then
            SQL_Where += " And Sku_Index ='" & CStr(txtSKU_ID.Tag).Replace("'", "''") & "' "
        End If

        If txtLot.Text <> "" Then
            SQL_Where += " And Plot ='" & txtLot.Text.Replace("'", "''") & "' "
        End If
        If txtOrder.Text <> "" Then
            SQL_Where += " And Order_No ='" & txtOrder.Text.Replace("'", "''") & "' "
        End If
        If txtConsignee_ID.Tag <> "" Then
            SQL_Where += " And Customer_Shipping_Index ='" & CStr(txtConsignee_ID.Tag).Replace("'", "''") & "' "
        End If

        SQL += SQL_Where
        Dim GetBlockTemp As New WMS_STD_Formula.SQLCommands
        GetBlockTemp.SQLComand(SQL)
        ' The view's columns must match the grid's designer columns for the search result to
        ' display.
        Me.grdBlock_Lot.DataSource = GetBlockTemp.DataTable
        If Me.grdBlock_Lot.RowCount = 0 Then
            W_MSG_Information("ไม่พบรายการที่ค้นหา")
        End If

        ' All filters, including the consignee fields, are cleared after each search, so the next
        ' search starts from empty inputs.
        txtCustomer_Id.Tag = ""
        txtCustomer_Id.Text = ""
        txtCustomer_Name.Text = ""
        txtSKU_ID.Tag = ""
        txtSKU_ID.Text = ""
        txtSku_Des.Text = ""
        txtLot.Text = ""
        txtConsignee_ID.Tag = ""
        txtConsignee_Name.Text = ""
        txtConsignee_ID.Text = ""
        txtOrder.Text = ""
    End Sub

    Private Sub grdBlock_Lot_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBlock_Lot.CellContentClick

    End Sub

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            ' Consignees are picked per customer, so the popup receives the customer index from
            ' the Tag.
            If txtCustomer_Id.Tag = "" Or txtCustomer_Id.Tag Is Nothing Then
                'กรุณาเลือกชื่อลูกค้า
                W_MSG_Information_ByIndex(8)
                Exit Sub
            End If
            Dim frmPopup As New frmConsignee_Popup
            Dim pData_ID As String
            frmPopup.Customer_Index = txtCustomer_Id.Tag
            frmPopup.ShowDialog()
            pData_ID = ""
            pData_ID = frmPopup.Consignee_Index
            ' A cancelled consignee popup leaves any earlier consignee selection unchanged, unlike
            ' the SKU and customer pickers, which clear their fields.
            If pData_ID <> "" Then
                txtConsignee_ID.Tag = pData_ID
                txtConsignee_Name.Text = frmPopup.Consignee_Name
                txtConsignee_ID.Text = frmPopup.Consignee_ID

            End If
            frmPopup.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub grdBlock_Lot_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBlock_Lot.CellDoubleClick

    End Sub
End Class
