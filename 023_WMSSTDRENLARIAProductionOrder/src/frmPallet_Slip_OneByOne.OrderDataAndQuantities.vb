' Loads production-order data, configured defaults and package details into the pallet slip form's
' controls, and works out pallet and quantity figures. Order data comes either from the
' production-order popup in LoadDocumentToTxT or from a stored order index in getPalletSlipData.
' Both fill shared fields such as _Remain_Qty, _SKU_index and _DocumentPlan_No, which later
' calculations read. The per-pallet conversions divide by _RatioQty, which ratioPackage sets from
' the chosen package ratio. SetDEFAULT_ERPLocaiton_ItemStatus_ConfigEnable reads the selected
' document type, so a type must already be selected, for example by SetDEFAULT_DOCUMENT_TYPE, or
' it does nothing.
Imports WMS_STD_Formula

Imports System.Data.SqlClient

Imports WMS_STD_Master


Partial Public Class frmPallet_Slip_OneByOne
    Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region "Sub"

#Region "   SetDropDownlist   "
    ''' <summary>
    ''' Binds every shift returned by an unfiltered search to cboShift3, with Shift_Index as the
    ''' value and Description as the text; failures are shown through W_Language instead of being
    ''' raised.
    ''' </summary>
    Private Sub GetShift()
        Try
            Dim oShift3 As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.SearchData_Shift)
            Dim dtShift As New DataTable

            '   LOAD DATA
            oShift3.SearchData_Shift("")
            dtShift = oShift3.GetDataTable

            With cboShift3
                .ValueMember = "Shift_Index"
                .DisplayMember = "Description"
                ' DataSource is set after ValueMember and DisplayMember, so the combo picks up
                ' both member names when it binds.
                .DataSource = dtShift
            End With

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Refreshes only the three quantity boxes from the stored order, leaving the rest of the form
    ''' untouched, for use after a receipt has changed the received total.
    ''' </summary>
    Private Sub getPalletSlipData_Update(ByVal pstrOrder_Index As String)

        Try

            Dim objData As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.SearchData_Shift)
            Dim dtt1 As New DataTable

            objData.getEdit_Order(pstrOrder_Index, "")
            dtt1 = objData.DataTable

            If dtt1.Rows.Count > 0 Then

                txtTotalQty1.Text = dtt1.Rows(0).Item("Qty_Product").ToString
                txtRecivedQty.Text = dtt1.Rows(0).Item("Qty_Receive").ToString

                ' Remaining quantity is ordered minus received, e.g. 1000 ordered and 400 received
                ' leaves 600; this value also caps the per-pallet conversions below.
                _Remain_Qty = CDbl(dtt1.Rows(0).Item("Qty_Product")) - CDbl(dtt1.Rows(0).Item("Qty_Receive"))
                txtRemain.Text = _Remain_Qty
            End If
        Catch ex As Exception

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the whole form from the first row of the stored order: plant, line, machinery, shift,
    ''' SKU, document, item status, quantities, batch and order date, then the SKU's pallet size
    ''' from the SKU master.
    ''' </summary>
    Private Sub getPalletSlipData(ByVal pstrOrder_Index As String)

        Try

            Dim objData As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.SearchData_Shift)
            Dim dtt1 As New DataTable

            objData.getEdit_Order(pstrOrder_Index, "")
            dtt1 = objData.DataTable

            If dtt1.Rows.Count > 0 Then

                ' SelectedValue only takes effect if the combo's data source already holds that
                ' index, so the lists must be bound before this runs.
                cboPlant.SelectedValue = dtt1.Rows(0).Item("Plant_Index").ToString
                cboLine.SelectedValue = dtt1.Rows(0).Item("ProductionLine_Index").ToString

                cboMachinery.SelectedValue = dtt1.Rows(0).Item("Machinery_Index").ToString
                cboShift3.SelectedValue = dtt1.Rows(0).Item("Shift_Index").ToString
                _SKU_index = dtt1.Rows(0).Item("Sku_Index").ToString

                txtSKU_ID.Text = dtt1.Rows(0).Item("Sku_Id").ToString
                txtSku_Name.Text = dtt1.Rows(0).Item("Str1").ToString
                ' The second total box is filled from the order's Description column here;
                ' CalTotalQty overwrites it with the computed total.
                txtTotalQty2.Text = dtt1.Rows(0).Item("Description").ToString

                txtPalletNo.Text = Pallet_No
                _ProductionOrder_No = dtt1.Rows(0).Item("ProductionOrder_No").ToString

                _DocumentPlan_Index = dtt1.Rows(0).Item("ProductionOrder_Index").ToString
                _DocumentPlan_No = dtt1.Rows(0).Item("ProductionOrder_No").ToString

                txtDocument.Text = dtt1.Rows(0).Item("ProductionOrder_No").ToString

                _CustomerIndex = dtt1.Rows(0).Item("Customer_Index").ToString

                txtDocument.Text = _DocumentPlan_No

                cboItemStatus.SelectedValue = dtt1.Rows(0).Item("ItemStatus_index").ToString

                txtTotalQty1.Text = dtt1.Rows(0).Item("Qty_Product").ToString
                txtRecivedQty.Text = dtt1.Rows(0).Item("Qty_Receive").ToString

                _Remain_Qty = CDbl(dtt1.Rows(0).Item("Qty_Product")) - CDbl(dtt1.Rows(0).Item("Qty_Receive"))

                txtRemain.Text = _Remain_Qty

                '====> Load qty per pallet <======
                Dim objSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.getSKU_LORDATIX)
                Dim dt As New DataTable
                ' The SKU index is placed inside a quoted SQL literal, so each single quote is
                ' doubled to keep it inside the string.
                objSKU.getSKU_LORDATIX(" AND ms_Sku.SKU_Index = '" & _SKU_index.Replace("'", "''") & "'")
                dt = objSKU.GetDataTable
                If dt.Rows.Count > 0 Then
                    txtQtyPerPallet.Text = dt.Rows(0).Item("Qty_Per_Pallet").ToString
                End If
                '=================================================

                If dtt1.Rows(0).Item("Ref_No5").ToString = "" Then
                Else
                End If

                txtBatch.Text = dtt1.Rows(0).Item("PLot").ToString
                ' ToShortDateString is called on the column value through late binding, so the
                ' column must hold a date; any other type raises and is rethrown.
                dtpOrderDate.Text = dtt1.Rows(0).Item("ProductionOrder_date").ToShortDateString
            End If

        Catch ex As Exception

            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the DEFAULT_DOCUMENT_TYPE setting and selects it in cboDocumentType, falling back to 0
    ''' when the setting has no row.
    ''' </summary>
    Sub SetDEFAULT_DOCUMENT_TYPE()
        Dim objCSV As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            objCSV.GetConfig_Value("DEFAULT_DOCUMENT_TYPE", "")
            dt = objCSV.DataTable
            If dt.Rows.Count > 0 Then
                _DEFAULT_DOCUMENT_TYPE = dt.Rows(0).Item("Config_Value").ToString
            Else
                _DEFAULT_DOCUMENT_TYPE = 0
            End If

            cboDocumentType.SelectedValue = _DEFAULT_DOCUMENT_TYPE


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objCSV = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets CustomerIndex from the configured default customer; if no row comes back, the current
    ''' value is kept, and errors are shown rather than raised.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim objCSV As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            objCSV.GetDEFAULT_CUSTOMER_INDEX()
            dt = objCSV.DataTable
            If dt.Rows.Count > 0 Then
                CustomerIndex = dt.Rows(0).Item("Customer_Index").ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objCSV = Nothing
        End Try
    End Sub



    ''' <summary>
    ''' Shows or hides btnDocRef from the USE_PRINT_TAG_CRYTAL key: 0 hides it and any other numeric
    ''' value shows it.
    ''' </summary>
    Public Sub Config_PopupDocRef()
        Dim objTM As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.SearchData_Shift)
        Try

            objTM.GetConfig_Key("USE_PRINT_TAG_CRYTAL")
            Dim obj As String

            obj = objTM.GetScalarOutput

            ' obj is a String compared with 0, so VB converts it to a number; a non-numeric value
            ' raises and ends up in the message box.
            If obj = 0 Then
                btnDocRef.Visible = False
            Else
                btnDocRef.Visible = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objTM = Nothing
        End Try
    End Sub

    Public Sub SetDEFAULT_ITEMSTATUS_INDEX()

        Dim objCSV As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            objCSV.GetConfig_Value("DEFAULT_ITEMSTATUS_INDEX", "")
            dt = objCSV.DataTable

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objCSV = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the default document-plan index used when no plan is picked, and falls back to a fixed
    ''' default index string when the setting is empty.
    ''' </summary>
    Public Sub SetDEFAULT_NOT_PO_INDEX()

        Dim objCSV As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try

            _DefaultDocumentPlan_Index = objCSV.getConfig_Key_DEFUALT("DEFAULT_NOT_DOCUMENTPLAN_INDEX")
            If _DefaultDocumentPlan_Index = "" Then
                _DefaultDocumentPlan_Index = "0000000000000"
            End If
        Catch ex As Exception
        Finally
            dt = Nothing
            objCSV = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Reads ERP location, item status, reference document type and two display switches for the
    ''' selected document type, applies the first two to their combos and uses the rest to decide
    ''' which buttons and shift controls show.
    ''' </summary>
    Public Sub SetDEFAULT_ERPLocaiton_ItemStatus_ConfigEnable()

        Dim objProcessOrder As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.bl_Process_Order
        Dim dt As New DataTable

        Try

            ' Returns early with nothing changed when no document type is selected or the type has
            ' no configuration row, so earlier defaults stay in place.
            If cboDocumentType.SelectedValue = "" Then Exit Sub

            dt = objProcessOrder.GetERPLocation_ItemStatus(cboDocumentType.SelectedValue)

            If dt.Rows.Count < 1 Then Exit Sub

            _DEFAULT_ERPLocation = dt.Rows(0).Item("ERP_Location")
            _DEFAULT_ITEMSTATUS_INDEX = dt.Rows(0).Item("ItemStatus_Index")
            _Ref_DOCUMENTTYPE_Index = dt.Rows(0).Item("Ref_DocumentType_Index")
            _ShowTeamShift = dt.Rows(0).Item("ShowTeamShift")
            _UsePrdLine = dt.Rows(0).Item("UsePrdLine")

            cboItemStatus.SelectedValue = _DEFAULT_ITEMSTATUS_INDEX
            cboERPLocation.SelectedValue = _DEFAULT_ERPLocation


            ' An empty reference type shows both print and SKU search; a reference type hides SKU
            ' search. In both cases chkQc = 3 hides print, and in the reference case it also hides
            ' SKU search.
            If _Ref_DOCUMENTTYPE_Index = "" Then
                btn_Print.Visible = True
                If chkQc = 3 Then
                    btn_Print.Visible = False
                End If
                btnSeachSKU.Visible = True
            Else
                btn_Print.Visible = True
                btnSeachSKU.Visible = False

                If chkQc = 3 Then
                    btn_Print.Visible = False
                    btnSeachSKU.Visible = False
                End If
            End If


            ' The shift combo and its label are shown or hidden together, driven by the
            ' ShowTeamShift flag.
            If _ShowTeamShift = False Then
                cboShift3.Visible = False
                lblShift.Visible = False
            Else
                cboShift3.Visible = True
                lblShift.Visible = True
            End If
            If _UsePrdLine = False Then
            Else
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            objProcessOrder = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Sets the end pallet number from the start number and the pallet count, e.g. 5 pallets
    ''' starting at 12 end at 16, shown as "0016"; it does nothing until both the count and the SKU
    ''' are filled in.
    ''' </summary>
    Private Sub CalTotalPallet()

        Try
            If txtTotalPallet.Text = "" Then Exit Sub
            If txtSKU_ID.Text.Trim = "" Then Exit Sub

            Dim PalletNoE As Double
            Dim PalletNoS As Double

            Dim TotalPallet As Double

            TotalPallet = CDbl(txtTotalPallet.Text)
            ' The start number is parsed without a check, so a blank or non-numeric start box
            ' raises and is rethrown to the caller.
            PalletNoS = CDbl(txtPalletNoS.Text)
            PalletNoE = TotalPallet + PalletNoS - 1

            txtPalletNoE.Text = PalletNoE.ToString("0000")

            btnSeachSKU.Focus()


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Total quantity is the quantity per pallet times the pallet count, e.g. 24 × 5 = 120.
    ''' </summary>
    Private Sub CalTotalQty()

        Try
            If txtTotalPallet.Text = "" Then Exit Sub
            If txtSKU_ID.Text.Trim = "" Then Exit Sub

            Dim TotalQty1 As Double
            Dim QtyPerPallet As Double

            QtyPerPallet = CDbl(txtQtyPerPallet.Text)

            TotalQty1 = CDbl(txtTotalPallet.Text)


            Dim TotalQty2 As Double
            TotalQty2 = QtyPerPallet * TotalQty1
            txtTotalQty2.Text = TotalQty2.ToString("#,###")

            ' The "#,###" format turns zero into an empty string, so a zero total is written back
            ' as "0".
            If txtTotalQty2.Text.Trim = "" Then
                txtTotalQty2.Text = "0"
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Looks up the SKU typed in txtSKU_ID, binds its packages to cboPackage in ascending
    ''' Package_Index order, then copies the selected package into _PackageQty_Index and the four
    ''' package labels.
    ''' </summary>
    Public Sub GetPackage_Sku()

        Try

            Dim objSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.getSKU_Index)
            Dim dtt1 As New DataTable

            Dim strPackageQTY_Index As String = ""

            Sku_Id = txtSKU_ID.Text

            objSKU.getSKU_Detail(Sku_Id)

            dtt1 = objSKU.DataTable

            If dtt1.Rows.Count > 0 Then

                SKU_index = dtt1.Rows(0).Item("Sku_index").ToString

                objSKU.getSKU_Package(SKU_index)

                dtt1 = objSKU.DataTable

                cboPackage.DisplayMember = "Package"
                cboPackage.ValueMember = "Package_Index"
                dtt1.DefaultView.Sort = "Package_Index ASC"
                cboPackage.DataSource = dtt1.DefaultView
            End If

            ' After binding, the selection is the first package in sorted order; if the SKU was
            ' not found, the combo keeps its earlier list and the labels take whatever it shows
            ' now.
            _PackageQty_Index = cboPackage.SelectedValue
            lblpack1.Text = cboPackage.Text
            lblpack2.Text = cboPackage.Text
            lblpack3.Text = cboPackage.Text
            lblpack4.Text = cboPackage.Text
        Catch ex As Exception

            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' When less remains than a full pallet in base units, shrinks the per-pallet figure to what
    ''' remains, e.g. 50 remaining with ratio 12 and 24 per pallet (288 units) gives 50 / 12 ≈ 4.17
    ''' packs and 50 base units; _RatioQty must be non-zero.
    ''' </summary>
    Public Sub convertPerPallet()

        If _Remain_Qty < _Qty_Per_Pallet * _RatioQty Then

            txtQtyPerPallet.Text = _Remain_Qty / _RatioQty
            txtQtyBaseUnit.Text = Val(txtQtyPerPallet.Text) * _RatioQty
            _QtyBaseUnit = txtQtyBaseUnit.Text
        End If
    End Sub
    ''' <summary>
    ''' Same cap as convertPerPallet but rounds the pack count up, so 50 remaining at ratio 12 gives
    ''' 5 packs, enough to hold the remainder.
    ''' </summary>
    Public Sub convertBaseUnit()
        If _Remain_Qty < _Qty_Per_Pallet * _RatioQty Then

            txtQtyPerPallet.Text = Math.Ceiling(_Remain_Qty / _RatioQty)
        End If

    End Sub

    ''' <summary>
    ''' Opens the production-order popup and, if a plan was chosen, copies its document, SKU,
    ''' package, location, quantity and expiry settings into the form's fields and controls.
    ''' </summary>
    Public Sub LoadDocumentToTxT()
        Dim F As New frmPopUp_ProductionOrder
        F.Ref_DocumentType_Index = _Ref_DOCUMENTTYPE_Index
        F.ShowDialog()
        F.Dispose()

        _chkNoProduciton = 0
        ' Returns here when the popup gives back no plan index, leaving the form as it was; only
        ' _chkNoProduciton has been reset by this point.
        If F.DocumentPlan_Index = Nothing Then Exit Sub

        _DocumentPlan_Index = F.DocumentPlan_Index
        _ProductionOrder_Index = F.DocumentPlan_Index

        Dim objDocumentPlan As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.getDetail)

        _CustomerIndex = F.Customer_Index
        _DocumentPlanItem_Index = F.DocumentPlanItem_Index
        '===================  Extract   =========================
        _DocumentPlan_No = F.DocumentPlan_No
        txtDocument.Text = _DocumentPlan_No

        _DocumentPlan_Date = F.DocumentPlan_Date
        dtpOrderDate.Value = F.DocumentPlan_Date

        _Expected_Delivery_Date = F.Expected_Delivery_Date
        ' This runs before the expiry calculation because that calculation starts from
        ' dtPostingDate. With _IS_GARRATO_RM set, the posting date on screen is kept and copied
        ' into _Expected_Delivery_Date; otherwise the posting date takes the popup's expected
        ' delivery date.
        If _IS_GARRATO_RM Then
            _Expected_Delivery_Date = dtPostingDate.Value
        Else
            dtPostingDate.Text = _Expected_Delivery_Date
        End If

        _SKU_index = F.Sku_Index
        _Sku_Id = F.Sku_Id
        txtSKU_ID.Text = _Sku_Id

        _Sku_NameTH = F.Sku_NameTH
        txtSku_Name.Text = _Sku_NameTH

        _Sku_NameEN = F.Sku_NameEN


        _Package_Index = F.Package_Index
        _Package_Name = F.Package_Name
        cboPackage.Text = _Package_Name
        lblpack1.Text = _Package_Name
        lblpack2.Text = _Package_Name
        lblpack3.Text = _Package_Name
        lblpack4.Text = _Package_Name

        ' The per-pallet box is set here and again below from _Qty_Per_Pallet, so both writes show
        ' the same popup value.
        txtQtyPerPallet.Text = F.Qty_Per_Pallet

        cboPlant.SelectedValue = F.Plant_Index
        cboMachinery.SelectedValue = F.Machinery_Index
        cboShift3.SelectedValue = F.Shift_Index

        cboLine.SelectedValue = F.ProductionLine_Index

        _Total_Qty = F.Total_Qty
        txtTotalQty1.Text = _Total_Qty

        _Received_Qty = F.Received_Qty
        txtRecivedQty.Text = _Received_Qty

        _Qty_Per_Pallet = F.Qty_Per_Pallet
        txtQtyPerPallet.Text = _Qty_Per_Pallet

        ' The remaining quantity comes straight from the popup rather than from total minus
        ' received, so the cap in the convert methods uses the popup's figure.
        _Remain_Qty = F.Remain_Qty
        txtRemain.Text = _Remain_Qty


        _Min_Recive_Qty = F.Min_Recive_Qty

        If F.Plot <> "" Then
            txtBatch.Text = F.Plot
        End If


        expD = F.ExpD
        expM = F.ExpM
        expY = F.ExpY

        'PRODUCTION DATE  =========================

        Dim dateProduct As New Date

        ' Expiry is the posting date plus the popup's day, then month, then year offsets, applied
        ' in that order, e.g. +0 days, +6 months and +1 year gives a date eighteen months after
        ' posting.
        Dim dd As Date = dtPostingDate.Value
        Dim d As Date = dd.AddDays(expD)
        Dim m As Date = d.AddMonths(expM)

        dateProduct = m.AddYears(expY)
        dtExpireDate.Text = dateProduct

        If F.ERP_To <> "" Then
            cboERPLocation.Text = F.ERP_To
        End If

        If F.Str2 <> "" Then

        End If


    End Sub

    ''' <summary>
    ''' Binds the SKU's package list to cboPackageCtn, showing Description and using skuRatio_Index
    ''' as the value; exceptions are not caught here.
    ''' </summary>
    Public Sub getPackageCtn(ByVal sku_index As String)
        Dim objCtn As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.getPackageSKU)
        Dim dtGetPackage As New DataTable

        objCtn.getPackage(sku_index)
        dtGetPackage = objCtn.DataTable

        With cboPackageCtn
            .DisplayMember = "Description"
            .ValueMember = "skuRatio_Index"
            .DataSource = dtGetPackage
        End With
    End Sub

    Public Sub GET_PALLET_TYPE()

        Try

            Dim objPalletType As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.tb_ProductionOrderTAG.enuOperation_Type.getPalletType)
            Dim dtPalletType As New DataTable

            objPalletType.getPalletType("")
            dtPalletType = objPalletType.DataTable


        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Loads the unit ratio and package index for a package ratio, then recomputes base units as
    ''' packs per pallet times the ratio, e.g. 24 × 12 = 288.
    ''' </summary>
    Public Sub ratioPackage(ByVal Ratio_index As String)

        Dim objsu As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.getPackageSKU)
        Dim dtsu As New DataTable

        dtsu = objsu.getRatioPackage(Ratio_index)
        If dtsu.Rows.Count > 0 Then
            _RatioQty = dtsu.Rows(0).Item("Ratio")
            _PackageQty_Index = dtsu.Rows(0).Item("package_index")
        End If

        ' A numeric quantity is converted and the method ends; a blank box ends silently, and any
        ' other text shows a message, clears the box and puts focus back on it.
        If IsNumeric(txtQtyPerPallet.Text) Then

            _QtyBaseUnit = Val(txtQtyPerPallet.Text) * _RatioQty

            txtQtyBaseUnit.Text = _QtyBaseUnit
            Exit Sub

        End If

        If txtQtyPerPallet.Text = "" Then
            Exit Sub

        Else

            MsgBox("โปรดใส่ตัวเลข")
            txtQtyPerPallet.Text = ""
            txtQtyPerPallet.Focus()

        End If

    End Sub

    Public Sub LoadSKUItem(ByVal Sku_Index As String)

    End Sub

#End Region

#Region " Function "

    ''' <summary>
    ''' Builds a new tag number from the pallet type of the selected document type, the server date
    ''' in serverdate2 and the chkQc value; "F" is the type used only if the pallet-type lookup
    ''' gives nothing back.
    ''' </summary>
    Public Function genTag_No() As String
        Dim strReturn As String = ""

        Try
            Dim dbServerDate As WMS_STD_RENLARIA_ProductionOrder_Datalayer.getDateServer
            Dim TagType As String = "F"

            '========  GET SERVER DATE ======================

            Dim pallet As New getBalance

            TagType = pallet.getStrPalletType(cboDocumentType.SelectedValue)

            dbServerDate = New WMS_STD_RENLARIA_ProductionOrder_Datalayer.getDateServer

            '========= GEN TAG =============
            strReturn = dbServerDate.GenTagNo(TagType, serverdate2, chkQc)

            Return strReturn

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Checks the header selections, then the document, batch and SKU boxes, then the per-pallet
    ''' quantity, and stops at the first failure with a message and False.
    ''' </summary>
    Private Function ChkValidate() As Boolean
        ' --------------------------------------------7 Oct 09----------------------------------------------

        '================== ส่วนหัว  ===================================

        If cboShift3.SelectedValue = Nothing Then
            MsgBox("โปรดเลือกกะ")
            Return False
        End If

        If cboLine.SelectedValue = Nothing Then
            MsgBox("โปรดเลือกLineผลิต")
            Return False
        End If

        If cboMachinery.SelectedValue = Nothing Then
            MsgBox("โปรดเลือกเครื่องจักร")
            Return False
        End If


        If cboPlant.SelectedValue = Nothing Then
            MsgBox("โปรดเลือกโรงงาน")
            Return False
        End If

        If txtDocument.Text = "" Then
            MsgBox("โปรดใส่เอกสารอ้างอิง")
            Return False
        End If

        If txtBatch.Text = "" Then
            MsgBox("โปรดใส่batch")
            Return False
        End If

        If txtSKU_ID.Text = "" Then
            MsgBox("โปรดใส่ รหัสสินค้า")
            Return False
        End If



        ' ------------------------------25 Nov 09--------

        If IsNumeric(txtQtyPerPallet.Text) = False Then
            MsgBox("โปรดใส่ จำนวน ที่เป็นตัวเลข ")
            Return False
        End If


        ' The quantity must be a number greater than zero; a zero or negative entry is rejected
        ' even though it passed the numeric check.
        If Val(txtQtyPerPallet.Text) <= 0 Then
            MsgBox("โปรดใส่ จำนวนใหม่ ")
            Return False
        End If

        If txtQtyPerPallet.Text = "" Then
            MsgBox("โปรดใส่ จำนวน")
            Return False
        End If

        Return True

    End Function

#End Region


End Class
