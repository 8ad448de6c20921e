' Fills this form's lookup lists from the data-layer objects and loads a customer's handling,
' fixed-amount and service-list grids. It also wires the radio buttons, check boxes and numeric
' text boxes that switch parts of the storage-fee and handling inputs on and off. The Load handler
' sets the order: it first resolves the default customer into _Customer_Index, then applies the
' invoice-config flags and binds every combo box. Only when a customer was found does it fill the
' service list and the storage fees. Most loaders follow one pattern: run a query on a data-layer
' object, read its DataTable, and bind that table to a control through DisplayMember and
' ValueMember. Errors from loaders are rethrown to the caller, and the Load handler and the
' storage-rate check box show them as a message.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports BelvaLia_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_CONFIGURATION


Partial Public Class frmServiceCharge_Config
    Inherits Form

    ''' <summary>
    ''' Binds the storage SKU-type combo to the handling-type charge list from the service-charge
    ''' object, showing Type and using Type_Index as the value.
    ''' </summary>
    Private Sub getSkuType_Storage()
        Try
            Dim dtbDataSource As New DataTable
            Dim objservice_Charge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.Others)
            objservice_Charge.getHandlingType_Charge()
            dtbDataSource = objservice_Charge.GetDataTable
            With cboSkuType_Storage
                .DisplayMember = "Type"
                .ValueMember = "Type_Index"
                .DataSource = dtbDataSource
            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Gives the grid unit column and five unit combos the same group "1" unit list, then adds an
    ''' extra M2 row to the contractors combo only.
    ''' </summary>
    Private Sub getCboUnitFee()
        Try
            ' The grid column gets the plain list, with no N/A row.
            getCboUnitFeeDatagrid(cbo_Str1)

            ' Each call below runs its own query, so every combo owns a separate table and gets
            ' its own N/A row at the top.
            setComboBoxUnitFee(cboUnitFee)
            setComboBoxUnitFee(cboUnitStorageFee)
            setComboBoxUnitFee(cboUnitOverStorageFee)
            setComboBoxUnitFee(cboUnitOverStorageChargeFee)
            setComboBoxUnitFee(cboUnitContractors)

            'กรณีเป็นค่าเริ่มต้น
            Dim dtbDataSource As New DataTable
            ' This is the same table that setComboBoxUnitFee bound. Clearing its local variable in
            ' that method does not unbind it, so the M2 row goes into the table the combo already
            ' shows.
            dtbDataSource = cboUnitContractors.DataSource

            Dim drowNew As DataRow
            drowNew = dtbDataSource.NewRow
            drowNew("Description") = "M2"
            drowNew("ServiceFee_Unit_Index") = "10"
            ' Rows.Add appends, so for a list of N/A plus three units the M2 row lands at position
            ' 4.
            dtbDataSource.Rows.Add(drowNew)
            With cboUnitContractors
                .DataSource = dtbDataSource
                .DisplayMember = "Description"
                .ValueMember = "ServiceFee_Unit_Index"

            End With
            ' Selecting by value picks the M2 row just added, so the contractors unit defaults to
            ' M2 instead of N/A.
            cboUnitContractors.SelectedValue = "10"
        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Fills a grid combo column rather than a ComboBox, with the same group "1" unit list but
    ''' without a placeholder row.
    ''' </summary>
    Private Sub getCboUnitFeeDatagrid(ByVal pcboUnitFee As DataGridViewComboBoxColumn)
        Dim objUnit As New svms_ServiceFee_Unit(svms_ServiceFee_Unit.enuOperation_Type.Others)
        Dim dtbTypeData As New DataTable

        Try
            objUnit.SelectUnitbyGroup("1")  'จุดเด่น
            dtbTypeData = objUnit.DataTable

            With pcboUnitFee
                .DisplayMember = "Description"
                .ValueMember = "ServiceFee_Unit_Index"
                .DataSource = dtbTypeData
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing these locals only drops this method's references. The column keeps its
            ' bound table.
            objUnit = Nothing
            dtbTypeData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds one unit combo to a fresh group "1" unit table that has an N/A row inserted at index
    ''' 0. Because of that row, SelectedIndex 0 means no unit was chosen.
    ''' </summary>
    Private Sub setComboBoxUnitFee(ByVal pcboUnitFee As ComboBox)
        Dim objUnit As New svms_ServiceFee_Unit(svms_ServiceFee_Unit.enuOperation_Type.Others)

        Dim dtbTypeData As New DataTable
        Try
            objUnit.SelectUnitbyGroup("1")  'จุดเด่น
            dtbTypeData = objUnit.DataTable

            Dim drowNew As DataRow
            drowNew = dtbTypeData.NewRow
            ' "-11" is the value the N/A placeholder carries. Code that reads SelectedValue gets
            ' this string when nothing was picked.
            drowNew("ServiceFee_Unit_Index") = "-11"
            drowNew("Description") = "N/A"
            dtbTypeData.Rows.InsertAt(drowNew, 0)

            With pcboUnitFee
                .DisplayMember = "Description"
                .ValueMember = "ServiceFee_Unit_Index"
                ' DisplayMember and ValueMember are set before DataSource, so the list binds once
                ' with its final members.
                .DataSource = dtbTypeData
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objUnit = Nothing
            dtbTypeData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the container-size combo from every container record. The old binding is cleared
    ''' first so the new table replaces it.
    ''' </summary>
    Private Sub getCboCtnrSize()
        Dim objCtnrSize As New ms_Container(ms_Container.enuOperation_Type.Others)
        Dim dtbData As New DataTable
        Try
            cboCtnrSize.DataSource = Nothing
            objCtnrSize.GetAllAsDataTable()
            dtbData = objCtnrSize.DataTable

            cboCtnrSize.DisplayMember = "Description"
            cboCtnrSize.ValueMember = "Container_Index"
            cboCtnrSize.DataSource = dtbData

        Catch ex As Exception
            Throw ex
        Finally
            objCtnrSize = Nothing
            dtbData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the truck-type combo from the vehicle-type search with empty criteria, which rebinds
    ''' the combo to whatever that search returns.
    ''' </summary>
    Private Sub getCboTruckType()
        Dim objTruck As New ms_VehicleType(ms_VehicleType.enuOperation_Type.Others)
        Dim dtbData As New DataTable
        Try
            cboTruckType.DataSource = Nothing
            objTruck.SearchData_Click("", "")
            dtbData = objTruck.DataTable

            cboTruckType.DisplayMember = "Description"
            cboTruckType.ValueMember = "VehicleType_Index"
            cboTruckType.DataSource = dtbData

        Catch ex As Exception
            Throw ex
        Finally
            objTruck = Nothing
            dtbData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the document-type combo to the types returned for the given process id. The list
    ''' changes whenever the caller passes a different process.
    ''' </summary>
    Private Sub getCboDocumentType(ByVal Process_Id As Integer)
        Dim objdoctype As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Others)
        Dim dtbDocType As New DataTable
        Try
            objdoctype.getDocumentType(Process_Id)
            dtbDocType = objdoctype.DataTable

            With CboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dtbDocType
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objdoctype = Nothing
            dtbDocType = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the currency combo to every currency record. BeginUpdate and EndUpdate hold off
    ''' repainting while the source changes.
    ''' </summary>
    Private Sub getCboCurrency()
        Dim objCurrency As New svms_Currency
        Dim dtbData As New DataTable
        Try
            objCurrency.GetAllAsDataTable()
            dtbData = objCurrency.DataTable
            cboCurrency.BeginUpdate()
            With cboCurrency
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dtbData
            End With
            cboCurrency.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            objCurrency = Nothing
            dtbData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the process combo to Process_Name and Process_Id. Its SelectedValue is the process id
    ''' that the document-type and document-ref loaders take.
    ''' </summary>
    Private Sub getCboProcess()
        Dim objProcess As New ms_Process_Memo()
        Dim dtbData As New DataTable
        Try
            objProcess.getCboProcess()
            dtbData = objProcess.DataTable

            With cboProcess
                .DisplayMember = "Process_Name"
                .ValueMember = "Process_Id"
                .DataSource = dtbData
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objProcess = Nothing
            dtbData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the service-charge combo from an unfiltered search. Its SelectedValue later filters
    ''' the service-charge group list.
    ''' </summary>
    Private Sub getCboServiceCharge()
        Dim objServiceCharge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.Others)
        Dim dtbData As New DataTable
        Try
            objServiceCharge.SearchData_Click("", "")
            dtbData = objServiceCharge.DataTable
            cboServiceCharge.BeginUpdate()
            With cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = dtbData
            End With
            cboServiceCharge.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            objServiceCharge = Nothing
            dtbData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the document-ref combo for a process and puts an N/A row with ref "-11" first.
    ''' LoadServiceCharge resets this combo to index 0, which is that N/A row.
    ''' </summary>
    Private Sub getCboDocumentRef(ByVal process_id As Integer)
        Dim objdocref As New ms_Process_Memo
        Dim dtbDocref As New DataTable
        Try
            objdocref.getCboDocumentRef(process_id)
            dtbDocref = objdocref.DataTable

            Dim drowNew As DataRow

            drowNew = dtbDocref.NewRow
            drowNew("ref") = "-11"
            drowNew("Description") = "N/A"
            dtbDocref.Rows.InsertAt(drowNew, 0)

            With cboDocumentRef
                .DisplayMember = "description"
                .ValueMember = "ref"
                .DataSource = dtbDocref
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objdocref = Nothing
            dtbDocref = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Loads the groups for the current customer and the selected service charge. It then copies
    ''' the first group's active flag into chkActiveGroup and mirrors the shown group text into
    ''' txtServiceChargeGroup. When no group comes back, the check box keeps its old state.
    ''' </summary>
    Public Sub getCboServiceChargeGroup()
        Dim objsChargeGroup As svar_ServiceChargeGroup
        Try
            objsChargeGroup = New svar_ServiceChargeGroup
            objsChargeGroup.SearchData_Click(_Customer_Index, cboServiceCharge.SelectedValue, "")

            With cboServiceChargeGroup
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = objsChargeGroup.DataTable
            End With
            If objsChargeGroup.DataTable.Rows.Count > 0 Then
                ' Only row 0 is read, so when several groups come back the flag shown belongs to
                ' whichever row the query returns first.
                chkActiveGroup.Checked = objsChargeGroup.DataTable.Rows(0)("IsActiveGroup")
            End If
            txtServiceChargeGroup.Text = cboServiceChargeGroup.Text
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Checking the unit option unchecks the container, doc-ref and truck options, so unit-based
    ''' pricing is never combined with the others.
    ''' </summary>
    Private Sub rdUnit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdUnit.CheckedChanged
        If rdUnit.Checked = True Then
            rdCtnr.Checked = False
            rdDocRef.Checked = False
            rdTruck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Truck, container and doc-ref only uncheck the unit option when checked, so these three can
    ''' be on together.
    ''' </summary>
    Private Sub rdTruck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdTruck.CheckedChanged
        If rdTruck.Checked = True Then
            rdUnit.Checked = False
        Else
            ' Unchecking the truck option puts the truck-type combo back to this fixed value.
            cboTruckType.SelectedValue = "0010000000000"
        End If
    End Sub

    Private Sub rdCtnr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdCtnr.CheckedChanged
        If rdCtnr.Checked = True Then
            rdUnit.Checked = False
        Else
            ' The container combo is reset to the same fixed value when its option is unchecked.
            cboCtnrSize.SelectedValue = "0010000000000"
        End If
    End Sub

    Private Sub rdDocRef_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdDocRef.CheckedChanged
        If rdDocRef.Checked = True Then
            rdUnit.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The SKU grid and its add, delete and clear buttons follow the check box, so SKU rows can
    ''' only be edited while it is ticked.
    ''' </summary>
    Private Sub chkSku_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSku.CheckedChanged
        grdProduct.Enabled = chkSku.Checked
        btnAddSku.Enabled = chkSku.Checked
        btnDelSku.Enabled = chkSku.Checked
        btnClearSku.Enabled = chkSku.Checked
    End Sub

    ''' <summary>
    ''' Switches storage pricing between the range mode and the per-package mode. When checked it
    ''' shows the begin and end range columns and the rate check box. When unchecked it shows the
    ''' package-unit column, the SKU-type combo and column, and the delete button.
    ''' </summary>
    Private Sub rdFee_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdFee.CheckedChanged
        ColNumBeginStorageFee.Visible = rdFee.Checked
        ColNumEndStorageFee.Visible = rdFee.Checked
        ChkRateStorageFee.Enabled = rdFee.Checked
        txtQtyBeginStorageFee.Enabled = rdFee.Checked
        ColUnitStorageFee_Package.Visible = Not rdFee.Checked
        btnDeleteStorageCharge.Enabled = Not rdFee.Checked
        cboSkuType_Storage.Visible = Not rdFee.Checked
        colTypeSkuStorage.Visible = Not rdFee.Checked
        If rdFee.Checked = True Then
            ' Only the checked path resets StorageFee to 0. Unchecking leaves the value as it is.
            StorageFee = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets where the next storage-fee range starts, based on the last row in grdStorageFee and the
    ''' CheckEndRate flag. When checked it hides the end box and shows the "up" label, so the new
    ''' rate has no upper bound. When unchecked it restores the begin-to-end layout. The begin box
    ''' is made read-only in every path, so users cannot type a start value.
    ''' </summary>
    Private Sub ChkRateStorageFee_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRateStorageFee.CheckedChanged
        Try
            If ChkRateStorageFee.Checked = True Then
                lblUpStorageFee.Visible = True
                LbTo1.Visible = False
                txtQtyEndStorageFee.Visible = False
                If txtQtyBeginStorageFee.Text = "0" Then
                    txtQtyBeginStorageFee.ReadOnly = True
                    ' This only writes "0" into a box that already holds "0", so the text is
                    ' unchanged.
                    If cboUnitStorageFee.SelectedValue = "1" Then
                        txtQtyBeginStorageFee.Text = "0"
                    End If
                Else
                    txtQtyBeginStorageFee.ReadOnly = True
                End If
                ' When the last row has a numeric end, the new start is that end plus one. For
                ' example, a last end of 100 gives a start of "101".
                If grdStorageFee.Rows.Count >= 1 And CheckEndRate = False Then
                    If IsNumeric((grdStorageFee.Rows(grdStorageFee.Rows.Count - 1).Cells("ColNumEndStorageFee").Value)) = True Then
                        txtQtyBeginStorageFee.Text = (CDbl(grdStorageFee.Rows(grdStorageFee.Rows.Count - 1).Cells("ColNumEndStorageFee").Value.ToString)) + 1
                    End If
                End If
                ' When CheckEndRate is set and rows exist, the start goes back to "0", whatever
                ' the last row holds.
                If grdStorageFee.Rows.Count >= 1 And CheckEndRate = True Then
                    txtQtyBeginStorageFee.Text = "0"
                End If
            Else
                If grdStorageFee.Rows.Count >= 1 And CheckEndRate = False Then
                    If IsNumeric((grdStorageFee.Rows(grdStorageFee.Rows.Count - 1).Cells("ColNumEndStorageFee").Value)) = True Then
                        ' The last row's end is kept in Max and passed to CalculateBegin, whose
                        ' result becomes the start of the bounded range.
                        Max = System.Convert.ToDouble(grdStorageFee.Rows(grdStorageFee.Rows.Count - 1).Cells("ColNumEndStorageFee").Value.ToString)
                        Dim str As String = CalculateBegin(Max)
                        txtQtyBeginStorageFee.Text = str
                    End If
                End If
                If grdStorageFee.Rows.Count >= 1 And CheckEndRate = True Then
                    txtQtyBeginStorageFee.Text = "0"
                ElseIf grdStorageFee.Rows.Count < 1 OrElse Not IsNumeric(grdStorageFee.Rows(grdStorageFee.Rows.Count - 1).Cells("ColNumEndStorageFee").Value) Then
                    ' Both branches set "0", so an empty grid or a non-numeric last end always
                    ' starts the range at zero, whatever the unit.
                    Select Case cboUnitStorageFee.SelectedValue
                        Case Is = "1", "9"
                            txtQtyBeginStorageFee.Text = "0"
                        Case Else
                            txtQtyBeginStorageFee.Text = "0"
                    End Select
                End If
                lblUpStorageFee.Visible = False
                LbTo1.Visible = True
                txtQtyBeginStorageFee.ReadOnly = True
                txtQtyEndStorageFee.Visible = True
            End If
        Catch ex As Exception
            ' Errors are shown here rather than rethrown, because this runs as an event handler.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the customer whose index is in _Customer_Index and copies its index, id and name
    ''' into the field and text boxes. If no row is found, all three are cleared, so a stale index
    ''' does not stay behind.
    ''' </summary>
    Private Sub getCustomer()
        Dim objCust As New ms_Customer(ms_Customer.enuOperation_Type.Others)
        Dim dtbdata As New DataTable
        Try
            objCust.getPopup_Customer("Customer_Index", _Customer_Index)
            dtbdata = objCust.DataTable
            If dtbdata.Rows.Count > 0 Then
                _Customer_Index = dtbdata.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dtbdata.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dtbdata.Rows(0).Item("Customer_Name").ToString
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objCust = Nothing
            dtbdata = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Resets the handling inputs and loads every handling row of the customer and group except
    ''' those with unit 8. LoadServiceChargeFixAmount loads those rows into their own grid. Active
    ''' rows come first because of the IsActive DESC ordering.
    ''' </summary>
    Private Sub LoadServiceCharge(ByVal pstrCustomer_Index As String, ByVal pstrServiceChargeGroup_index As String)
        Try
            ' Saving stays off after a reload until something else enables it.
            btnSaveHandling.Enabled = False
            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                ' Without a selected group, the filter matches group index "" rather than the
                ' value the caller passed.
                pstrServiceChargeGroup_index = ""
            End If
            txtMinimumrate.Text = "0"
            txtRate.Text = "0"
            If cboUnitFee.Items.Count > 0 Then
                cboUnitFee.SelectedIndex = 0
            End If
            If cboCtnrSize.Items.Count > 0 Then
                cboCtnrSize.SelectedIndex = 0
            End If
            If cboDocumentRef.Items.Count > 0 Then
                cboDocumentRef.SelectedIndex = 0
            End If
            Dim obj As New svar_Handling
            Dim dtb As New DataTable
            Dim strWhere As String = ""
            ' Single quotes are doubled before they go into the literal, so a value such as O'Neil
            ' becomes O''Neil. The clause starts with " and", so the query it is appended to must
            ' already have a WHERE.
            strWhere &= " and ServiceChargeGroup_index ='" & Replace(pstrServiceChargeGroup_index, "'", "''") & "'"
            strWhere &= " and Customer_index ='" & Replace(pstrCustomer_Index, "'", "''") & "'"
            strWhere &= " and ServiceFee_Unit_Index <>  8 "
            strWhere &= " Order By IsActive DESC "
            obj.getServiceHandling(strWhere)
            dtb = obj.DataTable
            grdServiceCharge.DataSource = dtb
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads only the unit 8 rows of the customer and group into the fixed-amount grid. It also
    ''' records whether the next save updates (1) or inserts (0).
    ''' </summary>
    Private Sub LoadServiceChargeFixAmount(ByVal pstrCustomer_Index As String, ByVal pstrServiceChargeGroup_index As String)
        Try
            Dim obj As New svar_Handling
            Dim dtb As New DataTable
            ' The guard tests the _Customer_Index field, not the parameter, so a call with no
            ' current customer does nothing, not even clearing the grid.
            If _Customer_Index <> "" Then
                Dim strWhere As String = ""
                strWhere &= " and ServiceChargeGroup_index ='" & Replace(pstrServiceChargeGroup_index, "'", "''") & "'"
                strWhere &= " and Customer_index ='" & Replace(pstrCustomer_Index, "'", "''") & "'"
                strWhere &= " and ServiceFee_Unit_Index =  8 "                  ' Get for Fix amount

                obj.getServiceHandling(strWhere)
                dtb = obj.DataTable

                If dtb.Rows.Count > 0 Then
                    ' Rows already exist, so the next save of the fixed amount updates them.
                    SaveTypeFix = 1
                    btnAddFixamount.Enabled = True
                Else
                    btnAddFixamount.Enabled = True
                    SaveTypeFix = 0 'for Insert
                End If
                grdFixAmount.DataSource = dtb
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    'แสดงรายการTab Service Charge
    Private Sub LoadShowServiceCharge()
        ' Rebuilds the service-list tab for the current customer, one grid row per service charge,
        ' with a status text taken from UseNow.
        Dim obj As New svar_Handling
        Dim dtb As New DataTable
        If _Customer_Index <> "" Then
            ' The rows are cleared first so that grid row i pairs with table row i in the loop
            ' below.
            grdShowService.Rows.Clear()
            obj.ShowServiceCharge(_Customer_Index)
            dtb = obj.DataTable
            If dtb.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To dtb.Rows.Count - 1
                    grdShowService.Rows.Add()
                    With grdShowService.Rows(i)
                        .Cells("Col_Index").Value = dtb.Rows(i).Item("serviceCharge_Index")
                        .Cells("Col_Name").Value = dtb.Rows(i).Item("description")
                        .Cells("Col_Status").Value = dtb.Rows(i).Item("UseNow")
                        .Cells("col_DEFAULT_Process_Id").Value = dtb.Rows(i).Item("DEFAULT_Process_Id")

                        ' UseNow 0 shows the not-set-up text. UseNow 1 shows the set-up text and
                        ' colors the name cell light green. Any other value leaves the status cell
                        ' empty.
                        Select Case dtb.Rows(i).Item("UseNow")
                            Case 0
                                .Cells("Col_StatusName").Value = "ยังไม่มีการตั้งค่า"

                            Case 1
                                .Cells("Col_StatusName").Value = "มีการตั้งค่าแล้ว"
                                .Cells("Col_Name").Style.BackColor = Color.LightGreen

                            Case Else

                        End Select

                    End With
                Next
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters here. The key handlers are attached and the default customer is resolved
    ''' before any list is bound, and both customer-dependent loads wait until _Customer_Index is
    ''' known.
    ''' </summary>
    Private Sub frmConfigServiceRate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            btnSaveStorageCharge.Enabled = False
            btnSaveHandling.Enabled = False
            chkSku.Checked = False
            grdProduct.Enabled = False
            btnAddSku.Enabled = False
            btnDelSku.Enabled = False
            ' If this changes the option's state, rdFee_CheckedChanged runs and lays out the
            ' range-based storage-fee mode.
            rdFee.Checked = True
            grdLocation.AutoGenerateColumns = False
            grdProduct.AutoGenerateColumns = False
            grdServiceCharge.AutoGenerateColumns = False
            grdFixAmount.AutoGenerateColumns = False
            AddCurrencyTextBox()
            ' The default customer comes from a custom setting here. SET_DEFAULT_CUSTOMER_BYUSER,
            ' the per-user version, is not called during load.
            SET_DEFAULT_CUSTOMER()
            ' This must run after the grid columns exist, because it hides or shows them by name.
            SET_DEFAULT_CONFIG_INVOICE()
            getCboUnitFee()
            getCboCtnrSize()
            getCboTruckType()
            getCboCurrency()
            getCboProcess()
            getCboServiceCharge()
            getSkuType_Handling()
            getSkuType_Storage()
            getCboHandlingType()

            If _Customer_Index <> "" Then
                LoadShowServiceCharge()
                ' Passes whatever the group combo holds at this point. Nothing in this load fills
                ' that combo, so this can be Nothing.
                getStorageFee(_Customer_Index, cboServiceChargeGroup.SelectedValue)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the handling-type combo to every handling-type record. SET_DEFAULT_CONFIG_INVOICE
    ''' decides whether that combo is visible.
    ''' </summary>
    Private Sub getCboHandlingType()
        Dim i As Integer = 0
        Dim objHandling As New tb_HandlingType(tb_HandlingType.enuOperation_Type.Others)
        Dim dtbData As New DataTable
        Try
            objHandling.GetAllAsDataTable()
            dtbData = objHandling.DataTable
            cboHandlingType.BeginUpdate()
            With cboHandlingType
                .DisplayMember = "Description"
                .ValueMember = "HandlingType_Index"
                .DataSource = dtbData
            End With
            cboHandlingType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            objHandling = Nothing
            dtbData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reads the invoice configuration and shows or hides grid columns and controls to match each
    ''' flag. The Auto, Overflow and Fraction columns each follow one flag, and the four
    ''' handling-type controls follow one shared flag.
    ''' </summary>
    Public Sub SET_DEFAULT_CONFIG_INVOICE()
        Try

            objConfig_Invoice.LoadConfig_Invoice("")

            If objConfig_Invoice.USE_SERVICECHARGE_MEMO = True Then
                grdServiceCharge.Columns("chkAuto").Visible = True
            Else
                grdServiceCharge.Columns("chkAuto").Visible = False
            End If

            If objConfig_Invoice.USE_SERVICECHARGE_OVERFLOW = True Then
                grdServiceCharge.Columns("chkOverflow").Visible = True
            Else
                grdServiceCharge.Columns("chkOverflow").Visible = False
            End If

            If objConfig_Invoice.USE_SERVICECHARGE_FRACTION = True Then
                grdServiceCharge.Columns("chkFraction").Visible = True
            Else
                grdServiceCharge.Columns("chkFraction").Visible = False
            End If

            If objConfig_Invoice.USE_SERVICECHARGE_HANDLING = True Then
                cboHandlingType.Visible = True
                chkHandling.Visible = True
                chkHandlingType.Visible = True
                col_HandlingType_Desc.Visible = True
            Else
                cboHandlingType.Visible = False
                chkHandling.Visible = False
                chkHandlingType.Visible = False
                col_HandlingType_Desc.Visible = False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Takes the default customer tied to the logged-in user's index. When one is set, it stores it
    ''' and fills the customer boxes through getCustomer. An empty result leaves the current
    ''' customer unchanged.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try
            Dim obj As New config_UserByCustomer(config_UserByCustomer.enuOperation_Type.Others)
            obj.GetCustomerDefault(WV_User_Index)
            Dim strCustomerDefault As String = obj.ScalarOutput
            If strCustomerDefault <> "" Then
                _Customer_Index = strCustomerDefault
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the per-user version, but takes the default from the DEFAULT_CUSTOMER_INDEX
    ''' setting. An empty value keeps whatever customer is already set.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER()
        Try

            Dim ObjConfig As New config_CustomSetting
            Dim strCustomerDefault As String = ObjConfig.getConfig_Key_DEFUALT("DEFAULT_CUSTOMER_INDEX")
            If strCustomerDefault <> "" Then
                _Customer_Index = strCustomerDefault
                getCustomer()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the same KeyPress filter to every rate, quantity and day box. Calling this twice
    ''' would attach it twice.
    ''' </summary>
    Public Sub AddCurrencyTextBox()
        Try

            AddHandler txtRentalFix_Storage_Charge.KeyPress, AddressOf keypressed
            AddHandler txtMaximumContractors_Unit.KeyPress, AddressOf keypressed
            AddHandler txtOverFlowCharge_StorageFree.KeyPress, AddressOf keypressed
            AddHandler txtRateOverStorageFee.KeyPress, AddressOf keypressed
            AddHandler txtMinimumRate_StorageFree.KeyPress, AddressOf keypressed
            AddHandler txtQtyBeginStorageFee.KeyPress, AddressOf keypressed
            AddHandler txtQtyEndStorageFee.KeyPress, AddressOf keypressed
            AddHandler txtRateStorageFee.KeyPress, AddressOf keypressed
            AddHandler txtStorageDay.KeyPress, AddressOf keypressed
            AddHandler txtFreeDay.KeyPress, AddressOf keypressed
            AddHandler txtRate.KeyPress, AddressOf keypressed
            AddHandler txtMinimumrate.KeyPress, AddressOf keypressed
            AddHandler txtFixAmountRate.KeyPress, AddressOf keypressed
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Passes each typed character to CurrencyTextBox.CurrencyOnly for the box that raised the
    ''' event. When it returns True, Handled is set and the key is discarded.
    ''' </summary>
    Public Sub keypressed(ByVal o As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        e.Handled = CurrencyTextBox.CurrencyOnly(CType(o, TextBox), e.KeyChar, True)

    End Sub

End Class
