' Loads order data into the deposit form's grids and combo boxes and manages what happens as cells
' are edited. frmDeposit_WMS_Load reads configuration, prepares the grids and lookup lists, and
' then branches on objStatus. A new order takes an auto-numbered Order_Index and a fresh pallet
' list, and may pull PO or ASN plan items. An existing order loads its header, items and truck-in
' rows. The Select_* handlers copy the value picked in an editing control into the current
' grdOrderItem row.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_INB_Barcode
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_VRWareHouse
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each data-layer object fills its own DataTable property when its get method runs, and the
    ''' form reads the result from there. The loaders in this file all follow that pattern.
    ''' </summary>
    Private Sub getPalletTypeToGRD()
        Dim objPalletType As New tb_PalletType_History
        Dim odtPalletType As New DataTable

        Try
            objPalletType.getPalletType()
            odtPalletType = objPalletType.DataTable

            ' DataSource is cleared before Rows.Clear because a DataGridView bound to a source
            ' cannot have its rows cleared directly. Clearing also ensures that row i of the grid
            ' lines up with row i of the table.
            grdPallet.DataSource = Nothing
            grdPallet.Rows.Clear()
            For i As Integer = 0 To odtPalletType.Rows.Count - 1
                With grdPallet
                    .Rows.Add()

                    ' These rows have no col_PalletType_History_Index, unlike the rows built by
                    ' getPalletDetail. A new order therefore carries no history reference per
                    ' pallet type.
                    .Rows(i).Cells("col_Palletindex").Value = odtPalletType.Rows(i)("PalletType_Index").ToString
                    .Rows(i).Cells("col_PalletType").Value = odtPalletType.Rows(i)("Pallet_Name").ToString
                    .Rows(i).Cells("col_Palletqty").Value = odtPalletType.Rows(i)("PalletQTY").ToString
                End With
            Next
            ' Only the first pallet row gets a used count of "0"; with no pallet type there is no row.
            If grdPallet.Rows.Count > 0 Then grdPallet.Rows(0).Cells("col_UsePallet").Value = "0"
        Catch ex As Exception
            Throw (ex)
        Finally
            objPalletType = Nothing
            odtPalletType = Nothing
        End Try
    End Sub
    Private Sub getItemStatus()
        Dim objItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Only_MasterData)
        Dim odtItemStatus As New DataTable
        Try

            objItemStatus.getItemStatus()
            odtItemStatus = objItemStatus.DataTable
            ' DisplayMember and ValueMember are set before DataSource, so the combo binds with the
            ' right columns from the start. Items show ItemStatus, and SelectedValue returns
            ' ItemStatus_Index.
            With cbo_ItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = odtItemStatus
            End With

        Catch ex As Exception
            Throw (ex)
        Finally
            objItemStatus = Nothing
            odtItemStatus = Nothing
        End Try
    End Sub
    Private Sub getItemDefinition()
        Dim objItemDefinition As New ms_ItemDefinition(ms_ItemDefinition.enuOperation_Type.Only_MasterData)
        Dim odtItemDefinition As New DataTable
        Try
            ' The table is read into a local variable only, and it is released in Finally.
            objItemDefinition.getItemDefinition()
            odtItemDefinition = objItemDefinition.DataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            objItemDefinition = Nothing
            odtItemDefinition = Nothing
        End Try
    End Sub
    Private Sub getOrderItemDetail(ByVal Order_Index As String)
        Dim objOrderItem As New OrderTransaction(OrderTransaction.enuOperation_Type.Only_OrderItem)
        Dim odtOrderItem As New DataTable
        Try
            objOrderItem.getOrderItem(Order_Index)
            odtOrderItem = objOrderItem.DataTable
            grdOrderItem.DataSource = Nothing
            grdOrderItem.Rows.Clear()
            ' DataGridClick stays False while rows are written and is set back to True only after
            ' the loop. If any row throws, the Catch rethrows without restoring it, so the flag
            ' stays False.
            DataGridClick = False

            For i As Integer = 0 To odtOrderItem.Rows.Count - 1
                With grdOrderItem
                    .Rows.Add()
                    ' Counter is -9 only while the check-box and date cells are written, then it
                    ' is set to 0 for the rest of the row.
                    Counter = -9
                    ' The check cells hold the ToString of the flag, "True" or "False". This is
                    ' the same text that Select_Exp_Date writes back.
                    .Rows(i).Cells("chk_Mfg_Date").Value = odtOrderItem.Rows(i)("IsMfg_Date").ToString
                    .Rows(i).Cells("chkExp_Date").Value = odtOrderItem.Rows(i)("IsExp_Date").ToString
                    ' A DBNull Mfg_Date or Exp_Date leaves its cell empty. The cell
                    ' holds text in day/month/four-digit-year form, not a Date.
                    .Rows(i).Cells("col_Mfg_Date").Value = If(IsDBNull(odtOrderItem.Rows(i)("Mfg_Date")), "", Format(CDate(odtOrderItem.Rows(i)("Mfg_Date")), "dd/MM/yyyy").ToString)
                    .Rows(i).Cells("col_Exp_Date").Value = If(IsDBNull(odtOrderItem.Rows(i)("Exp_Date")), "", Format(CDate(odtOrderItem.Rows(i)("Exp_Date")), "dd/MM/yyyy").ToString)
                    Counter = 0
                    .Rows(i).Cells("col_OrderItem_Index").Value = odtOrderItem.Rows(i)("OrderItem_Index").ToString
                    .Rows(i).Cells("col_SKU_Index").Value = odtOrderItem.Rows(i)("Sku_Index").ToString
                    .Rows(i).Cells("col_SKU_Index").Tag = odtOrderItem.Rows(i)("Package_Index").ToString
                    .Rows(i).Cells("col_SKU_Id").Value = odtOrderItem.Rows(i)("Sku_Id").ToString
                    .Rows(i).Cells("col_SKU_Description").Value = odtOrderItem.Rows(i)("SKU_Description").ToString
                    ' The SKU id cell of every loaded row is locked, so an existing item's SKU
                    ' cannot be retyped.
                    grdOrderItem.Rows(i).Cells("col_SKU_Id").ReadOnly = True
                    ' These four helpers run for row i before that row's cbo_ItemStatus,
                    ' cbo_HandlingType, cbo_Package_ItemQty and cbo_Receive_Package cells are
                    ' given values further down. Keep that order when adding columns.
                    getSKU_Package(odtOrderItem.Rows(i)("Sku_Index").ToString, odtOrderItem.Rows(i)("Package_Index").ToString, i)
                    get_Package(i, odtOrderItem.Rows(i)("Sku_Index").ToString)
                    getgrdHandlingType(i)
                    getDocumentType_Itemstatus(i)
                    ' The pallet type index is trimmed and stored in the Tag, and the cell value
                    ' is copied from that Tag. Padding in the source therefore never reaches the
                    ' combo.
                    .Rows(i).Cells("cbo_PalletType").Tag = Trim(odtOrderItem.Rows(i)("PalletType_Index").ToString)
                    .Rows(i).Cells("cbo_PalletType").Value = Trim(.Rows(i).Cells("cbo_PalletType").Tag).ToString
                    .Rows(i).Cells("col_Pallet_No").Value = Trim(odtOrderItem.Rows(i)("str5").ToString)
                    .Rows(i).Cells("cbo_ItemStatus").Value = odtOrderItem.Rows(i)("ItemStatus_Index").ToString
                    ' col_PO_Number is written twice: first from str1, then from PO_No. The cell
                    ' keeps the PO_No value.
                    .Rows(i).Cells("col_PO_Number").Value = odtOrderItem.Rows(i)("str1").ToString
                    .Rows(i).Cells("ColumnPO_Item").Value = odtOrderItem.Rows(i)("str7").ToString

                    .Rows(i).Cells("col_PO_Number").Value = odtOrderItem.Rows(i)("PO_No").ToString
                    .Rows(i).Cells("col_Invoice").Value = odtOrderItem.Rows(i)("Invoice_No").ToString
                    .Rows(i).Cells("col_Coment").Value = odtOrderItem.Rows(i)("Comment").ToString

                    ' Is_SN is checked for DBNull first. Only a non-null true value locks col_Qty
                    ' with a grey background and marks the SKU id pink. Null or false leaves both
                    ' cells editable and unstyled.
                    If Not IsDBNull(odtOrderItem.Rows(i)("Is_SN")) Then
                        Dim Is_SN = odtOrderItem.Rows(i)("Is_SN")
                        If Is_SN = True Then
                            grdOrderItem.Rows(i).Cells("col_Qty").ReadOnly = True
                            grdOrderItem.Rows(i).Cells("col_Qty").Style.BackColor = Color.Gainsboro
                            grdOrderItem.Rows(i).Cells("col_SKU_Id").Style.BackColor = Color.Pink
                        End If
                    End If


                    .Rows(i).Cells("col_Order_Index").Value = odtOrderItem.Rows(i)("Order_Index").ToString
                    ' FormatNumber with 4 digits turns the dimensions, weights, volumes and price
                    ' into text with four decimals, so 1.5 becomes 1.5000. Quantity and
                    ' per-package price cells get the raw values instead.
                    .Rows(i).Cells("col_Width_PerPackage").Value = FormatNumber(odtOrderItem.Rows(i)("flo2"), 4)
                    .Rows(i).Cells("col_Long_PerPackage").Value = FormatNumber(odtOrderItem.Rows(i)("flo3"), 4)
                    .Rows(i).Cells("col_Height_PerPackage").Value = FormatNumber(odtOrderItem.Rows(i)("flo4"), 4)
                    .Rows(i).Cells("col_Qty_PerPackage").Value = odtOrderItem.Rows(i)("Qty_Per_Pck")
                    .Rows(i).Cells("col_Weight_PerPackage").Value = FormatNumber(odtOrderItem.Rows(i)("Weight_Per_Pck"), 4)
                    .Rows(i).Cells("col_Volume_PerPackage").Value = FormatNumber(odtOrderItem.Rows(i)("Volume_Per_Pck"), 4)
                    .Rows(i).Cells("col_ItemPrice_PerPackage").Value = odtOrderItem.Rows(i)("Price_Per_Pck")
                    .Rows(i).Cells("col_ItemPrice").Value = FormatNumber(odtOrderItem.Rows(i)("OrderItem_Price"), 4)
                    .Rows(i).Cells("col_Item_Qty").Value = odtOrderItem.Rows(i)("Item_Qty")
                    .Rows(i).Cells("col_Qty").Value = odtOrderItem.Rows(i)("Qty")
                    .Rows(i).Cells("col_Plan_Qty").Value = odtOrderItem.Rows(i)("Plan_Qty")
                    .Rows(i).Cells("col_Volume").Value = FormatNumber(odtOrderItem.Rows(i)("Volume"), 4)
                    .Rows(i).Cells("col_Net_Weight").Value = FormatNumber(odtOrderItem.Rows(i)("Flo1"), 4)
                    .Rows(i).Cells("col_Pallet_Qty").Value = odtOrderItem.Rows(i)("Pallet_Qty")
                    .Rows(i).Cells("col_Weight").Value = FormatNumber(odtOrderItem.Rows(i)("Weight"), 4)
                    .Rows(i).Cells("col_Declaration_No").Value = odtOrderItem.Rows(i)("Declaration_No").ToString
                    .Rows(i).Cells("col_Invoice").Value = odtOrderItem.Rows(i)("Invoice_No").ToString
                    .Rows(i).Cells("col_PLot").Value = odtOrderItem.Rows(i)("PLot").ToString
                    .Rows(i).Cells("col_Serial_No").Value = odtOrderItem.Rows(i)("Serial_No").ToString
                    .Rows(i).Cells("cbo_HandlingType").Value = odtOrderItem.Rows(i)("HandlingType_Index").ToString
                    .Rows(i).Cells("cbo_Package_ItemQty").Value = odtOrderItem.Rows(i)("Item_Package_Index").ToString
                    .Rows(i).Cells("cbo_Receive_Package").Value = odtOrderItem.Rows(i)("Package_Index").ToString
                    ' col_SKU_Package holds Package_Index in its Tag and Package_Id as its shown
                    ' text. col_SKU_Index.Tag also holds Package_Index.
                    .Rows(i).Cells("col_SKU_Package").Tag = odtOrderItem.Rows(i)("Package_Index").ToString
                    .Rows(i).Cells("col_SKU_Package").Value = odtOrderItem.Rows(i)("Package_Id").ToString
                    .Rows(i).Cells("col_Reference").Value = odtOrderItem.Rows(i)("str1").ToString
                    .Rows(i).Cells("col_Reference2").Value = odtOrderItem.Rows(i)("str2").ToString
                    .Rows(i).Cells("col_ItemDefinition").Tag = Trim(odtOrderItem.Rows(i)("ItemDefinition_Index").ToString)
                    .Rows(i).Cells("col_ItemDefinition").Value = odtOrderItem.Rows(i)("ItemDefinition_Name_th").ToString

                    .Rows(i).Cells("col_Str6").Value = odtOrderItem.Rows(i)("str6").ToString
                    .Rows(i).Cells("col_Tax1").Value = odtOrderItem.Rows(i)("Tax1").ToString
                    .Rows(i).Cells("col_Tax2").Value = odtOrderItem.Rows(i)("Tax2").ToString
                    .Rows(i).Cells("col_Tax3").Value = odtOrderItem.Rows(i)("Tax3").ToString
                    .Rows(i).Cells("col_Tax4").Value = odtOrderItem.Rows(i)("Tax4").ToString
                    .Rows(i).Cells("col_Tax5").Value = odtOrderItem.Rows(i)("Tax5").ToString
                    .Rows(i).Cells("col_HS_Code").Value = odtOrderItem.Rows(i)("HS_Code").ToString
                    .Rows(i).Cells("col_ItemDescription").Value = odtOrderItem.Rows(i)("ItemDescription").ToString
                    .Rows(i).Cells("Col_Consignee").Tag = odtOrderItem.Rows(i)("Customer_Shipping_Index").ToString
                    .Rows(i).Cells("Col_Consignee").Value = odtOrderItem.Rows(i)("Company_Name").ToString
                    .Rows(i).Cells("col_Plan_Process").Value = odtOrderItem.Rows(i)("Plan_Process").ToString
                    .Rows(i).Cells("col_DocumentPlan_Index").Value = odtOrderItem.Rows(i)("DocumentPlan_Index").ToString
                    .Rows(i).Cells("col_DocumentPlan_No").Value = odtOrderItem.Rows(i)("DocumentPlan_No").ToString
                    .Rows(i).Cells("col_DocumentPlanItem_Index").Value = odtOrderItem.Rows(i)("DocumentPlanItem_Index").ToString

                    ' A DBNull Seq gives an empty string from ToString, so the row takes its
                    ' position plus one. The third row with no Seq therefore gets 3.
                    If odtOrderItem.Rows(i)("Seq").ToString = "" Then
                        .Rows(i).Cells("col_Seq").Value = i + 1
                    Else
                        .Rows(i).Cells("col_Seq").Value = odtOrderItem.Rows(i)("Seq")
                    End If

                    ' With this setting on, a non-empty Str4 is shown as the location. The whole
                    ' Col_location column becomes read-only, not just this row, and this is set
                    ' again on each pass of the loop.
                    If _USE_PUTAWAY_BTNCONFIRM = True Then
                        If Not odtOrderItem.Rows(i)("Str4").ToString = "" Then
                            .Rows(i).Cells("Col_location").Value = odtOrderItem.Rows(i)("Str4").ToString
                        End If
                        Col_location.ReadOnly = True
                    End If

                    .Rows(i).Cells("col_Group_No").Value = odtOrderItem.Rows(i)("str9").ToString

                End With

            Next
            DataGridClick = True
        Catch ex As Exception

            Throw (ex)
        Finally
            objOrderItem = Nothing
            odtOrderItem = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The inner Try releases the data objects. The outer Try only rethrows, so callers see any
    ''' failure from either level.
    ''' </summary>
    Private Sub getPalletDetail(ByVal Order_Index As String)
        Try
            Dim objPalletType As tb_PalletType_History
            Dim odtPalletType As DataTable
            Try
                objPalletType = New tb_PalletType_History
                odtPalletType = New DataTable
                objPalletType.getpalletDetail(Order_Index)
                odtPalletType = objPalletType.DataTable
                grdPallet.DataSource = Nothing
                ' Clearing DataSource before Rows.Clear follows the same rule as in
                ' getPalletTypeToGRD. Row i of the grid then matches row i of the pallet history.
                grdPallet.Rows.Clear()

                For i As Integer = 0 To odtPalletType.Rows.Count - 1
                    With grdPallet
                        .Rows.Add()
                        .Rows(i).Cells("col_PalletType_History_Index").Value = odtPalletType.Rows(i)("PalletType_History_Index").ToString
                        .Rows(i).Cells("col_Palletindex").Value = odtPalletType.Rows(i)("PalletType_Index").ToString
                        .Rows(i).Cells("col_PalletType").Value = odtPalletType.Rows(i)("Pallet_Name").ToString
                        ' The available quantity is PalletQTY less Qty_In, with an empty Qty_In
                        ' counted as 0. PalletQTY 10 with Qty_In 3 gives 7 and a used count of 3.
                        ' With Qty_In empty it gives 10 and a used count of "0". An empty
                        ' PalletQTY cannot be converted by CDbl and throws.
                        .Rows(i).Cells("col_Palletqty").Value = CDbl(odtPalletType.Rows(i)("PalletQTY").ToString) - CDbl(If(odtPalletType.Rows(i)("Qty_In").ToString = "", "0", odtPalletType.Rows(i)("Qty_In").ToString))

                        If odtPalletType.Rows(i)("Qty_In").ToString = "" Then
                            .Rows(i).Cells("col_UsePallet").Value = "0"
                        Else
                            .Rows(i).Cells("col_UsePallet").Value = odtPalletType.Rows(i)("Qty_In").ToString

                        End If

                    End With
                Next
            Catch ex As Exception
                Throw (ex)
            Finally
                objPalletType = Nothing
                odtPalletType = Nothing
            End Try
        Catch ex As Exception
            Throw (ex)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Every Select_* handler works on the row holding the current cell and returns early when that
    ''' row has no SKU index, such as a blank new row. The sender must be a ComboBox, otherwise the
    ''' cast throws InvalidCastException.
    ''' </summary>
    Private Sub Select_Package(ByVal sender As Object, ByVal e As System.EventArgs)


        With grdOrderItem.Rows
            If .Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
                Exit Sub
            End If
        End With
        If CType(sender, ComboBox).SelectedValue IsNot Nothing Then
            ' Only the Tag of the package cell is changed here. The cell's Value is left to the
            ' grid's own editing.
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("cbo_Receive_Package").Tag = CType(sender, ComboBox).SelectedValue

        End If
    End Sub
    Private Sub Select_PalletType(ByVal sender As Object, ByVal e As System.EventArgs)


        With grdOrderItem.Rows
            If .Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
                Exit Sub
            End If
        End With

        If CType(sender, ComboBox).SelectedValue IsNot Nothing Then
            ' The chosen pallet type index goes into the Tag, the same place getOrderItemDetail
            ' puts the loaded index.
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("cbo_PalletType").Tag = CType(sender, ComboBox).SelectedValue
        End If
    End Sub

    Private Sub Select_ItemStatus(ByVal sender As Object, ByVal e As System.EventArgs)

        With grdOrderItem.Rows
            If .Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
                Exit Sub
            End If
        End With
        If CType(sender, ComboBox).SelectedValue IsNot Nothing Then
            ' A null SelectedValue, which can happen while the list is rebinding, leaves the
            ' existing Tag in place.
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("cbo_ItemStatus").Tag = CType(sender, ComboBox).SelectedValue
        End If
    End Sub
    Private Sub Select_ItemDefinition(ByVal sender As Object, ByVal e As System.EventArgs)

        With grdOrderItem.Rows
            If .Item(grdOrderItem.CurrentCellAddress.Y).Cells("col_SKU_Index").Value Is Nothing Then
                Exit Sub
            End If
        End With
        If CType(sender, ComboBox).SelectedValue IsNot Nothing Then
            ' The item definition cell keeps its index in the Tag and its shown name in Value, as
            ' loaded by getOrderItemDetail.
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("col_ItemDefinition").Tag = CType(sender, ComboBox).SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Unlike the combo handlers, this one has no SKU check. It writes "True" or "False" as text so
    ''' the cell matches the form loaded from IsExp_Date.
    ''' </summary>
    Private Sub Select_Exp_Date(ByVal sender As Object, ByVal e As System.EventArgs)

        If CType(sender, CheckBox).Checked Then
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("chkExp_Date").Value = "True"
        Else
            grdOrderItem.Rows(grdOrderItem.CurrentCellAddress.Y).Cells("chkExp_Date").Value = "False"
        End If
    End Sub
    Private Sub frmDeposit_WMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLanguage As W_Language
        Dim objColSetting As config_Column
        Try
            ' SW_Language_Column runs twice on each of the two grids. Only the second call keeps
            ' its returned table, which becomes the validation table for that grid.
            objLanguage = New W_Language(W_Module.enmLanguage.English)
            objLanguage.SwitchLanguage(Me, W_Module.enmLanguage.Thailand)
            objLanguage.SW_Language_Column(Me, grdOrderItem, W_Module.enmLanguage.Thailand)
            objLanguage.SW_Language_Column(Me, grdOrderTruckIn, W_Module.enmLanguage.Thailand)
            _odtValidate_grdOrderItem = objLanguage.SW_Language_Column(Me, grdOrderItem, W_Module.enmLanguage.Thailand)
            _odtValidate_grdOrderTruckIn = objLanguage.SW_Language_Column(Me, grdOrderTruckIn, W_Module.enmLanguage.Thailand)

            grdPallet.AutoGenerateColumns = False
            grdSerial.AutoGenerateColumns = False
            btnTag.Enabled = False
            objColSetting = New config_Column
            ' Columns are reordered per user (WV_UserName) after the language switch, so the saved
            ' order applies to the translated columns.
            objColSetting.AdjustColumnOrder(Me, Me.grdOrderItem, WV_UserName)

            ' The filter offers four single-format entries and one combined entry for all five
            ' extensions.
            OpenFileDialog1.Filter = "Bmp files (*.bmp)|*.bmp" & "|Gif files (*.gif)|*.gif" & "|Jpeg files (*.jpg;*.jpeg)|*.jpg;*.jpeg" & "|Png files (*.png)|*.png" & "|All graphic files (*.bmp;*.gif;*.jpg;*.jpeg;*.png)|*.bmp;*.gif;*.jpg;*.jpeg;*.png"

            ' The system settings are read here, before the order controls, validation and lookup
            ' lists are set up below.
            SET_USESYSTEM()
            SET_DEFAULTSYSTEM()
            SETCUTOFF_TIME_OFFSET()
            SETDEFAULT_CUSTOMER_INDEX()
            DataGridClick = True
            Dim objOrderHeader As New tb_Order
            Dim objCustomSetting As New config_CustomSetting
            ' The USE_Enable_Control_Order key chooses which of the two order setups runs. Exactly
            ' one of them is applied.
            If objCustomSetting.getConfig_Key_USE("USE_Enable_Control_Order") = True Then
                Config_Order_Enable()
            Else
                Config_Order()
            End If

            '------------------------------------------------------------------------------------------------------------------------------------------SetValidate_Control

            _odtValidate_Control = objOrderHeader.getFieldConfig_Validate
            SetValidate_Control(_odtValidate_Control, "SetFont")
            Config_OrderItem()
            getDocumentType(1)
            getReportName(1)
            getCboHandlingType()

            getProcess_Ref(1)
            getPalletType()
            getDocumentType_Itemstatus(0)
            getCboCtnrSize()
            getCboTypeTruck()


            If _USE_PUTAWAY_BY_TAG = True Then
                btnTag.Visible = True
                btnStoreIn.Visible = False
            Else
                btnTag.Visible = False
                btnStoreIn.Visible = True
            End If

            ' objStatus decides the branch. A new order may preload plan items and gets an
            ' auto-numbered index, while an existing order loads its saved data and allows
            ' programmatic edits only.
            Select Case objStatus

                Case enmStatus.NewStatus
                    Select Case Receive_Process
                        Case Receive_Process_Enum.PO
                            ' Plan items are loaded only when a plan index was passed in.
                            ' Otherwise the form starts with no items even for the PO or ASN
                            ' process.
                            If _DocumentPlan_Index <> "" Then
                                'load po Plan
                                txtPlanReceive.Text = _DocumentPlan_No
                                GetPOItem()
                                cboPlanReceive.SelectedValue = 9


                            End If
                        Case Receive_Process_Enum.ASN
                            If _DocumentPlan_Index <> "" Then
                                txtPlanReceive.Text = _DocumentPlan_No
                                GetASNItem()
                                cboPlanReceive.SelectedValue = 16

                            End If
                        Case Else

                    End Select

                    Dim _objAutoNumber As New Sy_Temp_AutoNumber


                    ' The new order's index is taken from the auto-number store here. Later saves
                    ' and loads for this form use _order_index.
                    _order_index = _objAutoNumber.getSys_Value("Order_Index")

                    _objAutoNumber = Nothing


                    btnEdit.Enabled = False

                    ' A new order starts from the full pallet type list, while an existing order
                    ' gets its pallet rows from getPalletDetail.
                    getPalletTypeToGRD()
                    grdOrderItem.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                Case enmStatus.EditStatus
                    txtOrder_No.ReadOnly = True
                    getOrderHeader(_order_index)
                    ' The header loads before the items and truck-in rows, all keyed by the same
                    ' _order_index.
                    getOrderItemDetail(_order_index)
                    getOrderTruckInDetail(_order_index)
                    grdOrderItem.EditMode = DataGridViewEditMode.EditProgrammatically
            End Select

            ' These run last in both branches, once every grid has its rows.
            setLocationControl_By_Config()
            Update_RefreshDataGrid()

        Catch ex As Exception
            ' Exceptions rethrown by the helpers stop here and appear as an error message. The
            ' form stays open in whatever state it reached.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    Public Sub Update_RefreshDataGrid()
        ' RefreshEdit reloads each grid's current cell from its stored value, discarding any edit
        ' that has not been committed.
        grdOrderImage.RefreshEdit()
        grdOrderItem.RefreshEdit()
        grdPallet.RefreshEdit()
        grdSerial.RefreshEdit()
    End Sub
    Private Sub setSortColumn()
        Try
            Dim objTmp As New System.Windows.Forms.DataGridViewColumn
            For Each objTmp In Me.grdOrderItem.Columns
                ' Programmatic sort mode stops a header click from sorting on its own, so any
                ' sorting has to be done in code.
                objTmp.SortMode = DataGridViewColumnSortMode.Programmatic
            Next
            ' Making col_Seq an Integer column lets it sort by number, so 10 comes after 9 rather
            ' than before it as text would.
            grdOrderItem.Columns.Item("col_Seq").ValueType = GetType(Integer)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub setLocationControl_By_Config()
        Try
            Dim objConfig As New config_CustomSetting
            ' The three labels and the text box are moved right by 91 pixels from wherever they
            ' currently are. A second call would move them another 91 pixels, to 182 in all, so
            ' this should run once, as it does at the end of frmDeposit_WMS_Load.
            If objConfig.getConfig_Key_USE("USE_SKU_ITEM_QTY") = False Then
                lblSumPck.Location = New Point(lblSumPck.Location.X + 91, lblSumPck.Location.Y)
                txtSumQty.Location = New Point(txtSumQty.Location.X + 91, txtSumQty.Location.Y)
                lblSumAll.Location = New Point(lblSumAll.Location.X + 91, lblSumAll.Location.Y)

                txtPackage.Visible = False
                lbSumQty.Visible = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
