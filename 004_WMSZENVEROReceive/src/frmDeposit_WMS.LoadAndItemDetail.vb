' Loads the receive order form and fills its item and pallet grids from order data. The Load
' handler first switches the screen language and keeps the per-grid tables that call returns. It
' then reads configuration flags into form fields and fills the combo boxes. Depending on
' objStatus, it either takes a new order index and loads an optional plan, or loads the header,
' items, pallets and truck-in rows of an existing order. The combo selection handlers copy a
' chosen key into the Tag of the current row's cell, so a cell's Tag holds the key while its Value
' holds what is shown. The return-order helpers fill the return tab's controls from document type,
' customer and department lookups.
Imports CaltaZo
Imports System.Linq
Imports WMS_OP_Barcode
Imports _Config_0600
Imports WMS_SM_Formula
Imports GarteMex

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Imports WMS_SM_VR_WareHouse
Imports System.ComponentModel

Imports WMS_ZENVERO_Receive.frmDeposit_WMS

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds grdOrderItem from the order's item rows, one grid row per table row and in table
    ''' order, so grid row Row_Count always matches table row Row_Count. Every cell write addresses
    ''' the row by that index, which only works because the grid is emptied first. An order with no
    ''' item rows leaves the grid empty.
    ''' </summary>
    Private Sub getOrderItemDetail(ByVal Order_Index As String)
        Dim odb_OrderItem As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim odt_Table As New DataTable
        Try
            odb_OrderItem.getOrderItem(Order_Index)
            odt_Table = odb_OrderItem.DataTable()
            ' The DataSource is cleared before Rows.Clear because WinForms does not allow
            ' Rows.Clear or Rows.Add on a data-bound grid.
            grdOrderItem.DataSource = Nothing
            grdOrderItem.Rows.Clear()


            Dim Row_Count As Integer
            For Row_Count = 0 To odt_Table.Rows.Count - 1

                With grdOrderItem
                    .Rows.Add()
                    .Rows(Row_Count).Cells("col_OrderItem_Index").Value = odt_Table.Rows(Row_Count).Item("OrderItem_Index").ToString
                    .Rows(Row_Count).Cells("col_SKU_Index").Value = odt_Table.Rows(Row_Count).Item("Sku_Index").ToString
                    ' Package_Index is kept in the Tag of the SKU index cell. The same index is
                    ' also written as the value of cbo_Receive_Package further down.
                    .Rows(Row_Count).Cells("col_SKU_Index").Tag = odt_Table.Rows(Row_Count).Item("Package_Index").ToString
                    .Rows(Row_Count).Cells("col_SKU_Id").Value = odt_Table.Rows(Row_Count).Item("Sku_Id").ToString
                    .Rows(Row_Count).Cells("col_SKU_Id").ReadOnly = True
                    ' Counter holds -9 only while the two flag cells and the two date cells below
                    ' are written, and is reset to 0 right after them. Anything that reads Counter
                    ' while these cells change sees -9.
                    Counter = -9
                    .Rows(Row_Count).Cells("chk_Mfg_Date").Value = odt_Table.Rows(Row_Count).Item("IsMfg_Date").ToString
                    .Rows(Row_Count).Cells("chkExp_Date").Value = odt_Table.Rows(Row_Count).Item("IsExp_Date").ToString
                    ' A DBNull Mfg_Date or Exp_Date leaves its cell empty. The
                    ' text is day first, in the form dd/MM/yyyy.
                    .Rows(Row_Count).Cells("col_Mfg_Date").Value = If(IsDBNull(odt_Table.Rows(Row_Count).Item("Mfg_Date")), "", Format(CDate(odt_Table.Rows(Row_Count).Item("Mfg_Date")), "dd/MM/yyyy").ToString)
                    .Rows(Row_Count).Cells("col_Exp_Date").Value = If(IsDBNull(odt_Table.Rows(Row_Count).Item("Exp_Date")), "", Format(CDate(odt_Table.Rows(Row_Count).Item("Exp_Date")), "dd/MM/yyyy").ToString)
                    Counter = 0
                    ' The trimmed PalletType_Index goes into the Tag, and the Value is copied from
                    ' that Tag, so after loading the combo's value and its key are the same
                    ' string. Select_PalletType later replaces only the Tag.
                    .Rows(Row_Count).Cells("cbo_PalletType").Tag = Trim(odt_Table.Rows(Row_Count).Item("PalletType_Index").ToString())
                    .Rows(Row_Count).Cells("cbo_PalletType").Value = Trim(CStr(.Rows(Row_Count).Cells("cbo_PalletType").Tag)).ToString()
                    .Rows(Row_Count).Cells("col_Pallet_No").Value = Trim(odt_Table.Rows(Row_Count).Item("str5").ToString())
                    .Rows(Row_Count).Cells("cbo_ItemStatus").Value = odt_Table.Rows(Row_Count).Item("ItemStatus_Index").ToString
                    ' col_PO_Number is written here from str1 and again from PO_No two lines down,
                    ' so the PO_No text is the one that stays. str1 also goes to col_Reference.
                    .Rows(Row_Count).Cells("col_PO_Number").Value = odt_Table.Rows(Row_Count).Item("str1").ToString
                    .Rows(Row_Count).Cells("ColumnPO_Item").Value = odt_Table.Rows(Row_Count).Item("str7").ToString
                    .Rows(Row_Count).Cells("col_PO_Number").Value = odt_Table.Rows(Row_Count).Item("PO_No").ToString
                    .Rows(Row_Count).Cells("col_Invoice").Value = odt_Table.Rows(Row_Count).Item("Invoice_No").ToString
                    .Rows(Row_Count).Cells("col_Coment").Value = odt_Table.Rows(Row_Count).Item("Comment").ToString
                    ' A DBNull Is_SN skips the block. A true flag locks the quantity cell with a
                    ' grey back colour and marks the SKU cell pink. Rows without the flag keep the
                    ' default style because every row is new after the clear.
                    If Not IsDBNull(odt_Table.Rows(Row_Count).Item("Is_SN")) Then
                        Dim Is_SN = odt_Table.Rows(Row_Count).Item("Is_SN")
                        If (Is_SN = True) Then
                            grdOrderItem.Rows(Row_Count).Cells("col_Qty").ReadOnly = True
                            grdOrderItem.Rows(Row_Count).Cells("col_Qty").Style.BackColor = Color.Gainsboro
                            grdOrderItem.Rows(Row_Count).Cells("col_SKU_Id").Style.BackColor = Color.Pink
                        End If
                    End If
                    .Rows(Row_Count).Cells("col_Order_Index").Value = odt_Table.Rows(Row_Count).Item("Order_Index").ToString
                    ' flo2, flo3 and flo4 fill the per-package width, long and height cells. Like
                    ' the other numeric columns, they are stored as text through ToString.
                    .Rows(Row_Count).Cells("col_Width_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("flo2").ToString())
                    .Rows(Row_Count).Cells("col_Long_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("flo3").ToString())
                    .Rows(Row_Count).Cells("col_Height_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("flo4").ToString())
                    .Rows(Row_Count).Cells("col_Qty_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("Qty_Per_Pck").ToString())
                    .Rows(Row_Count).Cells("col_Weight_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("Weight_Per_Pck").ToString())
                    .Rows(Row_Count).Cells("col_Volume_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("Volume_Per_Pck").ToString())
                    .Rows(Row_Count).Cells("col_ItemPrice_PerPackage").Value = (odt_Table.Rows(Row_Count).Item("Price_Per_Pck").ToString())

                    .Rows(Row_Count).Cells("col_ItemPrice").Value = (odt_Table.Rows(Row_Count).Item("OrderItem_Price").ToString())
                    .Rows(Row_Count).Cells("col_Item_Qty").Value = (odt_Table.Rows(Row_Count).Item("Item_Qty").ToString())
                    .Rows(Row_Count).Cells("col_Qty").Value = (odt_Table.Rows(Row_Count).Item("Qty").ToString())
                    .Rows(Row_Count).Cells("col_Plan_Qty").Value = (odt_Table.Rows(Row_Count).Item("Plan_Qty").ToString())
                    .Rows(Row_Count).Cells("col_Volume").Value = (odt_Table.Rows(Row_Count).Item("Volume").ToString())
                    .Rows(Row_Count).Cells("col_Weight").Value = (odt_Table.Rows(Row_Count).Item("Weight").ToString())
                    .Rows(Row_Count).Cells("col_Pallet_Qty").Value = (odt_Table.Rows(Row_Count).Item("Pallet_Qty").ToString())
                    .Rows(Row_Count).Cells("col_Declaration_No").Value = (odt_Table.Rows(Row_Count).Item("Declaration_No").ToString())
                    .Rows(Row_Count).Cells("col_Invoice").Value = (odt_Table.Rows(Row_Count).Item("Invoice_No").ToString())
                    .Rows(Row_Count).Cells("col_PLot").Value = (odt_Table.Rows(Row_Count).Item("PLot").ToString())
                    .Rows(Row_Count).Cells("col_Serial_No").Value = (odt_Table.Rows(Row_Count).Item("Serial_No").ToString())
                    ' These two calls take the row index (get_Package also takes the row's SKU)
                    ' and must stay ahead of the three combo value writes that follow, which set
                    ' the handling type and package cells of the same row.
                    get_Package(Row_Count, odt_Table.Rows(Row_Count).Item("Sku_Index").ToString())
                    getgrdHandlingType(Row_Count)
                    .Rows(Row_Count).Cells("cbo_HandlingType").Value = (odt_Table.Rows(Row_Count).Item("HandlingType_Index").ToString())
                    .Rows(Row_Count).Cells("cbo_Package_ItemQty").Value = (odt_Table.Rows(Row_Count).Item("Item_Package_Index").ToString())
                    .Rows(Row_Count).Cells("cbo_Receive_Package").Value = (odt_Table.Rows(Row_Count).Item("Package_Index").ToString())
                    .Rows(Row_Count).Cells("col_Reference").Value = (odt_Table.Rows(Row_Count).Item("str1").ToString())
                    .Rows(Row_Count).Cells("col_Reference2").Value = (odt_Table.Rows(Row_Count).Item("str2").ToString())
                    ' The ItemDefinition cell keeps the index in its Tag and the name in its
                    ' Value. Select_ItemDefinition later overwrites only the Tag with the chosen
                    ' key.
                    .Rows(Row_Count).Cells("col_ItemDefinition").Tag = Trim((odt_Table.Rows(Row_Count).Item("ItemDefinition_Index").ToString()))
                    .Rows(Row_Count).Cells("col_ItemDefinition").Value = (odt_Table.Rows(Row_Count).Item("ItemDefinition_Name_th").ToString())
                    .Rows(Row_Count).Cells("col_Str6").Value = (odt_Table.Rows(Row_Count).Item("str6").ToString())
                    '**************************************************************************************
                    .Rows(Row_Count).Cells("col_Tax1").Value = (odt_Table.Rows(Row_Count).Item("Tax1").ToString()) 'txtTax1
                    .Rows(Row_Count).Cells("col_Tax2").Value = (odt_Table.Rows(Row_Count).Item("Tax2").ToString()) 'txtTax2
                    .Rows(Row_Count).Cells("col_Tax3").Value = (odt_Table.Rows(Row_Count).Item("Tax3").ToString()) 'txtTax3
                    .Rows(Row_Count).Cells("col_Tax4").Value = (odt_Table.Rows(Row_Count).Item("Tax4").ToString()) 'txtTax4
                    .Rows(Row_Count).Cells("col_Tax5").Value = (odt_Table.Rows(Row_Count).Item("Tax5").ToString()) 'txtTax5
                    .Rows(Row_Count).Cells("col_HS_Code").Value = (odt_Table.Rows(Row_Count).Item("HS_Code").ToString()) 'txtHS_Code
                    .Rows(Row_Count).Cells("col_ItemDescription").Value = (odt_Table.Rows(Row_Count).Item("ItemDescription").ToString()) 'txtItemDescription
                    ' The consignee cell follows the same split: Customer_Shipping_Index goes in
                    ' the Tag and Company_Name is shown.
                    .Rows(Row_Count).Cells("Col_Consignee").Tag = (odt_Table.Rows(Row_Count).Item("Customer_Shipping_Index").ToString())
                    .Rows(Row_Count).Cells("Col_Consignee").Value = (odt_Table.Rows(Row_Count).Item("Company_Name").ToString())
                    '****************************************************************************************
                    .Rows(Row_Count).Cells("col_Plan_Process").Value = (odt_Table.Rows(Row_Count).Item("Plan_Process").ToString())

                    .Rows(Row_Count).Cells("col_DocumentPlan_Index").Value = (odt_Table.Rows(Row_Count).Item("DocumentPlan_Index").ToString())
                    .Rows(Row_Count).Cells("col_DocumentPlan_No").Value = (odt_Table.Rows(Row_Count).Item("DocumentPlan_No").ToString())
                    .Rows(Row_Count).Cells("col_DocumentPlanItem_Index").Value = (odt_Table.Rows(Row_Count).Item("DocumentPlanItem_Index").ToString())
                    ' A missing Seq falls back to the 1-based row position. DBNull.ToString gives
                    ' an empty string, so a null Seq also takes this path. For example, the third
                    ' row with no Seq shows 3, while a stored Seq is shown as its own text.
                    If odt_Table.Rows(Row_Count).Item("Seq").ToString = "" Then
                        .Rows(Row_Count).Cells("col_Seq").Value = Row_Count + 1
                    Else
                        .Rows(Row_Count).Cells("col_Seq").Value = (odt_Table.Rows(Row_Count).Item("Seq").ToString())
                    End If
                    ' Col_location is written only when the putaway confirm setting is on.
                    ' Otherwise the new row's cell is left as added, and its Tag keeps the
                    ' stored location for the save.
                    .Rows(Row_Count).Cells("Col_location").Tag = odt_Table.Rows(Row_Count).Item("Str4").ToString
                    If _USE_PUTAWAY_BTNCONFIRM = True Then
                        If Not (odt_Table.Rows(Row_Count).Item("Str4").ToString = "") Then
                            .Rows(Row_Count).Cells("Col_location").Value = (odt_Table.Rows(Row_Count).Item("Str4").ToString())
                        Else
                            .Rows(Row_Count).Cells("Col_location").Value = ""
                        End If

                    End If
                    ' str9 fills the group number cell.
                    .Rows(Row_Count).Cells("col_Group_No").Value = (odt_Table.Rows(Row_Count).Item("str9").ToString())

                End With
            Next Row_Count
        Catch ex As Exception
            Throw ex
        Finally
            odb_OrderItem = Nothing
            odt_Table = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds grdPallet from the order's pallet history rows, in table order. col_Palletqty shows
    ''' what remains, PalletQTY minus Qty_In, with a blank Qty_In counted as 0. For example,
    ''' PalletQTY 10 and Qty_In 4 show 6 remaining and 4 used, while PalletQTY 10 with a blank
    ''' Qty_In shows 10 remaining and "0" used. PalletQTY must convert to a number; if it does not,
    ''' CDbl throws and the exception goes to the caller.
    ''' </summary>
    Private Sub getPalletDetail(ByVal Order_Index As String)
        Try
            Dim odb_Pallet As New tb_PalletType_History
            Dim odt_Table As New DataTable
            Try
                odb_Pallet.getpalletDetail(Order_Index)
                odt_Table = odb_Pallet.DataTable()
                grdPallet.DataSource = Nothing
                grdPallet.Rows.Clear()

                Dim Row_Count As Integer
                For Row_Count = 0 To odt_Table.Rows.Count - 1

                    With grdPallet
                        .Rows.Add()
                        .Rows(Row_Count).Cells("col_PalletType_History_Index").Value = odt_Table.Rows(Row_Count).Item("PalletType_History_Index").ToString
                        .Rows(Row_Count).Cells("col_Palletindex").Value = odt_Table.Rows(Row_Count).Item("PalletType_Index").ToString
                        .Rows(Row_Count).Cells("col_PalletType").Value = odt_Table.Rows(Row_Count).Item("Pallet_Name").ToString
                        .Rows(Row_Count).Cells("col_Palletqty").Value = CDbl(odt_Table.Rows(Row_Count).Item("PalletQTY").ToString) - If(odt_Table.Rows(Row_Count).Item("Qty_In").ToString = "", 0, CDbl(odt_Table.Rows(Row_Count).Item("Qty_In").ToString()))
                        If odt_Table.Rows(Row_Count).Item("Qty_In").ToString = "" Then
                            .Rows(Row_Count).Cells("col_UsePallet").Value = "0"
                        Else
                            .Rows(Row_Count).Cells("col_UsePallet").Value = odt_Table.Rows(Row_Count).Item("Qty_In").ToString()
                        End If

                    End With
                Next Row_Count
            Catch ex As Exception
                Throw ex
            Finally
                odb_Pallet = Nothing
                odt_Table = Nothing
            End Try

        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Runs with a ComboBox as sender and stores its SelectedValue in the Tag of the current row's
    ''' package cell, so the key is kept apart from the shown text. The handler does nothing when
    ''' the current row has no SKU index value, as on a fresh blank row, or when nothing is
    ''' selected. A sender that is not a ComboBox makes DirectCast throw.
    ''' </summary>
    Private Sub Select_Package(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        End If
        If Not DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue Is Nothing Then
            grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("cbo_Receive_Package").Tag = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as Select_Package, storing the chosen pallet type key in the Tag of the current
    ''' row's pallet type cell.
    ''' </summary>
    Private Sub Select_PalletType(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        End If
        If Not DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue Is Nothing Then
            grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("cbo_PalletType").Tag = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, storing the chosen item status key in the Tag of the current row's item status
    ''' cell.
    ''' </summary>
    Private Sub Select_ItemStatus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        End If
        If Not DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue Is Nothing Then
            grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("cbo_ItemStatus").Tag = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, storing the chosen item definition key in the Tag of the current row's item
    ''' definition cell, the cell that getOrderItemDetail also tags with the index.
    ''' </summary>
    Private Sub Select_ItemDefinition(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
            Exit Sub
        End If
        If Not DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue Is Nothing Then
            grdOrderItem.Rows.Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_ItemDefinition").Tag = DirectCast(sender, System.Windows.Forms.ComboBox).SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Writes the check state as the text "True" or "False". This is the same text
    ''' getOrderItemDetail puts in the cell from a Boolean IsExp_Date. Unlike the combo handlers,
    ''' there is no SKU check, so any current row is updated.
    ''' </summary>
    Private Sub Select_Exp_Date(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = True Then
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("chkExp_Date").Value = "True"
        Else
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("chkExp_Date").Value = "False"
        End If

    End Sub

    ''' <summary>
    ''' The order of steps matters. Configuration flags and defaults are read before the combos and
    ''' grid configuration that may depend on them. The tab layout is fixed before the objStatus
    ''' branch loads data. Asset, image, sum and layout steps run last on the resulting
    ''' _order_index.
    ''' </summary>
    Private Sub frmDeposit_WMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim odb_Language As New W_Language
            odb_Language.SwitchLanguage(Me)
            ' SW_Language_Column returns a table for each grid, and that table is kept in the
            ' grid's own _odtValidate_ field.
            _odtValidate_grdOrderItem = odb_Language.SW_Language_Column(Me, grdOrderItem)
            _odtValidate_grdPallet = odb_Language.SW_Language_Column(Me, grdPallet)
            _odtValidate_grdSerial = odb_Language.SW_Language_Column(Me, grdSerial)
            _odtValidate_grdOrderImage = odb_Language.SW_Language_Column(Me, grdOrderImage)
            _odtValidate_grdOrderTruckIn = odb_Language.SW_Language_Column(Me, grdOrderTruckIn)
            ' With AutoGenerateColumns off, binding a DataSource to grdPallet or grdSerial adds no
            ' columns beyond the ones the grids already define.
            grdPallet.AutoGenerateColumns = False
            grdSerial.AutoGenerateColumns = False
            ' SET_USESYSTEM can remove the asset tab when the serial setting is off, so it runs
            ' before anything that uses the tabs.
            SET_USESYSTEM()
            SET_DEFAULTSYSTEM()
            getProcess_RefReturn(1)
            getDocumentTypeReturn(1)
            SetDEFAULT_CUSTOMER_INDEX()
            SETCUTOFF_TIME_OFFSET()
            _CustomerIndex = CustomerIndex 'เก็บ Customer จาก nVar
            txtCustomer_Id.Text = CustomerID 'แสดง Customer Id จาก nVar
            txtCustomer_Name.Text = CustomerName 'แสดง Customer Name จาก nVar

            getDocumentType(1)
            getReportName(1)
            getCboHandlingType()
            getProcess_Ref(1)

            Dim odb_Order As New tb_Order
            '********************************************************************************
            'Config Flex
            '********************************************************************************
            Config_Order()
            ' The field configuration table is kept in _odtValidate_Control and is applied right
            ' away in "SetFont" mode.
            _odtValidate_Control = odb_Order.getFieldConfig_Validate()
            SetValidate_Control(_odtValidate_Control, "SetFont")
            '********************************************************************************
            'Config Flex grdOrderItem,grdPallet,grdSerail,grdAssetItem
            '********************************************************************************
            Config_OrderItem()
            '********************************************************************************
            If ReceiveType = 2 Then
                ' ReceiveType 2 hides the PO and plan columns and the PO popup button, and further
                ' down it drops TabPage1 instead of TabOrderReturn. ReceiveType 3 shows
                ' chkReceiveType already checked. Any other value keeps these controls as they
                ' are.
                col_PO_Number.Visible = False
                btn_PO_Popup.Visible = False
                col_Plan_Qty.Visible = False
                col_Plan_Package.Visible = False
            End If
            If ReceiveType = 3 Then
                chkReceiveType.Visible = True
                chkReceiveType.Checked = True
            End If

            getPalletType()
            getDocumentType_Itemstatus(0)
            If ReceiveType = 2 Then
                tabHeader.TabPages.Remove(TabPage1) '*** Deposit Order  
                TabOrderReturn.Show() ' Mono leaves the page that takes the removed page's place hidden
            Else
                ' Every ReceiveType other than 2 keeps TabPage1 and drops the return tab, so only
                ' one of the two header pages is ever present.
                tabHeader.TabPages.Remove(TabOrderReturn) '*** Order Return  
            End If

            ' Only AddNew and Edit load anything here. Any other status skips both branches and
            ' goes straight to the shared steps after the Select.
            Select Case objStatus

                Case OrderStatus.AddNew
                    Dim odb_Temp As New Sy_Temp_AutoNumber
                    ' A new order takes its index from the auto-number table. GetAsset and
                    ' GetOrderImage later use this index, while Edit relies on _order_index
                    ' already holding the existing order.
                    _order_index = odb_Temp.getSys_Value("Order_Index")
                    odb_Temp = Nothing
                    '*******************************************************************************************
                    getPalletTypeToGRD()
                    '*******************************************************************************************
                    Select Case _AutoPlanByProcess_id
                        Case 9 ' PO
                            ' An empty _strPlanReceive skips the plan lookup. Otherwise the plan
                            ' number is shown, its items are fetched, and the plan combo is set to
                            ' the same process id.
                            If Not _strPlanReceive = "" Then
                                txtPlanReceive.Text = _strPlanReceive
                                GetPOItem()
                                cboPlanReceive.SelectedValue = 9
                            End If
                        Case 16 ' ASN
                            If Not _strPlanReceive = "" Then
                                txtPlanReceive.Text = _strPlanReceive
                                GetASNItem()
                                cboPlanReceive.SelectedValue = 16
                            End If
                        Case Else

                    End Select
                    '*******************************************************************************************
                Case OrderStatus.Edit
                    ' For an existing order, the header comes from the return loader or the normal
                    ' loader, matching the tab kept above. Items, pallets and truck-in rows then
                    ' follow. When _WithdrawStatus is true, the order number and the rest of the
                    ' screen are locked after loading.
                    If ReceiveType = 2 Then
                        getOrderHeaderReturn(_order_index)
                    Else
                        getOrderHeader(_order_index)
                    End If

                    getOrderItemDetail(_order_index)
                    getPalletDetail(_order_index)
                    getOrderTruckInDetail(_order_index)
                    If _WithdrawStatus = True Then
                        txtOrder_No.ReadOnly = True
                        ViewOnly() 'ปิดการใช้งานทั้งหมดบนหน้าจอOrder
                    End If
            End Select
            ' Runs for every objStatus with whatever _order_index holds at this point.
            GetAsset(_order_index) 'ประกาศให้ Update เรียกใช้
            ' The filter has five entries, and the last one combines all five image types. Because
            ' the dialog's FilterIndex defaults to 1, bmp files are listed first unless the index
            ' is changed.
            OpenFileDialog1.Filter = "Bmp files (*.bmp)|*.bmp|Gif files (*.gif)|*.gif|Jpeg files (*.jpg;*.jpeg)|*.jpg;*.jpeg|Png files (*.png)|*.png|All graphic files (*.bmp;*.gif;*.jpg;*.jpeg;*.png)|*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            GetOrderImage(_order_index)
            Get_SumData()
            'Call ฟังก์ชั่นตรวจเช็คอยู่บน Load
            setLocationControl_By_Config()
        Catch ex As Exception
            ' An exception from any step stops the remaining steps. Its message is shown, and the
            ' form still opens with whatever was filled before the failure.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' When USE_SKU_ITEM_QTY is off, three sum controls move 91 pixels to the right and txtPackage
    ''' and lbSumQty are hidden. For example, a label at X 400 ends at X 491. The shift is relative
    ''' to the current position, so each call moves the controls again.
    ''' </summary>
    Sub setLocationControl_By_Config()
        Try
            Dim objConfig = New config_CustomSetting
            If Not objConfig.getConfig_Key_USE("USE_SKU_ITEM_QTY") Then
                Me.lblSumPck.Location = New System.Drawing.Point(Me.lblSumPck.Location.X + 91, Me.lblSumPck.Location.Y)
                Me.txtSumQty.Location = New System.Drawing.Point(Me.txtSumQty.Location.X + 91, Me.txtSumQty.Location.Y)
                Me.lblSumAll.Location = New System.Drawing.Point(Me.lblSumAll.Location.X + 91, Me.lblSumAll.Location.Y)
                Me.txtPackage.Visible = False
                Me.lbSumQty.Visible = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Copies on/off flags from the custom settings into form fields for later use. When USE_SERIAL
    ''' is off, the serial button is hidden and the asset tab page is removed from tbcOrder.
    ''' </summary>
    Public Sub SET_USESYSTEM()
        Try
            Dim odb_Config As New WMS_SM_Formula.config_CustomSetting
            _USE_Gen_SystemLOT = odb_Config.getConfig_Key_USE("USE_Gen_SystemLOT")
            _USE_PACKING_NEW_PRODUCTION = odb_Config.getConfig_Key_USE("USE_PACKING_NEW_PRODUCTION")
            _USE_RECEIVED_QTY = odb_Config.getConfig_Key_USE("USE_RECEIVED_QTY")
            _USE_BLOCK_LOT = odb_Config.getConfig_Key_USE("USE_BLOCK_LOT")
            _USE_BRANCH_ID = odb_Config.getConfig_Key_USE("USE_BRANCH_ID")
            USE_REPORTPRINTOUT_BOND = odb_Config.getConfig_Key_USE("USE_REPORTPRINTOUT_BOND")

            If odb_Config.getConfig_Key_USE("USE_SERIAL") = True Then
                btn_Serial_No.Visible = True
            Else
                btn_Serial_No.Visible = False
                tbcOrder.TabPages.Remove(tbpAsset)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Runs the default setters in a fixed order: quantity, image path, tag generation, then the
    ''' two auto-fill reference targets. The first exception is passed to the caller, and the
    ''' setters after it do not run.
    ''' </summary>
    Public Sub SET_DEFAULTSYSTEM()
        Try
            SetDEFAULT_QTY()
            SetImage_Path()
            SetAUTO_GENTAG() 'เรียกใช้เพื่อเลือกใน Config Default LOT! 
            SetAUTO_ORDER_REF1_TO()
            SetAUTO_ORDER_REF2_TO()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The target for auto-filling Ref1 is read only when USE_AUTO_ORDER_REF1 is on. Otherwise
    ''' _Auto_Fill_Ref1_To keeps whatever value it already had.
    ''' </summary>
    Public Sub SetAUTO_ORDER_REF1_TO()
        Dim objAUTOREF1 As New config_CustomSetting
        If objAUTOREF1.getConfig_Key_USE("USE_AUTO_ORDER_REF1") = True Then
            _Auto_Fill_Ref1_To = objAUTOREF1.GetOther_Where("AUTO_ORDER_REF1_TO", "") 'เอาไว้เช็คว่ามีการกำหนดการใส่ของ Ref1
        End If
    End Sub
    ''' <summary>
    ''' Same rule for Ref2: _Auto_Fill_Ref2_To changes only when USE_AUTO_ORDER_REF2 is on.
    ''' </summary>
    Public Sub SetAUTO_ORDER_REF2_TO()
        Dim objAUTOREF2 As New config_CustomSetting
        If objAUTOREF2.getConfig_Key_USE("USE_AUTO_ORDER_REF2") = True Then
            _Auto_Fill_Ref2_To = objAUTOREF2.GetOther_Where("AUTO_ORDER_REF2_TO", "") 'เอาไว้เช็คว่ามีการกำหนดการใส่ของ Ref2
        End If
    End Sub
    '******************* Begin Form Order Return *********************
    Private Sub getDocumentTypeReturn(ByVal Process_Id As Integer)
        ' Fills the return tab's document type combo for the given process id. DisplayMember and
        ' ValueMember are set before DataSource, so the binding uses Description as the shown text
        ' and DocumentType_Index as the value from the start.
        Dim odb_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        Dim odt_Table As New DataTable
        Try
            odb_DocumentType.getDocumentType(Process_Id)
            odt_Table = odb_DocumentType.DataTable

            With cboDocOrderReturn
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = odt_Table
            End With
        Catch ex As Exception
            Throw ex
        Finally
            odb_DocumentType = Nothing
            odt_Table = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists up to three contact names from the customer's first contact row, skipping blank ones,
    ''' and selects the first name listed. If no row is found, the combo is not cleared and keeps
    ''' its earlier items.
    ''' </summary>
    Private Sub getCustomerContactReturn(ByVal Cuntomer_Index As String)
        Dim odb_Customer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim odt_Table As New DataTable
        Try
            odb_Customer.getCustomerContact(Cuntomer_Index)
            odt_Table = odb_Customer.DataTable
            If odt_Table.Rows.Count > 0 Then
                cboContact_NameReturn.Items.Clear()
                If Not (odt_Table.Rows(0).Item("Contact_Person").ToString = "") Then
                    cboContact_NameReturn.Items.Add(odt_Table.Rows(0).Item("Contact_Person").ToString)
                End If

                If Not (odt_Table.Rows(0).Item("Contact_Person2").ToString = "") Then
                    cboContact_NameReturn.Items.Add(odt_Table.Rows(0).Item("Contact_Person2").ToString)
                End If
                If Not (odt_Table.Rows(0).Item("Contact_Person3").ToString = "") Then
                    cboContact_NameReturn.Items.Add(odt_Table.Rows(0).Item("Contact_Person3").ToString)
                End If
                If cboContact_NameReturn.Items.Count > 0 Then
                    cboContact_NameReturn.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            odb_Customer = Nothing
            odt_Table = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the customer by the index held in txtCusIDOrderReturn.Tag, which must not be
    ''' Nothing or the ToString call throws. A match fills the index, id and name from the first
    ''' row. No match clears all three to empty strings.
    ''' </summary>
    Private Sub getCustomerReturn()
        Dim odb_Customer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim odt_Table As New DataTable
        Try
            odb_Customer.getPopup_Customer("Customer_Index", txtCusIDOrderReturn.Tag.ToString())
            odt_Table = odb_Customer.DataTable
            If odt_Table.Rows.Count > 0 Then
                txtCusIDOrderReturn.Tag = odt_Table.Rows(0).Item("Customer_Index").ToString
                txtCusIDOrderReturn.Text = odt_Table.Rows(0).Item("Customer_Id").ToString
                txtCusNameOrderReturn.Text = odt_Table.Rows(0).Item("Customer_Name").ToString
            Else
                txtCusIDOrderReturn.Tag = ""
                txtCusIDOrderReturn.Text = "" 'Customer_Id
                txtCusNameOrderReturn.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            odb_Customer = Nothing
            odt_Table = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Exits when the department Tag is Nothing. An empty-string Tag still runs the lookup. A match
    ''' fills index, id and description from the first row, and no match clears them to empty
    ''' strings.
    ''' </summary>
    Private Sub getDepartmentReturn()
        If txtDeIdOrderReturn.Tag Is Nothing Then
            Exit Sub
        End If
        Dim odb_Dept As New ms_Department(ms_Department.enuOperation_Type.SEARCH)
        Dim odt_Table As New DataTable
        Try
            odb_Dept.getPopup_Department("Department_Index", txtDeIdOrderReturn.Tag.ToString())
            odt_Table = odb_Dept.DataTable
            If odt_Table.Rows.Count > 0 Then
                txtDeIdOrderReturn.Tag = odt_Table.Rows(0).Item("Department_Index").ToString
                txtDeIdOrderReturn.Text = odt_Table.Rows(0).Item("Department_Id").ToString
                txtDeNameOrderReturn.Text = odt_Table.Rows(0).Item("Description").ToString
            Else
                txtDeIdOrderReturn.Tag = ""
                txtDeIdOrderReturn.Text = ""
                txtDeNameOrderReturn.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            odb_Dept = Nothing
            odt_Table = Nothing
        End Try
    End Sub

    '******************* End Form Order Return *********************
End Class
