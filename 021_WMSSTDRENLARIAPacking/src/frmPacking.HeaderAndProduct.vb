' Loads and shows one packing record in a Windows Forms screen: the header with its product and
' service-cost figures, up to three work-time rounds, and the detail grid. On load, the form fills
' its lookup dropdowns, sets the default customer and resets the numeric boxes to zero. It then
' either takes a new packing index from Sy_AutoNumber (SaveType 0) or reads the header, work-time
' and detail data for _Packing_Index (SaveType 1). The customer and product search buttons open
' popups and refill the related fields; choosing a product also reloads the package list, copies
' the SKU's dimensions and enables btnBom. The package list must be bound before its SelectedValue
' is set.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

#Region "SubClass"
    ''' <summary>
    ''' In edit mode this must be set before the form loads, because frmPacking_Load and both
    ''' loaders read _Packing_Index to choose the record.
    ''' </summary>
    Public Property Packing_Index() As String
        Get
            Return _Packing_Index
        End Get
        Set(ByVal Value As String)
            _Packing_Index = Value
        End Set
    End Property
#End Region

#Region "Event"
    ''' <summary>
    ''' Order matters: the lookups are bound before anything selects a value in them, and SetTextBox
    ''' runs before getPackingHeader so stored values replace the zero defaults. Any exception is
    ''' shown through W_Language, and the steps after the failing one are skipped.
    ''' </summary>
    Private Sub frmPacking_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Runs first, so in edit mode the customer from the stored header replaces this
            ' default.
            SetDEFAULT_CUSTOMER_INDEX()
            getDocumentType(7)
            getPackingStatus()
            getItemStatus()
            getCurrency()
            SetTextBox()
            ' A new record starts with both cost-method radio buttons and both group boxes
            ' disabled and cleared; chkServiceRate_CheckedChanged enables the radios later.
            If SaveType = 0 Then
                rbtNum.Enabled = False
                rbtTime.Enabled = False
                gbInOut.Enabled = False
                gbWork.Enabled = False
                rbtNum.Checked = False
                rbtTime.Checked = False
                Dim doc As New Sy_AutoNumber
                ' The value returned for key "Packing_Index" becomes the new record's index, which
                ' the later save path reads through _Packing_Index.
                _Packing_Index = doc.getSys_Value("Packing_Index")
                doc = Nothing
            ElseIf SaveType = 1 Then
                ' Header first, then detail; both ignore their argument's value and read
                ' _Packing_Index directly.
                getPackingHeader(_Packing_Index)
                getPackingDetail(_Packing_Index)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sets each control's caption from rows with "Name" and "txt" columns. Me.Controls finds only
    ''' direct children of the form, so a name that matches no top-level control yields Nothing, and
    ''' setting Text on it throws; that error is rethrown to the caller.
    ''' </summary>
    Public Sub config_txtField(ByVal dtLanguage As DataTable)
        Try
            Dim i As Integer = 0
            For i = 0 To dtLanguage.Rows.Count - 1
                Dim NameControl As String = dtLanguage.Rows(i)("Name").ToString
                Dim txtControl As String = dtLanguage.Rows(i)("txt").ToString
                Me.Controls(NameControl).Text = txtControl
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Sets the defaults for a blank record: product count 1, the quantity type empty, and every
    ''' size, weight, round and total box "0". The total boxes are written twice, with the same
    ''' values.
    ''' </summary>
    Private Sub SetTextBox()
        Try

            txtNumproduct.Text = "1"
            txtValume.Text = "0"
            txtValumeX.Text = "0"
            txtValumeY.Text = "0"
            txtValumeZ.Text = "0"
            txtWeight.Text = "0"
            txtWeightTotal.Text = "0"
            txtTypeQuantity.Text = ""
            txtNumQuantity.Text = "0"
            txtCostperwork.Text = "0"
            txtCostworktotal.Text = "0"
            txtTimework1.Text = "0"
            txtTimework2.Text = "0"
            txtTimework3.Text = "0"
            txtTimetotal.Text = "0"
            txtNumEm1.Text = "0"
            txtNumEm2.Text = "0"
            txtNumEm3.Text = "0"
            txtNumEmtotal.Text = "0"
            txtHperEm1.Text = "0"
            txtHperEm2.Text = "0"
            txtHperEm3.Text = "0"
            txtHperEmtotal.Text = "0"
            txtCosttotal1.Text = "0"
            txtCosttotal2.Text = "0"
            txtCosttotal3.Text = "0"
            txtCosttotal.Text = "0"
            txtTimetotal.Text = "0"
            txtNumEmtotal.Text = "0"
            txtHperEmtotal.Text = "0"
            txtCosttotal.Text = "0"

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#Region "Dropdown List"
    ''' <summary>
    ''' Binds the whole ColUnit grid column to every package returned by an unfiltered search;
    ''' getSKU_Package can later replace single cells with a list filtered by SKU.
    ''' </summary>
    Private Sub getUnit()
        Dim m_Package As New ms_Package(ms_Package.enuOperation_Type.SearchData)
        Dim dtItem As New DataTable
        Try
            m_Package.SearchData_Click("", "")
            dtItem = m_Package.DataTable
            With ColUnit
                .DisplayMember = "Description"
                .ValueMember = "Package_Index"
                .DataSource = dtItem
            End With
        Catch ex As Exception
            Throw ex
        Finally
            m_Package = Nothing
            dtItem = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 when the SKU has packages and -1 when it has none or an error occurs. Errors are
    ''' shown here, not rethrown, so callers only see -1. With an empty Package_Index all of the
    ''' SKU's packages are listed; otherwise getSKU_PackageReceive filters by both indexes.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, _
                                        ByVal Package_Index As String, _
                                        ByVal RowIndex As Integer) As Integer
        Try
            Dim mSKU As New ms_SKU(ms_SKU.enuOperation_Type.SearchData)
            Dim dtSKUpk As New DataTable

            If Package_Index = "" Then
                mSKU.getSKU_Package(Sku_Index)
                dtSKUpk = mSKU.DataTable
            Else
                mSKU.getSKU_PackageReceive(Sku_Index, Package_Index)
                dtSKUpk = mSKU.DataTable
            End If

            If dtSKUpk.Rows.Count > 0 Then

                ' A new combo cell for each row replaces the column-level list, so each row offers
                ' only the packages of its own SKU.
                Dim cboPackage As New DataGridViewComboBoxCell
                cboPackage.DisplayMember = "Package"
                cboPackage.ValueMember = "Package_Index"
                cboPackage.DataSource = dtSKUpk
                grdItem.Rows(RowIndex).Cells("ColUnit") = cboPackage
                Return 1
            Else
                Return -1
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Fills cboDocumentType with the document types for the given process id; the form loads with
    ''' id 7. BeginUpdate/EndUpdate stop the list from redrawing while it is rebound.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim _doc As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SearchData)
        Dim dt As New DataTable
        Try
            _doc.getDocumentType(Process_Id)
            dt = _doc.DataTable

            cboDocumentType.BeginUpdate()
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
            cboDocumentType.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            _doc = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the header status dropdown cboItemStatus to the rows that ms_ItemStatus.getItemStatus
    ''' returns.
    ''' </summary>
    Private Sub getPackingStatus()
        Dim _itemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SearchData)
        Dim dtStatus As New DataTable
        Try
            _itemStatus.getItemStatus()
            dtStatus = _itemStatus.DataTable
            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dtStatus
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _itemStatus = Nothing
            dtStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same query as getPackingStatus, but bound to cbo_ItemStatus so grid rows can show the status
    ''' index stored in each detail line.
    ''' </summary>
    Private Sub getItemStatus()
        Dim m_ItemStatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SearchData)
        Dim dtStatus As New DataTable
        Try
            m_ItemStatus.getItemStatus()
            dtStatus = m_ItemStatus.DataTable
            With cbo_ItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = dtStatus
            End With
        Catch ex As Exception
            Throw ex
        Finally
            m_ItemStatus = Nothing
            dtStatus = Nothing
        End Try
    End Sub
#End Region
#Region "Customer"
    ''' <summary>
    ''' Fills the customer fields from the first row of the configured default; the customer index
    ''' goes in txtCustomer_Id.Tag, which the product popup and saves read. Errors go to a message
    ''' box and are not rethrown, so form loading continues.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim m_custom As New config_CustomSetting
        Dim dtCus As New DataTable
        Try
            m_custom.GetDEFAULT_CUSTOMER_INDEX()
            dtCus = m_custom.DataTable
            If dtCus.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dtCus.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dtCus.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dtCus.Rows(0).Item("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtCus = Nothing
            m_custom = Nothing
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The parameter is overwritten by _Packing_Index, so the field always picks the record. The
    ''' header query runs before the Try, but the Catch would only rethrow anyway, so errors reach
    ''' the caller either way.
    ''' </summary>
    Private Sub getPackingHeader(ByVal Packing_Index As String)
        Dim dtHD As New DataTable
        Dim dt As New DataTable
        Dim _packing As New tb_Packing
        Packing_Index = _Packing_Index
        _packing.getView_Packing_Header(Packing_Index, "")
        dtHD = _packing.DataTable
        Try
            If dtHD.Rows.Count > 0 Then

                ' Every header value is shown as text; empty database values show as empty strings
                ' through ToString.
                txtPacking_No.Text = dtHD.Rows(0).Item("Packing_No").ToString
                cboDocumentType.Text = dtHD.Rows(0).Item("Description").ToString
                txtTime.Text = dtHD.Rows(0).Item("Str1").ToString
                txtCustomer_Id.Text = dtHD.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Id.Tag = dtHD.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Name.Text = dtHD.Rows(0).Item("Customer_Name").ToString
                txtDocref1.Text = dtHD.Rows(0).Item("Ref_No1").ToString
                txtDocref2.Text = dtHD.Rows(0).Item("Ref_No2").ToString
                txtComment.Text = dtHD.Rows(0).Item("comment").ToString
                txtSku_Id.Tag = dtHD.Rows(0).Item("Sku_Index").ToString
                txtSku_Id.Text = dtHD.Rows(0).Item("Sku_Id").ToString
                txtProduct.Text = dtHD.Rows(0).Item("Product_Name_th").ToString
                txtNumproduct.Text = dtHD.Rows(0).Item("Qty_Product").ToString
                txtWeight.Text = dtHD.Rows(0).Item("Weight").ToString
                txtWeightTotal.Text = dtHD.Rows(0).Item("Weight_Sum").ToString
                txtValumeX.Text = dtHD.Rows(0).Item("VolumeX").ToString
                txtValumeY.Text = dtHD.Rows(0).Item("VolumeY").ToString
                txtValumeZ.Text = dtHD.Rows(0).Item("VolumeZ").ToString
                txtValume.Text = dtHD.Rows(0).Item("Volume").ToString
                txtTotalValue.Text = dtHD.Rows(0).Item("Product_Value").ToString
                DtpMfgDate.Text = dtHD.Rows(0).Item("Mfg_Date").ToString
                DtpExpDate.Text = dtHD.Rows(0).Item("Exp_Date").ToString
                txtLot.Text = dtHD.Rows(0).Item("Plot").ToString
                getPackage(dtHD.Rows(0).Item("Sku_Index").ToString)
                cboPackage.SelectedValue = dtHD.Rows(0).Item("Package_Index").ToString
                cboCurrency.SelectedValue = dtHD.Rows(0).Item("Currency_Index").ToString
                cboItemStatus.SelectedValue = dtHD.Rows(0).Item("ItemStatus_Index").ToString

                ' CBool on the text accepts "True"/"False" or numbers such as "1"; an empty or
                ' other non-numeric text throws, and the Catch rethrows it.
                chkServiceRate.Checked = CBool(dtHD.Rows(0).Item("Cost").ToString)
                ' Example: Cost_WorkTotal "120" checks rbtNum, while "" or "0" leaves it
                ' unchanged; "0.00" counts as non-zero because this compares strings.
                If (dtHD.Rows(0).Item("Cost_WorkTotal").ToString = "" Or dtHD.Rows(0).Item("Cost_WorkTotal").ToString = "0") Then
                Else
                    rbtNum.Checked = True
                End If
                txtNumQuantity.Text = dtHD.Rows(0).Item("Qty_Work").ToString
                txtTypeQuantity.Text = dtHD.Rows(0).Item("Type_Work").ToString
                txtCostperwork.Text = dtHD.Rows(0).Item("Cost_PerWork").ToString
                txtCostworktotal.Text = dtHD.Rows(0).Item("Cost_WorkTotal").ToString

                txtTimetotal.Text = dtHD.Rows(0).Item("House_Total").ToString
                txtNumEmtotal.Text = dtHD.Rows(0).Item("Employee_Total").ToString
                txtHperEmtotal.Text = dtHD.Rows(0).Item("House_perEmployee_Total").ToString
                txtCosttotal.Text = dtHD.Rows(0).Item("Cost_Time_Total").ToString
                Dim hasCostWork As Integer
                ' A non-zero Cost_Time_Total checks rbtTime after rbtNum, so when both totals are
                ' set, the time-based option is set last.
                If (dtHD.Rows(0).Item("Cost_Time_Total").ToString = "" OrElse dtHD.Rows(0).Item("Cost_Time_Total").ToString = "0") Then
                    hasCostWork = 0
                Else
                    hasCostWork = 1
                End If
                If (hasCostWork = 1) Then
                    rbtTime.Checked = True
                End If
                ' Without a service rate, the radios checked above are cleared and disabled again.
                ' Example: Cost "False" with Cost_WorkTotal "120" ends with neither option
                ' checked.
                If chkServiceRate.Checked = False Then
                    rbtNum.Enabled = False
                    rbtTime.Enabled = False
                    rbtNum.Checked = False
                    rbtTime.Checked = False
                    gbInOut.Enabled = False
                    gbWork.Enabled = False
                End If

            End If

            ' The work-time rounds are read even when no header row was found; the loop then fills
            ' whatever rounds exist.
            Dim _packing_worktime As New tb_Packing_WorkTime

            Dim Packing_WorkTime_Index As String
            Packing_WorkTime_Index = _Packing_Index
            _packing_worktime.getPacking_WorkTime(Packing_WorkTime_Index)
            dt = _packing_worktime.DataTable
            Dim hasCostTime As Integer
            ' The row-count check comes first, so a missing header gives hasCostTime 0 without
            ' indexing an empty table.
            If (dtHD.Rows.Count = 0 OrElse dtHD.Rows(0).Item("Cost_Time_Total").ToString = "" OrElse dtHD.Rows(0).Item("Cost_Time_Total").ToString = "0") Then
                hasCostTime = 0
            Else
                hasCostTime = 1
            End If
            If (hasCostTime = 1 AndAlso chkServiceRate.Checked) Then
                rbtTime.Checked = True
            End If

            Dim i As Integer = 0
            For i = 0 To dt.Rows.Count - 1
                Dim PW_Index As String = dt.Rows(i).Item("Packing_WorkTime_Index").ToString
                ' The index of every work-time row is collected, whatever its round number,
                ' presumably for later updates.
                ListPW_Index.Add(PW_Index)


                ' Only rounds "1" to "3" map to textbox sets; rows with any other round are
                ' skipped. If two rows share a round, the later row's values stay.
                If dt.Rows(i).Item("Work_Round").ToString = "1" Then
                    txtTimework1.Text = dt.Rows(i).Item("Work_House").ToString
                    txtNumEm1.Text = dt.Rows(i).Item("Employee_num").ToString
                    txtHperEm1.Text = dt.Rows(i).Item("House_perEmployee").ToString
                    txtCosttotal1.Text = dt.Rows(i).Item("ServiceRate").ToString
                End If
                If dt.Rows(i).Item("Work_Round").ToString = "2" Then
                    txtTimework2.Text = dt.Rows(i).Item("Work_House").ToString
                    txtNumEm2.Text = dt.Rows(i).Item("Employee_num").ToString
                    txtHperEm2.Text = dt.Rows(i).Item("House_perEmployee").ToString
                    txtCosttotal2.Text = dt.Rows(i).Item("ServiceRate").ToString
                End If
                If dt.Rows(i).Item("Work_Round").ToString = "3" Then
                    txtTimework3.Text = dt.Rows(i).Item("Work_House").ToString
                    txtNumEm3.Text = dt.Rows(i).Item("Employee_num").ToString
                    txtHperEm3.Text = dt.Rows(i).Item("House_perEmployee").ToString
                    txtCosttotal3.Text = dt.Rows(i).Item("ServiceRate").ToString
                End If
            Next

        Catch ex As Exception
            Throw ex
        Finally
            dtHD = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Appends one grid row per detail record. This relies on the grid having no data rows
    ''' beforehand, so the row added in iteration i sits at index i; the Try covers only the
    ''' filling, not the query.
    ''' </summary>
    Private Sub getPackingDetail(ByVal Packing_Index As String)
        Dim _packing_Routing As New tb_Packing
        Dim dtDT As New DataTable
        Packing_Index = _Packing_Index
        _packing_Routing.getView_Packing_Detail(Packing_Index)
        dtDT = _packing_Routing.DataTable
        grdItem.Update()
        Try
            With grdItem
                Dim i As Integer = 0
                For i = 0 To dtDT.Rows.Count - 1
                    grdItem.Rows.Add()
                    .Rows(i).Cells("ColIndex").Value = dtDT.Rows(i).Item("PackingItem_Index").ToString
                    ' The line number is one-based: the first record gets 1.
                    .Rows(i).Cells("ColDetailNo").Value = i + 1
                    .Rows(i).Cells("ColSKU_Id").Value = dtDT.Rows(i).Item("Sku_Id").ToString
                    .Rows(i).Cells("ColQty").Value = dtDT.Rows(i).Item("Qty").ToString
                    .Rows(i).Cells("cbo_ItemStatus").Value = dtDT.Rows(i).Item("ItemStatus_Index").ToString
                    ' The package index is kept in the cell's Tag, not its Value, so it does not
                    ' have to match an item in the column-level ColUnit list.
                    .Rows(i).Cells("ColUnit").Tag = dtDT.Rows(i).Item("Package_Index").ToString
                    .Rows(i).Cells("ColComment").Value = dtDT.Rows(i).Item("comment").ToString
                Next
            End With
            grdItem.Update()
            grdItem.Refresh()
        Catch ex As Exception
            Throw ex
        Finally
            dtDT = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Checking only enables the two radio buttons; the group boxes are left as they are.
    ''' Unchecking clears and disables both radios and both group boxes. Setting Checked to False
    ''' while it is already False raises no second CheckedChanged.
    ''' </summary>
    Private Sub chkServiceRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServiceRate.CheckedChanged
        Try
            If chkServiceRate.Checked = True Then
                rbtNum.Enabled = True
                rbtTime.Enabled = True
            Else
                chkServiceRate.Checked = False
                rbtNum.Checked = False
                rbtTime.Checked = False
                rbtNum.Enabled = False
                rbtTime.Enabled = False
                gbInOut.Enabled = False
                gbWork.Enabled = False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "Search Button"
    ''' <summary>
    ''' The popup is modal, so Customer_Index is read after the user closes it. An empty index
    ''' clears all three customer fields.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim obj As New frmCustmer_Popup()
            obj.ShowDialog()
            Dim objIndex As String = ""
            objIndex = obj.Customer_Index
            If objIndex <> "" Then
                txtCustomer_Id.Tag = objIndex
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
            ' Also clears the Tag when getCustomer found the customer but with a blank id or name,
            ' so a half-filled customer is never kept.
            If txtCustomer_Id.Text = "" Or txtCustomer_Name.Text = "" Then
                txtCustomer_Id.Tag = ""
            End If
            obj.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the customer by the index held in txtCustomer_Id.Tag and fills the id and name, or
    ''' clears all three fields when no row matches. A Nothing Tag throws on ToString, and the error
    ''' is rethrown.
    ''' </summary>
    Private Sub getCustomer()
        Dim mCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SearchData)
        Dim dtCustomer As New DataTable
        Try
            mCustomer.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            dtCustomer = mCustomer.DataTable
            If dtCustomer.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dtCustomer.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dtCustomer.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dtCustomer.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            mCustomer = Nothing
            dtCustomer = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The popup is filtered by the current customer index. Its properties are still read after
    ''' Close because the form object stays alive.
    ''' </summary>
    Private Sub SearchProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchProduct.Click
        Try
            Dim frm As frmProductPacking_Popup
            frm = New frmProductPacking_Popup(frmProductPacking_Popup.enuOperation_Type.ADDNEW, CStr(txtCustomer_Id.Tag))
            frm.ShowDialog()
            frm.Close()
            txtSku_Id.Text = frm.Sku_ID
            txtSku_Id.Tag = frm.Sku_Index
            txtProduct.Text = frm.Sku_Des_eng
            ' The package list is loaded only when the popup returned an index; that call also
            ' replaces cboPackage's items.
            If Not txtSku_Id.Tag Is Nothing Then
                getPackage(frm.Sku_Index)
            End If


            Dim m_sku As New ms_SKU(ms_SKU.enuOperation_Type.SearchData)
            Dim data As New DataTable
            Dim PackingIndex As String = ""
            ' SKU details are looked up by the visible Sku_Id text, not by the index in the Tag.
            m_sku.getSKU_Detail(txtSku_Id.Text.ToString)
            data = m_sku.DataTable
            If data.Rows.Count > 0 Then
                ' Each value is copied only when non-empty, so a blank database field keeps the
                ' box's previous value or its zero default.
                If data.Rows(0).Item("Unit_Width").ToString <> "" Then txtValumeX.Text = data.Rows(0).Item("Unit_Width").ToString
                If data.Rows(0).Item("Unit_Length").ToString <> "" Then txtValumeY.Text = data.Rows(0).Item("Unit_Length").ToString
                If data.Rows(0).Item("Unit_Height").ToString <> "" Then txtValumeZ.Text = data.Rows(0).Item("Unit_Height").ToString
                If data.Rows(0).Item("Unit_Volume").ToString <> "" Then txtValume.Text = data.Rows(0).Item("Unit_Volume").ToString
                If data.Rows(0).Item("UnitWeight").ToString <> "" Then txtWeight.Text = data.Rows(0).Item("UnitWeight").ToString
                ' The SKU's default package is selected only after getPackage has bound the list
                ' for this SKU.
                If data.Rows(0).Item("Package_Index").ToString <> "" Then cboPackage.SelectedValue = data.Rows(0).Item("Package_Index").ToString
            End If

            Dim _packingBom As New tb_PackingBom
            Dim isPacking As Boolean
            ' btnBom is enabled only when tb_PackingBom holds an entry for this SKU index. If the
            ' popup returned no index, the Tag is Nothing, ToString throws, and the Catch shows
            ' the error.
            isPacking = _packingBom.isExistID(txtSku_Id.Tag.ToString)
            If isPacking = True Then
                btnBom.Enabled = True
            Else
                btnBom.Enabled = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboPackage to the packages of one SKU, showing "Package" and keeping "Package_Index"
    ''' as the value that callers set through SelectedValue.
    ''' </summary>
    Private Sub getPackage(ByVal SKU_Index As String)
        Dim m_Package As New ms_SKU(ms_SKU.enuOperation_Type.SearchData)
        Dim data As New DataTable
        Try
            m_Package.getSKU_Package(SKU_Index)
            data = m_Package.DataTable
            With cboPackage
                .DisplayMember = "Package"
                .ValueMember = "Package_Index"
                .DataSource = data
            End With
            cboPackage.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            m_Package = Nothing
            data = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the product by the index in txtSku_Id.Tag and fills the id and Thai product name.
    ''' When no row matches, it clears all three product fields so the Tag and the text stay
    ''' consistent.
    ''' </summary>
    Private Sub getProduct()
        Dim mProduct As New ms_SKU(ms_SKU.enuOperation_Type.SearchData)
        Dim dtProduct As New DataTable
        Try
            mProduct.getPopup_Product(txtSku_Id.Tag.ToString)
            dtProduct = mProduct.DataTable
            If dtProduct.Rows.Count > 0 Then
                txtSku_Id.Tag = dtProduct.Rows(0).Item("Sku_Index").ToString
                txtSku_Id.Text = dtProduct.Rows(0).Item("Sku_Id").ToString
                txtProduct.Text = dtProduct.Rows(0).Item("Product_Name_th").ToString
            Else
                txtSku_Id.Tag = ""
                txtSku_Id.Text = ""
                txtProduct.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            mProduct = Nothing
            dtProduct = Nothing
        End Try
    End Sub
#End Region
#End Region

End Class
