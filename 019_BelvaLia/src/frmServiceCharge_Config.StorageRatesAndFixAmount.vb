' Configures a customer's service charges from three areas of the form: the storage-fee rate grid,
' the rented-location grid and the fixed-amount panel. A storage row holds one of three charge
' kinds. Package mode adds one row for each item picked in a search popup. The other kinds build
' consecutive quantity tiers, and the form-level Max and CheckEndRate carry the last tier's end
' and whether it is open-ended from one click to the next. For fixed amounts, the add or edit
' buttons set SaveTypeFix to 0 (insert) or 1 (update) and open pnlBilling_Round; btnConfirm_Click
' then saves or updates one svar_Handling record and reloads the grid, and the exit button resets
' the panel.
Imports BelvaLia_Datalayer
Imports WMS_STD_Configuration
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master.W_Constant

Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Return Value of Property Customer_Index
    ''' </summary>
    ''' <remarks>Customer_Index เป็นค่า Property ของระบบ</remarks>
    Public Property Customer_Index() As String
        Get
            ' Returns the backing field _Customer_Index, which the product popups,
            ' DELETE_LOCATIONCHARGE and the saved fixed-amount record all use to scope their data
            ' to this customer.
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Validates the inputs, then either adds one row per item picked in a popup (package mode) or
    ''' adds a single quantity-tier row and pre-fills the next tier's begin value. Any exception
    ''' raised along the way is shown through W_MSG_Error, and no row is added for it.
    ''' </summary>
    Private Sub btnAddRateStorageFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRateStorageFee.Click
        Try
            ' The charge kind is 1 for the fee radio, 3 for package and 2 otherwise. It is written
            ' to col_StorageChargeGroup_Id so that the grid can be checked for mixed kinds.
            Dim intType_ID As Integer = 1
            If rdFee.Checked = True Then
                intType_ID = 1
            ElseIf radStorageCharge_Package.Checked = True Then
                intType_ID = 3
                ' In package mode a non-numeric rate becomes 0 and is then rejected, because this
                ' mode needs a rate above 0. For example, "abc" becomes "0" and triggers the
                ' message.
                If IsNumeric(txtRateStorageFee.Text) = False Then
                    txtRateStorageFee.Text = CDbl(0)
                End If
                If CDbl(txtRateStorageFee.Text) <= 0 Then
                    '* กรุณาระบุ {0} มากกว่า 0
                    W_MSG_Information("กรุณาระบุ : " & lblRateStorageFee.Text & " มากกว่า 0")
                    Exit Sub
                End If

            Else
                intType_ID = 2
            End If

            ' An empty grid clears CheckEndRate so that a new tier list can start. Otherwise the
            ' new kind must match row 0, and row 0 is enough to check because every add writes the
            ' same kind to every row it creates.
            If Me.grdStorageFee.Rows.Count = 0 Then
                CheckEndRate = False
            Else
                If Me.grdStorageFee.Rows(0).Cells("col_StorageChargeGroup_Id").Value <> intType_ID Then
                    W_MSG_Information("กรุณาเลือกอัตราค่าบริการ ประเภทเดียวกัน")
                    Exit Sub
                End If
            End If

            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                '* กรุณาระบุ : {0}
                W_MSG_Information("กรุณาระบุ : " & Me.lblServiceChargeGroup.Text)
                Exit Sub
            End If

            If Me.cboUnitOverStorageFee.SelectedValue Is Nothing = True Then
                '* กรุณาระบุ : {0}  
                W_MSG_Information("กรุณาระบุ : หน่วย Over Flow")
                Exit Sub
            End If
            '---------- ตรวจสอบอัตราค่าบริการ ห้ามต่ำกว่า 0
            If IsNumeric(txtRateStorageFee.Text) = False Then
                txtRateStorageFee.Text = CDbl(0)
            End If
            If CDbl(txtRateStorageFee.Text) < 0 Then
                '- ** อัตราค่าบริการ ต้องมากกว่า 0
                W_MSG_Information_ByIndex(300014)
                Exit Sub
            End If
            '* ตรวจสอบวันเก็บค่าบริการ
            If IsNumeric(txtStorageDay.Text) = False Then
                txtStorageDay.Text = CDbl(1)
            End If
            If CDbl(txtStorageDay.Text) < 1 Then
                W_MSG_Information("กรุณาตรวจสอบ : " & Me.lblStorageDay.Text & " ให้มากกว่า 0")
                Exit Sub
            End If

            If IsNumeric(txtStorageDay.Text) = Nothing Then
                txtStorageDay.Text = CDbl(0)
            End If
            ' The unit value "-11" is refused with a prompt for the billing unit. Package rows
            ' write that same value to the Tag of ColUnitStorageFee.
            If Me.cboUnitStorageFee.SelectedValue = "-11" Then
                W_MSG_Information("กรุณาระบุ  : หน่วยคิดเงิน")
                Exit Sub
            End If

            If radStorageCharge_Package.Checked = True Then
                '* กรณี  PALLET
                If cboUnitStorageFee.SelectedValue = "9" Then
                    W_MSG_Information(radStorageCharge_Package.Text & " ไม่สามารถคิดเงินแบบ PALLET ได้")
                    Exit Sub
                End If
                ' With no SKU type selected, the click ends without any message.
                If cboSkuType_Storage.SelectedValue Is Nothing = True Then
                    Exit Sub
                End If

                Dim dtReturn As New DataTable
                Dim strTypedobj As String
                ' The upper-cased type value picks which popup opens. An unmatched value leaves
                ' dtReturn as an empty table, so no rows are added.
                strTypedobj = cboSkuType_Storage.SelectedValue.ToString.ToUpper
                '---------------------------------------------------------------------------
                If strTypedobj = "PRODUCTCLASS" Then
                    Dim frmSearchPrductClass_popup As New frmProduct_Class_Popup(_Customer_Index)
                    frmSearchPrductClass_popup.MultiSelect = True
                    frmSearchPrductClass_popup.ShowDialog()
                    dtReturn = frmSearchPrductClass_popup.dtReturnData

                ElseIf strTypedobj = "PACKAGE" Then
                    Dim frmSearchPrductpackage_popup As New frmPackage_PopUp
                    frmSearchPrductpackage_popup.MultiSelect = True
                    frmSearchPrductpackage_popup.ShowDialog()
                    dtReturn = frmSearchPrductpackage_popup.dtReturnData

                ElseIf strTypedobj = "PRODUCT" Then
                    Dim frpPoP As New frmProduct_Popup_Update(frmProduct_Popup_Update.enuOperation_Type.SEARCH, _Customer_Index)
                    frpPoP.MultiSelect = True
                    frpPoP.ShowDialog()
                    dtReturn = frpPoP.dtReturnData

                ElseIf strTypedobj = "PRODUCTTYPE" Then
                    Dim frpPoP As New frmProductType_PopUp
                    frpPoP.MultiSelect = True
                    frpPoP.ShowDialog()
                    dtReturn = frpPoP.dtReturnData
                End If
                ' The popup results are copied as strings into a fixed four-column table. Every
                ' popup's result must therefore carry Type_Index, Type_Id, Type_Desc and Type; a
                ' missing column raises an error that the outer Catch shows.
                Dim dtTyped As New DataTable
                Dim drRow As DataRow
                dtTyped.Columns.Add("Type_Index", GetType(String))
                dtTyped.Columns.Add("Type_Id", GetType(String))
                dtTyped.Columns.Add("Type_Desc", GetType(String))
                dtTyped.Columns.Add("Type", GetType(String))
                If dtReturn Is Nothing = False Then
                    For Each nRow As DataRow In dtReturn.Rows
                        drRow = dtTyped.NewRow
                        drRow.Item("Type_Index") = nRow.Item("Type_Index").ToString
                        drRow.Item("Type_Id") = nRow.Item("Type_Id").ToString
                        drRow.Item("Type_Desc") = nRow.Item("Type_Desc").ToString
                        drRow.Item("Type") = nRow.Item("Type").ToString
                        dtTyped.Rows.Add(drRow)
                    Next
                    ' The minimum rate is parsed before any row is added, so non-numeric text
                    ' raises an error and leaves the grid unchanged.
                    Dim dblMinimumRate As Double = CDbl(Me.txtMinimumRate_StorageFree.Text)
                    For Each nRow1 As DataRow In dtTyped.Rows
                        ' Each picked item gets its own row with begin and end set to 0. The
                        ' item's Type_Id is shown in ColUnitStorageFee and its Type_Index is kept
                        ' in the Tag of colTypeSkuStorage, while the chosen billing unit goes to
                        ' ColUnitStorageFee_Package.
                        grdStorageFee.Rows.Add()
                        Dim ld_Row As Integer = grdStorageFee.Rows.Count - 1
                        With grdStorageFee.Rows(ld_Row)
                            .Cells("col_StorageChargeGroup_Id").Value = intType_ID
                            .Cells("ColRateStorageFee").Value = txtRateStorageFee.Text.ToString
                            .Cells("ColNumBeginStorageFee").Value = 0
                            .Cells("ColNumEndStorageFee").Value = 0
                            .Cells("ColUnitStorageFee").Value = nRow1.Item("Type_Id").ToString
                            .Cells("ColUnitStorageFee").Tag = "-11"
                            .Cells("colTypeSkuStorage").Value = nRow1.Item("Type").ToString
                            .Cells("colTypeSkuStorage").Tag = nRow1.Item("Type_Index").ToString
                            .Cells("ColUnitStorageFee_Package").Value = cboUnitStorageFee.Text.ToString
                            .Cells("ColUnitStorageFee_Package").Tag = cboUnitStorageFee.SelectedValue.ToString
                            .Cells("colMiniMumRateStorageFee").Value = dblMinimumRate ' ค่าต่ำสุด
                            .Cells("col_ServiceChargeGroupStorageFee").Value = Me.cboServiceChargeGroup.Text
                            .Cells("col_ServiceChargeGroupStorageFee").Tag = Me.cboServiceChargeGroup.SelectedValue
                            .Cells("col_StorageDay").Value = Me.txtStorageDay.Text
                            .Cells("col_FreeDay").Value = Me.txtFreeDay.Text
                        End With
                    Next
                End If

            Else
                '-----------------------------------------------------------------
                If CheckEndRate = True Then
                    '- ** กรณีตั้งแต่ QTY เท่ากับ 0 ขึ้นไป จะ Fix ไว้ ไม่สามารถระบุ Begin ให้เริ่มที่ 0 ได้
                    W_MSG_Information_ByIndex(300013)
                    Exit Sub
                End If
                '--------------------------------------------------------------------------------
                If ChkRateStorageFee.Checked = True Then
                    If txtQtyEndStorageFee.Text = "" Or txtQtyBeginStorageFee.Text = "" Then
                        '- กรอกจำนวน เริ่มต้น และสิ้นสุด ให้ถูกต้อง
                        W_MSG_Information_ByIndex(300011)
                        Exit Sub
                    End If
                End If

                ' A closed range needs its end above its begin. For example, 10 to 10 and 10 to 5
                ' are both rejected.
                If ChkRateStorageFee.Checked = False Then
                    '* ระบบตรวจสอบค่า เริ่มต้น และสิ้นสุด
                    If Convert.ToDouble(txtQtyEndStorageFee.Text.ToString) < Convert.ToDouble(txtQtyBeginStorageFee.Text.ToString) Or _
                       txtQtyEndStorageFee.Text = "" Or txtQtyEndStorageFee.Text = txtQtyBeginStorageFee.Text Then
                        '- กรอกจำนวน เริ่มต้น และสิ้นสุด ให้ถูกต้อง
                        W_MSG_Information_ByIndex(300011)
                        Exit Sub
                    End If
                Else
                    ' Only open-ended tiers after the first are checked for continuity: the begin
                    ' must equal Max + 1. For example, if the previous tier ended at 100, the
                    ' begin must be 101.
                    If grdStorageFee.RowCount = 0 Then
                    Else
                        If CDbl(txtQtyBeginStorageFee.Text) <> Max + 1 Then
                            '- พิมพ์จำนวน เริ่มต้น ไม่ถูกต้อง เพราะระบบได้คำนวน จำนวน เริ่มต้น โดยอัตโนมัติ โดยระบบจะให้กรอกจำนวนสูงสุด + 1
                            W_MSG_Information_ByIndex(300011)
                            Exit Sub
                        End If
                    End If

                End If
                Dim dblMinimumRate As Double = CDbl(Me.txtMinimumRate_StorageFree.Text)
                grdStorageFee.Rows.Add()
                Dim iRowIndex As Integer = grdStorageFee.Rows.Count - 1
                With grdStorageFee.Rows(iRowIndex)
                    .Cells("col_StorageChargeGroup_Id").Value = intType_ID
                    .Cells("ColRateStorageFee").Value = txtRateStorageFee.Text.ToString          '* Rate Fee 
                    ' CheckRate keeps the rate of the last tier added.
                    CheckRate = Convert.ToDouble(txtRateStorageFee.Text)
                    .Cells("ColNumBeginStorageFee").Value = txtQtyBeginStorageFee.Text.ToString  '* Qty Begin 
                    .Cells("ColNumEndStorageFee").Value = txtQtyEndStorageFee.Text.ToString      '* Qty End
                    ' An open-ended row shows "=>" in its end column and sets CheckEndRate, which
                    ' blocks any later tier add.
                    If ChkRateStorageFee.Checked = True Then
                        CheckEndRate = True
                        .Cells("ColNumEndStorageFee").Value = "=>"
                    Else
                        CheckEndRate = False
                    End If
                    .Cells("ColUnitStorageFee").Value = cboUnitStorageFee.Text.ToString  '* Unit Fee 
                    .Cells("ColUnitStorageFee").Tag = cboUnitStorageFee.SelectedValue.ToString
                    .Cells("colMiniMumRateStorageFee").Value = dblMinimumRate ' ค่าต่ำสุด
                    ' Max takes the typed end value, and the begin box is pre-filled with Max + 1
                    ' through CalculateBegin; for example, an end of 100 gives a begin of 101. For
                    ' an open-ended tier the begin box is set to Max itself instead.
                    Max = Convert.ToDouble(txtQtyEndStorageFee.Text.ToString)
                    Dim Begin As String = CalculateBegin(Max)
                    txtQtyBeginStorageFee.Text = Begin
                    If ChkRateStorageFee.Checked = True Then
                        txtQtyBeginStorageFee.Text = Max
                    End If
                    .Cells("col_ServiceChargeGroupStorageFee").Value = Me.cboServiceChargeGroup.Text
                    .Cells("col_ServiceChargeGroupStorageFee").Tag = Me.cboServiceChargeGroup.SelectedValue
                    .Cells("col_StorageDay").Value = Me.txtStorageDay.Text
                    .Cells("col_FreeDay").Value = Me.txtFreeDay.Text
                    ' After a tier row is added, the unit combo is locked so that later tiers
                    ' share the same unit. Package rows leave the combo enabled.
                    cboUnitStorageFee.Enabled = False
                End With
            End If
            ' Saving is enabled after any add that passes validation, including a package pick
            ' that returned no items.
            btnSaveStorageCharge.Enabled = True
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the start of the next tier as dblMax + 1. The Catch only rethrows the error.
    ''' </summary>
    Function CalculateBegin(ByVal dblMax As Double) As Double
        Try
            Return dblMax + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' When the invoice config asks for it, a password popup must succeed before anything happens.
    ''' After a Yes to the confirmation, the current location's charge is deleted for this customer
    ''' and its grid row is removed.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim objfrmPassword As New PopupEnterPassword
                objfrmPassword.ShowDialog()
                objfrmPassword.Dispose()
                If objfrmPassword.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            ' An empty grid returns here, before the confirmation and before CheckLocation runs.
            If Me.grdLocation.Rows.Count = 0 Then Exit Sub
            If W_MSG_Confirm_ByIndex("5") = DialogResult.Yes Then
                Dim objSeviceStorageCharge As New SeviceStorageCharge
                objSeviceStorageCharge.DELETE_LOCATIONCHARGE(Me._Customer_Index, grdLocation.CurrentRow.Cells("Co_Location_Index").Value.ToString, "")
                grdLocation.Rows.RemoveAt(Me.grdLocation.CurrentRow.Index)
            End If
            ' This runs whether or not the user confirmed, and it unticks the rental-location box
            ' once no location rows remain.
            CheckLocation()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps chkRentalLocation unticked whenever grdLocation has no rows; it never ticks the box.
    ''' </summary>
    Private Sub CheckLocation()
        If Not Me.grdLocation.Rows.Count > 0 Then
            Me.chkRentalLocation.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Requires a group, a remark and a numeric amount. SaveTypeFix then decides whether the record
    ''' is inserted or updated.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_MSG_Information("กรุณาตรวจสอบ  : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If

            If txtRemark.Text = "" Then
                W_MSG_Information("กรุณาตรวจสอบ : " & Label6.Text)
                Exit Sub
            End If

            If IsNumeric(txtFixAmountRate.Text) = False Then
                W_MSG_Information("กรุณาตรวจสอบ : " & Label5.Text)
                Exit Sub
            End If
            Dim objDat As New SeviceStorageCharge
            Dim objFixAmount As New svar_Handling
            Dim LstFixamont As New List(Of svar_Handling)


            objFixAmount = New svar_Handling
            ' An update takes its keys from the selected grdFixAmount row. An insert gets a new
            ' Handling_Index from Sy_AutoNumber, takes the group, service and currency from the
            ' combos, and leaves ProductType_Index blank.
            If SaveTypeFix = 1 Then
                'update
                objFixAmount.Handling_Index = grdFixAmount.CurrentRow.Cells("ColHandling_Index").Value
                objFixAmount.ServiceChargeGroup_Index = grdFixAmount.CurrentRow.Cells("col_ServiceChargeGroup_Index_Fix").Value
                objFixAmount.ServiceCharge_Index = grdFixAmount.CurrentRow.Cells("Col_SvIndex").Value
                objFixAmount.Currency_Index = grdFixAmount.CurrentRow.Cells("col_currencyindex").Value
                objFixAmount.ProductType_Index = grdFixAmount.CurrentRow.Cells("col_ProductType_Index").Value
            Else
                'insert
                Dim autoNumber As New Sy_AutoNumber
                objFixAmount.Handling_Index = autoNumber.getSys_Value("Handling_Index")
                objFixAmount.ServiceChargeGroup_Index = Me.cboServiceChargeGroup.SelectedValue
                objFixAmount.ServiceCharge_Index = Me.cboServiceCharge.SelectedValue
                objFixAmount.Currency_Index = Me.cboCurrency.SelectedValue
                objFixAmount.ProductType_Index = ""
            End If

            ' The remaining fields are blanked or zeroed, so the record carries only customer,
            ' group, service, currency, amount and remark.
            objFixAmount.StorageFee_Index = ""
            objFixAmount.Customer_Index = _Customer_Index
            objFixAmount.DocumentType_Index = ""
            objFixAmount.ServiceFee_Unit_Index = 8
            objFixAmount.Process_id = 0
            ' Rate and Minimumrate both take the entered amount, so the minimum always equals the
            ' fixed charge.
            objFixAmount.Rate = CDbl(txtFixAmountRate.Text)
            objFixAmount.Minimumrate = CDbl(txtFixAmountRate.Text)
            objFixAmount.Description = Me.txtRemark.Text
            objFixAmount.Container_Index = ""
            objFixAmount.VehicleType_Index = ""
            objFixAmount.DocumentRef = ""
            objFixAmount.Str1 = ""
            objFixAmount.Str2 = ""
            objFixAmount.Str3 = ""
            objFixAmount.Str4 = ""
            objFixAmount.Str5 = ""
            objFixAmount.Flo1 = 0
            objFixAmount.Flo2 = 0
            objFixAmount.Flo3 = 0
            objFixAmount.Flo4 = 0
            objFixAmount.Flo5 = 0
            objFixAmount.HandlingType_Index = ""
            objFixAmount.ServiceGroup_Id = 0

            ' The single record is wrapped in a list, because the save and update calls take a
            ' list.
            LstFixamont.Add(objFixAmount)
            If SaveTypeFix = 0 Then
                objDat.SAVEHANDLINGCHARGE(LstFixamont)
            ElseIf SaveTypeFix = 1 Then
                objDat.UPDATEHANDLINGCHARGE(LstFixamont)
            End If
            W_MSG_Information_ByIndex("1")
            ' The grid source is cleared before reloading this customer's fixed amounts for the
            ' selected group. The panel is then hidden.
            Me.grdFixAmount.DataSource = Nothing
            Me.LoadServiceChargeFixAmount(Me._Customer_Index, Me.cboServiceChargeGroup.SelectedValue)
            Me.LoadShowServiceCharge()
            Me.pnlBilling_Round.Visible = False

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the panel in insert mode with the amount set to "0" and the remark empty. A
    ''' service-charge group must be chosen first.
    ''' </summary>
    Private Sub btnAddFixamount_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFixamount.Click
        Try
            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_MSG_Information("กรุณาระบุ : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If
            Me.SaveTypeFix = 0
            Me.pnlBilling_Round.Visible = True
            Me.txtFixAmountRate.Text = "0"
            Me.txtRemark.Text = ""
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After the optional password check, the selected row's amount, remark, service and group are
    ''' copied into the panel, and SaveTypeFix is set to 1 so that Confirm updates that row. An
    ''' empty grid only hides the panel.
    ''' </summary>
    Private Sub btn_editfixamount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_editfixamount.Click
        Try
            If objConfig_Invoice.USE_SERVICECHARGE_PASSWORD_CONFIRM = True Then
                Dim objfrmPassword As New PopupEnterPassword
                objfrmPassword.ShowDialog()
                objfrmPassword.Dispose()
                If objfrmPassword.passwordistrue = False Then
                    Exit Sub
                End If
            End If
            If Me.grdFixAmount.Rows.Count > 0 Then
                txtFixAmountRate.Text = grdFixAmount.CurrentRow.Cells("Col_rateFix").Value.ToString
                txtRemark.Text = Me.grdFixAmount.CurrentRow.Cells("Col_remark").Value.ToString
                txtServiceCharge.Text = Me.grdFixAmount.CurrentRow.Cells("Col_SvName").Value.ToString
                txtServiceChargeGroup.Text = Me.grdFixAmount.CurrentRow.Cells("col_ServiceChargeGroup_desc_Fix").Value.ToString()
                SaveTypeFix = 1
                Me.pnlBilling_Round.Visible = True
            Else
                Me.pnlBilling_Round.Visible = False
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the panel, clears its inputs and resets SaveTypeFix to 0, so the next Confirm after
    ''' an edit is not treated as an update.
    ''' </summary>
    Private Sub btnFIxExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFIxExit.Click
        Try
            Me.pnlBilling_Round.Visible = False
            Me.txtRemark.Text = ""
            Me.txtFixAmountRate.Text = ""
            Me.SaveTypeFix = 0
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
