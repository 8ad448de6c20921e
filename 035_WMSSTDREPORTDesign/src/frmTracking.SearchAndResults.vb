' Backs the search half of the tracking form, which loads the filter lists, picks customer and
' product, and fills one of two result grids. On load, the item status, product type and reference
' combo boxes are each bound to a table whose first row is a "-11" placeholder. The customer and
' SKU popups store the chosen index in the text box Tag and show the ID and name in the text. The
' product popup is filtered by the customer index held in txtCustomerID.Tag. Search clears both
' grids and then, by cboDocType.SelectedIndex (0 order, 1 withdraw), builds a condition, fills the
' matching grid and computes its totals.
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Formula.W_Module
Imports Microsoft.Office.Interop
Imports WMS_ZENVERO_Receive.clsControlWHMaster
Imports WMS_STD_REPORT_Design.Report_Modules

Partial Public Class frmTracking
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The document type index is set to 0 before GetReference because GetReference picks its query
    ''' from that index. If this assignment changes the index, the change handler also runs
    ''' GetReference.
    ''' </summary>
    Private Sub frmTracking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oLanguage As New W_Language(W_Module.enmLanguage.Thai)
        getItemStatus()
        getProductType()
        Me.cboDocType.SelectedIndex = 0
        GetReference()

    End Sub
    ''' <summary>
    ''' The popup returns only the customer index, so it is kept in the Tag and getCustomer reloads
    ''' the ID and name from it.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim oPopup_Customer As New WMS_STD_Master.frmCustmer_Popup
        oPopup_Customer.ShowDialog()
        Dim strCustomer_Index As String = ""
        strCustomer_Index = oPopup_Customer.Customer_Index
        If strCustomer_Index <> "" Then
            Me.txtCustomerID.Tag = strCustomer_Index
            Call getCustomer()
        Else
            Me.txtCustomerID.Tag = ""
            Me.txtCustomerID.Text = ""
            Me.txtCustomer_Name.Text = ""
        End If
        ' If the lookup left either box empty, the Tag is cleared so no stale index outlives a
        ' half-filled customer.
        If Me.txtCustomerID.Text = "" Or Me.txtCustomer_Name.Text = "" Then
            Me.txtCustomerID.Tag = ""
        End If
        oPopup_Customer.Close()
    End Sub

    ''' <summary>
    ''' The current customer index is passed both to the constructor and to the property. Popup
    ''' properties are still read after Close, and the SKU English description is the name shown.
    ''' </summary>
    Private Sub btnSku_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku_Popup.Click

        Try
            Dim oProduct_Popup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, Me.txtCustomerID.Tag)
            oProduct_Popup.Customer_Index = Me.txtCustomerID.Tag
            oProduct_Popup.ShowDialog()
            oProduct_Popup.Close()
            If oProduct_Popup.Sku_Index <> "" Or oProduct_Popup.Sku_Index IsNot Nothing Then

                Me.txtSKU_ID.Tag = oProduct_Popup.Sku_Index
                Me.txtSKU_ID.Text = oProduct_Popup.Sku_ID
                Me.txtSku_Name.Text = oProduct_Popup.Sku_Des_eng

            Else

                Me.txtSKU_ID.Tag = ""
                Me.txtSKU_ID.Text = ""
                Me.txtSku_Name.Text = ""
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the customer filter is ticked, a customer must be chosen; message 8 is shown and the
    ''' search stops otherwise.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If Me.chkCustomer.Checked = True Then
            If (Me.txtCustomerID.Text = "") Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If
        End If


        Try

            Dim pstrCondition As String = ""
            ' Both grids are cleared whatever the document type, so only the grid for the chosen
            ' type holds rows afterwards. An index other than 0 or 1 leaves both grids empty.
            Me.grdOrderItem.Rows.Clear()
            Me.grdWithdrawItemLocation.Rows.Clear()
            Select Case Me.cboDocType.SelectedIndex
                Case 0
                    pstrCondition = SetCondition_forSearchOrder()
                    Call getOrderItemDetail(pstrCondition)
                    Call Get_SumDataOrder()
                Case 1
                    pstrCondition = SetCondition_forSearchWithdraw()
                    Call getWithdrawItemDetail(pstrCondition)
                    Call Get_SumDataWithdraw()
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "ComboboxDatalayer"

#Region "getItemStatus"

    ''' <summary>
    ''' The placeholder row "-11" is inserted at position 0 and selected, so the default choice
    ''' stands for all statuses rather than one real status. DisplayMember and ValueMember are set
    ''' before DataSource so the binding uses the right columns. Errors are rethrown to the caller
    ''' (form load).
    ''' </summary>
    Private Sub getItemStatus()

        Dim oItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Receive)
        Dim dt As New DataTable
        Try
            oItemStatus.getItemStatus()
            dt = oItemStatus.DataTable
            Dim dtrNew As DataRow = dt.NewRow
            dtrNew("ItemStatus_Index") = "-11"
            dtrNew("ItemStatus") = "--- เลือกทั้งหมด ---"
            dt.Rows.InsertAt(dtrNew, 0)
            Me.cboItemStatus.DisplayMember = "ItemStatus"
            Me.cboItemStatus.ValueMember = "ItemStatus_Index"
            Me.cboItemStatus.DataSource = dt
            Me.cboItemStatus.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            oItemStatus = Nothing
            dt = Nothing
        End Try

    End Sub
#End Region

#Region "getProdctType "
    ''' <summary>
    ''' Same pattern as the item status list. Empty search arguments ask the product type layer for
    ''' its full list, and "-11" at index 0 means all types.
    ''' </summary>
    Private Sub getProductType()
        Dim oProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.Receive)
        Dim dt As New DataTable
        Try
            oProductType.SearchData_Click("", "")
            dt = oProductType.DataTable
            Dim dtrNew As DataRow = dt.NewRow
            dtrNew("ProductType_Index") = "-11"
            dtrNew("Description") = "--- เลือกทั้งหมด ---"
            dt.Rows.InsertAt(dtrNew, 0)
            Me.cbProductType.DisplayMember = "Description"
            Me.cbProductType.ValueMember = "ProductType_Index"
            Me.cbProductType.DataSource = dt
            Me.cbProductType.SelectedIndex = 0
        Catch ex As Exception
            Throw ex
        Finally
            oProductType = Nothing
            dt = Nothing
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' If the configured default returns a row, the customer filter is ticked and the Tag, ID and
    ''' name are filled from the first row. Unlike the list loaders, errors are shown in a message
    ''' box instead of being rethrown.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim oConfig As New WMS_STD_Formula.config_CustomSetting()
        Dim dt As New DataTable
        Try
            oConfig.GetDEFAULT_CUSTOMER_INDEX()
            dt = oConfig.DataTable
            If dt.Rows.Count > 0 Then
                Me.chkCustomer.Checked = True
                Me.txtCustomerID.Tag = dt.Rows(0)("Customer_Index").ToString()
                Me.txtCustomerID.Text = dt.Rows(0)("Customer_Id").ToString()
                Me.txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            oConfig = Nothing
        End Try
    End Sub

#Region "ComboboDocType"

#Region "getReference "

    ''' <summary>
    ''' The reference list follows the document type, passing 104 for index 0 and 105 for index 1.
    ''' For any other index no query is issued and whatever the data layer table holds is bound. A
    ''' blank row with value "-11" goes first so no reference is chosen by default.
    ''' </summary>
    Private Sub GetReference()
        Dim oOrderType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Receive)
        Dim dt As New DataTable

        Try
            Select Case Me.cboDocType.SelectedIndex
                Case 0
                    oOrderType.getReference_Order(104)
                    Exit Select
                Case 1
                    oOrderType.getReference_Order(105)
            End Select


            dt = oOrderType.DataTable
            Dim dtrNew As DataRow = dt.NewRow
            dtrNew("ValueMember") = "-11"
            dtrNew("Description_th") = " "
            dtrNew("Description_en") = " "
            dt.Rows.InsertAt(dtrNew, 0)
            ' Display text follows the current language. For a language other than Thai or
            ' English, DisplayMember is left unchanged.
            Select Case WMS_STD_Formula.W_Module.WV_Language.Current_Language
                Case vbLanguage.Thai
                    Me.cboReference.DisplayMember = "Description_th"
                Case vbLanguage.English
                    Me.cboReference.DisplayMember = "Description_en"
            End Select
            Me.cboReference.ValueMember = "ValueMember"
            Me.cboReference.DataSource = dt


        Catch ex As Exception
            Throw ex
        Finally
            oOrderType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Switching document type reloads the reference choices and clears the typed reference, so a
    ''' value meant for one type is not searched under the other.
    ''' </summary>
    Private Sub cboDocType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocType.SelectedIndexChanged
        GetReference()
        Me.txtReference.Text = ""

    End Sub

#End Region

#End Region

#End Region

#Region "getCustomer"
    ''' <summary>
    ''' Looks the customer up by the index held in txtCustomerID.Tag. On a match, the Tag is
    ''' overwritten with the returned index; with no row, the Tag, ID and name are all cleared so
    ''' the filter is empty.
    ''' </summary>
    Private Sub getCustomer()

        Dim oCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Receive)
        Dim dt As New DataTable
        Try
            oCustomer.getPopup_Customer("Customer_Index", Me.txtCustomerID.Tag.ToString)
            dt = oCustomer.DataTable
            If dt.Rows.Count > 0 Then
                Me.txtCustomerID.Tag = dt.Rows(0)("Customer_Index").ToString
                Me.txtCustomerID.Text = dt.Rows(0)("Customer_Id").ToString
                Me.txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            Else
                Me.txtCustomerID.Tag = ""
                Me.txtCustomerID.Text = ""
                Me.txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            oCustomer = Nothing
            dt = Nothing
        End Try
    End Sub
#End Region

#Region "getOrderItemDetail"
    ''' <summary>
    ''' Rows are added one at a time and then addressed by the loop index i. This lines up only
    ''' because the grid was emptied first, as btnSearch does; rows left in the grid would shift the
    ''' writes onto the wrong rows.
    ''' </summary>
    Private Sub getOrderItemDetail(ByVal pstrCondition As String)

        Dim oOrder As New Tracking()
        Dim dt As New DataTable
        Try
            oOrder.getOrderItemDetail_By_Order(pstrCondition)
            dt = oOrder.DataTable
            For i As Integer = 0 To dt.Rows.Count - 1
                With Me.grdOrderItem
                    Me.grdOrderItem.Rows.Add()
                    .Rows(i).Cells("OrderItem_Index").Value = dt.Rows(i)("OrderItem_Index").ToString
                    .Rows(i).Cells("Order_Index").Value = dt.Rows(i)("Order_Index").ToString
                    .Rows(i).Cells("Order_No").Value = dt.Rows(i)("Order_No").ToString
                    ' CDate of a null date column throws. The exception propagates to btnSearch,
                    ' which shows it, and rows added so far remain. Dates are shown as dd/MM/yyyy.
                    .Rows(i).Cells("col_Orderdate").Value = Format(CDate(dt.Rows(i)("Order_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("Sku_Index").Value = dt.Rows(i)("Sku_Index").ToString
                    ' Hidden values ride in cell Tags: the Sku_Index cell carries Package_Index,
                    ' and the ItemStatus_Index cell carries the index while its Value shows the
                    ' description.
                    .Rows(i).Cells("Sku_Index").Tag = dt.Rows(i)("Package_Index").ToString
                    .Rows(i).Cells("Sku_Id").Value = dt.Rows(i)("Sku_Id").ToString
                    .Rows(i).Cells("SKU_Description").Value = dt.Rows(i)("SKU_Description").ToString
                    .Rows(i).Cells("Product_Name_th").Value = dt.Rows(i)("Product_Name_th").ToString
                    .Rows(i).Cells("Qty").Value = dt.Rows(i)("Qty").ToString
                    .Rows(i).Cells("Total_Qty").Value = dt.Rows(i)("Total_Qty").ToString
                    .Rows(i).Cells("PackageRecieve").Value = dt.Rows(i)("PackageRecieve").ToString
                    .Rows(i).Cells("PackageSku").Value = dt.Rows(i)("PackageSKU").ToString
                    .Rows(i).Cells("Plan_Qty").Value = dt.Rows(i)("Plan_Qty").ToString
                    .Rows(i).Cells("Volume").Value = dt.Rows(i)("Volume").ToString
                    .Rows(i).Cells("Weight").Value = dt.Rows(i)("Weight").ToString
                    .Rows(i).Cells("Pallet_Quantity").Value = dt.Rows(i)("Pallet_Qty").ToString
                    .Rows(i).Cells("PLot").Value = dt.Rows(i)("PLot").ToString
                    .Rows(i).Cells("ItemStatus_Index").Tag = dt.Rows(i)("ItemStatus_Index").ToString
                    .Rows(i).Cells("ItemStatus_Index").Value = dt.Rows(i)("ItemStatus_Description").ToString
                    .Rows(i).Cells("Serial_No").Value = dt.Rows(i)("Serial_No").ToString
                    .Rows(i).Cells("OrderItem_Add_By").Value = dt.Rows(i)("Add_By").ToString
                    ' Generic source columns map to named grid columns here: Str5 to the pallet
                    ' number column and, below, Flo1 to net weight.
                    .Rows(i).Cells("ColPallNo").Value = dt.Rows(i)("Str5").ToString
                    .Rows(i).Cells("ColMfg").Value = Format(CDate(dt.Rows(i)("Mfg_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("ColExp").Value = Format(CDate(dt.Rows(i)("Exp_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("Qty_Item").Value = dt.Rows(i)("Item_Qty").ToString
                    .Rows(i).Cells("OrderItem_Price").Value = dt.Rows(i)("OrderItem_Price").ToString
                    .Rows(i).Cells("Weight_Net").Value = dt.Rows(i)("Flo1").ToString
                    .Rows(i).Cells("col_PO").Value = dt.Rows(i)("PO_No").ToString

                End With
            Next
        Catch ex As Exception
            Throw ex
        Finally
            oOrder = Nothing
            dt = Nothing
        End Try
    End Sub
#End Region

#Region "getWithdrawItemDetail"
    ''' <summary>
    ''' Fills the withdraw grid row by row with the same add-then-index pattern as the order grid,
    ''' so it also relies on the grid being emptied beforehand. The source Order_Index lands in
    ''' OutOrder_Index.
    ''' </summary>
    Private Sub getWithdrawItemDetail(ByVal pstrCondition As String)
        Dim oOrder As New Tracking()
        Dim dt As New DataTable
        Try

            oOrder.getWithdrawItemLocationDetail(pstrCondition)
            dt = oOrder.DataTable
            For i As Integer = 0 To dt.Rows.Count - 1
                With Me.grdWithdrawItemLocation
                    Me.grdWithdrawItemLocation.Rows.Add()
                    .Rows(i).Cells("OutOrder_Index").Value = dt.Rows(i)("Order_Index").ToString
                    .Rows(i).Cells("SO_No").Value = dt.Rows(i)("SO_No").ToString
                    .Rows(i).Cells("OutWithdraw_Date").Value = Format(CDate(dt.Rows(i)("Withdraw_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("OutWithdraw_No").Value = dt.Rows(i)("Withdraw_No").ToString
                    ' Only the Tag of the pallet cell is set, from str4, so the cell shows no
                    ' value.
                    .Rows(i).Cells("OutPallet_No").Tag = dt.Rows(i)("str4").ToString
                    .Rows(i).Cells("OutSku_Index").Value = dt.Rows(i)("Sku_Index").ToString
                    .Rows(i).Cells("OutSKU_Id").Value = dt.Rows(i)("SKU_Id").ToString
                    .Rows(i).Cells("OutQty").Value = dt.Rows(i)("Qty").ToString
                    .Rows(i).Cells("OutSKU_Description").Value = dt.Rows(i)("SKU_Description").ToString
                    .Rows(i).Cells("OutQty").Value = dt.Rows(i)("Qty").ToString
                    .Rows(i).Cells("OutWithdraw_Package").Value = dt.Rows(i)("Sku_PackageDescription").ToString
                    .Rows(i).Cells("OutTotalQty").Value = dt.Rows(i)("Total_Qty").ToString
                    .Rows(i).Cells("OutVolume").Value = dt.Rows(i)("VolumeOut").ToString
                    .Rows(i).Cells("OutWeight").Value = dt.Rows(i)("WeightOut").ToString
                    .Rows(i).Cells("OutItemStatus").Value = dt.Rows(i)("ItemStatus_Description").ToString
                    .Rows(i).Cells("OutWithdrawItemLocation_Add_By").Value = dt.Rows(i)("Add_By").ToString
                    ' Mfg and Exp dates go through CDate. A null date there throws, and the
                    ' exception propagates to btnSearch's error message.
                    .Rows(i).Cells("OutMfg_Date").Value = Format(CDate(dt.Rows(i)("Mfg_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("OutExp_Date").Value = Format(CDate(dt.Rows(i)("Exp_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("Price_Out").Value = dt.Rows(i)("Price_Out").ToString
                    .Rows(i).Cells("QtyItemOut").Value = dt.Rows(i)("QtyItemOut").ToString
                    .Rows(i).Cells("OutSKU_Package").Value = dt.Rows(i)("Description").ToString
                End With
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "SetDate"
    ''' <summary>
    ''' Formats the picker value with the custom pattern yyyy/MM/dd. The slash is the current
    ''' culture's date separator and the year comes from the current culture's calendar. For
    ''' example, 5 March 2024 under a Gregorian culture with "/" gives "2024/03/05".
    ''' </summary>
    Function SetDateTime(ByVal DTP As DateTimePicker) As String
        Dim pdatDate As String = DTP.Value.ToString("yyyy/MM/dd")
        Return pdatDate
    End Function
#End Region

End Class
