' Lets a user configure per-customer service charges in the storage and handling areas of the
' service-charge form, mostly by filling grids from popups, combos and data-layer lookups.
' Choosing a process toggles the handling controls and refreshes the document combos. Choosing a
' customer resets the charge selection and reloads the customer, group combo and charge grids in a
' fixed order. getStorageFee fills the storage-fee grid, its summary fields and the location grid
' for one customer and group. The handling area gathers product-like items into grdProduct, then
' btnAddUnloadFee turns them, or a single blank-typed entry, into rows of the table bound to
' grdServiceCharge and enables the handling save button.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master

Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

#Region "Event"

#Region "Form Behavior"

    ''' <summary>
    ''' Event process change
    ''' </summary>
    Private Sub cboProcess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProcess.SelectedIndexChanged
        ' Process values 1 and 2 count as non-PKD, so the handling controls may be shown; any
        ' other value, including Nothing, hides them.
        Try
            Dim bolIsPKD As Boolean
            With Me.cboProcess
                Select Case .SelectedValue
                    Case 1, 2
                        'แสดง HandlingType เฉพาะขา รับ-จ่าย
                        bolIsPKD = False
                    Case Else
                        bolIsPKD = True
                End Select
            End With

            ' Hiding also unchecks chkHandling so a hidden box cannot carry a stale True into rows
            ' added later. When USE_SERVICECHARGE_HANDLING is False the non-PKD branch changes
            ' nothing, so the controls keep their current visibility.
            If bolIsPKD = True Then
                Me.cboHandlingType.Visible = False
                Me.chkHandling.Checked = False
                Me.chkHandling.Visible = False
            Else
                If objConfig_Invoice.USE_SERVICECHARGE_HANDLING = True Then
                    Me.cboHandlingType.Visible = True
                    Me.chkHandling.Visible = True
                End If

            End If

            ' Both document combos are rebuilt for the new process on every change; CInt throws if
            ' SelectedValue is Nothing or not numeric, and the Catch then reports it.
            getCboDocumentType(CInt(Me.cboProcess.SelectedValue))
            getCboDocumentRef(CInt(Me.cboProcess.SelectedValue))

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Event serch Service Charge Group
    ''' </summary>
    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            ' Rebuilds the service charge group combo for the newly chosen charge; only when that
            ' leaves no group selected is the full charge list reloaded here.
            getCboServiceChargeGroup()
            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                LoadShowAllCharge()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Event serch customer number
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim dlgCustomer As New frmCustmer_Popup
            dlgCustomer.ShowDialog()

            ' _Customer_Index below is the field behind the Customer_Index property.
            ' When the returned index is empty, nothing is reloaded and the previous customer
            ' stays on screen.
            Me.Customer_Index = dlgCustomer.Customer_Index

            ' Each reload step below depends on _Customer_Index being set first.
            If Me._Customer_Index <> "" Then

                ' Resetting the charge combo to its first item raises
                ' cboServiceCharge_SelectedIndexChanged, which itself rebuilds the group combo
                ' before the explicit calls that follow.
                Me.cboServiceCharge.SelectedIndex = 0
                getCustomer()
                getCboServiceChargeGroup()
                LoadShowServiceCharge()
                LoadShowAllCharge()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

#Region "Storage Method"
    ''' <summary>
    ''' Method Load Grid Storage Charge  
    ''' </summary>
    ''' <param name="pstrCustomer_Index"></param>
    ''' <param name="pstrServiceChargeGroup_index"></param>
    ''' <remarks></remarks>
    Private Sub getStorageFee(ByVal pstrCustomer_Index As String, ByVal pstrServiceChargeGroup_index As String)

        ' Any exception here is rethrown rather than shown, so the caller's handler decides how to
        ' report it.
        Try
            ' The save button starts disabled on every load; nothing in this method enables it
            ' again.
            Me.btnSaveStorageCharge.Enabled = False
            Me.txtOverFlowCharge_StorageFree.Text = 0
            Me.txtRateOverStorageFee.Text = 0

            Dim objStorageCharge As New BelvaLia_Datalayer.svar_StorageCharge(BelvaLia_Datalayer.svar_StorageCharge.enuOperation_Type.SEARCH)
            Dim dt As New DataTable
            ' The search fills objStorageCharge.DataTable, which is read right after; each result
            ' row becomes one grid row, with grid index i kept in step with the loop.
            objStorageCharge.getViewStorageFee(pstrCustomer_Index, pstrServiceChargeGroup_index)

            dt = objStorageCharge.DataTable

            ' With no rows, the else branch clears the grid and resets the summary fields to
            ' formatted zeros instead of leaving the previous customer's values on screen.
            If dt.Rows.Count > 0 Then
                Me.grdStorageFee.Update()
                Me.grdStorageFee.Rows.Clear()

                Dim i As Integer = 0
                For Each row As DataRow In dt.Rows
                    Me.grdStorageFee.Rows.Add()

                    With grdStorageFee
                        .Rows(i).Cells("ColUnitStorageFee").Value = row("Unit").ToString
                        .Rows(i).Cells("ColUnitStorageFee").Tag = row("ServiceFee_Unit_Index").ToString

                        ' Group id "1" selects the fee radio; group "3" selects the package radio
                        ' and shows Description in the unit cell instead of Unit, while the cell
                        ' Tag keeps ServiceFee_Unit_Index. Other ids change neither radio.
                        Select Case row("StorageChargeGroup_Id").ToString
                            Case "1"
                                Me.rdFee.Checked = True
                            Case "3"

                                Me.radStorageCharge_Package.Checked = True
                                .Rows(i).Cells("ColUnitStorageFee").Value = row("Description").ToString

                        End Select
                        .Rows(i).Cells("col_StorageChargeGroup_Id").Value = row("StorageChargeGroup_Id").ToString
                        .Rows(i).Cells("ColIndexStorageFee").Value = row("StorageCharge_Index").ToString
                        .Rows(i).Cells("ColRateStorageFee").Value = row("Rate").ToString
                        .Rows(i).Cells("ColNumBeginStorageFee").Value = row("QtyStart").ToString
                        ' A QtyEnd of "0" marks an open-ended tier and is shown as "=>"; for
                        ' example QtyStart 101 and QtyEnd 0 displays as 101 to "=>".
                        If row("QtyEnd").ToString = "0" Then
                            .Rows(i).Cells("ColNumEndStorageFee").Value = "=>"
                        Else
                            .Rows(i).Cells("ColNumEndStorageFee").Value = row("QtyEnd").ToString
                        End If

                        .Rows(i).Cells("colMiniMumRateStorageFee").Value = row("Minimumrate").ToString
                        .Rows(i).Cells("col_ServiceChargeGroupStorageFee").Value = row("ServiceChargeGroup_desc").ToString
                        .Rows(i).Cells("col_ServiceChargeGroupStorageFee").Tag = row("ServiceChargeGroup_Index").ToString
                        .Rows(i).Cells("col_StorageDay").Value = FormatNumber(row("Flo5"))

                        ' An empty FreeDay is replaced with 0 in the source DataRow itself so
                        ' FormatNumber gets a number; a DBNull value also gives "" from ToString
                        ' and is handled the same way.
                        If row("FreeDay").ToString = "" Then
                            row("FreeDay") = 0
                        End If
                        .Rows(i).Cells("col_FreeDay").Value = FormatNumber(row("FreeDay"))


                        ' These summary fields are written on every loop pass, so after the loop
                        ' they hold the values from the last row returned.
                        Me.txtOverFlowCharge_StorageFree.Text = FormatNumber(row("Flo1"), 4)
                        Me.txtRateOverStorageFee.Text = FormatNumber(row("Flo2"), 2)
                        Me.txtMaximumContractors_Unit.Text = FormatNumber(row("Flo3"), 4)
                        Me.cboUnitOverStorageFee.SelectedValue = row("str1").ToString
                        Me.cboUnitOverStorageChargeFee.SelectedValue = row("str5").ToString
                        Me.cboUnitContractors.SelectedValue = row("str3").ToString
                        Me.txtRentalFix_Storage_Charge.Text = FormatNumber(row("Flo4"), 2)

                        ' The package cell is blanked first, then set from Str6/Str7, with
                        ' Str8/Str9 going into the SKU-type cell.
                        .Rows(i).Cells("ColUnitStorageFee_Package").Value = ""
                        .Rows(i).Cells("ColUnitStorageFee_Package").Tag = ""

                        .Rows(i).Cells("ColUnitStorageFee_Package").Value = row("Str6").ToString
                        .Rows(i).Cells("ColUnitStorageFee_Package").Tag = row("Str7").ToString
                        .Rows(i).Cells("colTypeSkuStorage").Value = row("Str8").ToString
                        .Rows(i).Cells("colTypeSkuStorage").Tag = row("Str9").ToString

                        ' Str4 "" clears both rental boxes, "1" checks location and "2" checks
                        ' unit; "1" and "2" never uncheck the other box, so a box checked by an
                        ' earlier row stays checked.
                        Select Case row("Str4").ToString
                            Case ""
                                Me.chkRentalLocation.Checked = False
                                Me.chkRentalUnit.Checked = False
                            Case "1"
                                Me.chkRentalLocation.Checked = True
                            Case "2"
                                Me.chkRentalUnit.Checked = True
                        End Select

                    End With

                    i = i + 1
                Next
            Else
                Me.grdStorageFee.Rows.Clear()
                Me.txtOverFlowCharge_StorageFree.Text = FormatNumber(0, 4)
                Me.txtRateOverStorageFee.Text = FormatNumber(0, 2)
                Me.txtMaximumContractors_Unit.Text = FormatNumber(0, 4)
                Me.txtRentalFix_Storage_Charge.Text = FormatNumber(0, 2)
                Me.chkRentalLocation.Checked = False
                Me.chkRentalUnit.Checked = False

                Me.chkRentalLocation.Checked = False
                Me.chkRentalUnit.Checked = False

            End If
            Me.grdStorageFee.Refresh()
            Me.grdStorageFee.Update()
            '********************
            ' get location
            '********************
            Dim objLocationServiceCharge As New ms_LocationServiceCharge
            Dim dtLocation As New DataTable
            ' The location lookup takes the group from the combo's current SelectedValue, not from
            ' pstrServiceChargeGroup_index.
            objLocationServiceCharge.GetLocationServiceChargeByCustomerIndex(pstrCustomer_Index, CStr(Me.cboServiceChargeGroup.SelectedValue))
            dtLocation = objLocationServiceCharge.DataTable
            ' SaveTypeLocation records whether locations already exist for this customer and
            ' group: 1 when rows came back, 0 when none did, and the grid is then unbound.
            If dtLocation.Rows.Count > 0 Then
                SaveTypeLocation = 1
                Me.grdLocation.DataSource = dtLocation

            Else
                SaveTypeLocation = 0
                Me.grdLocation.DataSource = Nothing

            End If
        Catch ex As Exception
            Throw ex

        End Try

    End Sub

#End Region

#End Region

#Region "Handling"
    ''' <summary>
    '''  Add data container or handling type
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAddSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSku.Click
        Try
            ' With no SKU type chosen the handler does nothing.
            If Me.cboSkuType_Handling.SelectedValue Is Nothing Then
                Exit Sub
            Else
                Dim dtReturn As New DataTable
                ' The type value is upper-cased so the match below ignores case, e.g. "Package"
                ' becomes "PACKAGE"; any value not listed leaves dtReturn as an empty table and
                ' nothing gets added.
                Dim ParamType As String = Me.cboSkuType_Handling.SelectedValue.ToString.ToUpper

                'Handle Filter Type
                Select Case ParamType
                    Case "PRODUCTCLASS"
                        'get product class
                        Dim dlgProduct_Class As New frmProduct_Class_Popup(Me._Customer_Index)
                        dlgProduct_Class.MultiSelect = True
                        dlgProduct_Class.ShowDialog()

                        dtReturn = dlgProduct_Class.dtReturnData

                    Case "PACKAGE"
                        'get Package
                        Dim dlgPackage As New frmPackage_PopUp
                        dlgPackage.MultiSelect = True
                        dlgPackage.ShowDialog()

                        dtReturn = dlgPackage.dtReturnData

                    Case "PRODUCT"
                        'get product
                        Dim dlgProduct As New frmProduct_Popup_Update(frmProduct_Popup_Update.enuOperation_Type.SEARCH, Me._Customer_Index)
                        dlgProduct.MultiSelect = True
                        dlgProduct.ShowDialog()

                        dtReturn = dlgProduct.dtReturnData

                    Case "PRODUCTTYPE"
                        'get product type
                        Dim dlgProductType As New frmProductType_PopUp
                        dlgProductType.MultiSelect = True
                        dlgProductType.ShowDialog()

                        dtReturn = dlgProductType.dtReturnData

                End Select

                ' Selections are copied into a fresh four-column table so the grid always binds to
                ' the same shape whichever popup returned them.
                Dim dtgrid As New DataTable
                dtgrid.Columns.Add("Type_Index", GetType(System.String))
                dtgrid.Columns.Add("Type_Id", GetType(System.String))
                dtgrid.Columns.Add("Type_Desc", GetType(System.String))
                dtgrid.Columns.Add("Type", GetType(System.String))
                ' A popup whose dtReturnData is Nothing adds nothing.
                If Not (dtReturn Is Nothing) Then

                    For Each mRow As DataRow In dtReturn.Rows
                        Dim mRowReturn As DataRow
                        mRowReturn = dtgrid.NewRow
                        mRowReturn("Type_Index") = mRow("Type_Index").ToString
                        mRowReturn("Type_Id") = mRow("Type_Id").ToString
                        mRowReturn("Type_Desc") = mRow("Type_Desc").ToString
                        mRowReturn("Type") = mRow("Type").ToString
                        dtgrid.Rows.Add(mRowReturn)

                    Next
                    ' An empty grid binds the new table directly; otherwise new rows go into the
                    ' table already bound, which must be a DataTable for the assignment below to
                    ' work.
                    If Me.grdProduct.RowCount = 0 Then
                        Me.grdProduct.DataSource = dtgrid
                    Else

                        Dim dtInGrid As New DataTable
                        dtInGrid = Me.grdProduct.DataSource

                        For Each mRow As DataRow In dtgrid.Rows
                            Dim mHitREC As DataRow()
                            ' Rows are matched on Type_Index, with single quotes doubled for the
                            ' Select filter: an index of A'1 becomes the filter Type_Index='A''1'.
                            ' Indexes already present are skipped, so adding the same product
                            ' twice keeps one row.
                            mHitREC = dtInGrid.Select("Type_Index='" & mRow("Type_Index").ToString.Replace("'", "''") & "'")
                            If mHitREC.Length > 0 Then
                                'already add
                            Else
                                dtInGrid.Rows.Add(mRow.ItemArray)
                            End If
                        Next
                    End If
                End If


            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''  Button Add unload fee
    ''' </summary>
    Private Sub btnAddUnloadFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUnloadFee.Click
        Try

            ' A service charge group is required; the prompt quotes the group label's own text.
            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information("กรุณาระบุ : " & lblServiceChargeGroup.Text)
                Exit Sub
            End If


            ' Non-numeric rate or minimum text is replaced with 0 before conversion, so "abc" in
            ' the rate becomes 0 and then fails the rate check below instead of throwing.
            If Not IsNumeric(Me.txtMinimumrate.Text) Then
                Me.txtMinimumrate.Text = 0
            End If

            If Not IsNumeric(Me.txtRate.Text) Then
                Me.txtRate.Text = 0
            End If
            Dim str_Service_Charge_index As String = Me.cboServiceCharge.SelectedValue
            Dim str_Service_Charge_name As String = Me.cboServiceCharge.Text
            Dim dbl_Rate As Double = Me.txtRate.Text
            Dim dbl_Minimumrate As Double = Me.txtMinimumrate.Text
            Dim DocumentType_Index As String = Me.CboDocumentType.SelectedValue
            Dim Currency_Index As String = Me.cboCurrency.SelectedValue
            Dim Process_Id As String = Me.cboProcess.SelectedValue
            Dim Currency_Name As String = Me.cboCurrency.Text
            Dim DocumentType_desc As String = Me.CboDocumentType.Text


            ' Container, vehicle type and unit type keep these initial values unless the matching
            ' radio button replaces them below.
            Dim Container_Index As String = "0010000000000"
            Dim DocumentRef_Index As String = ""
            Dim VehicleType_Index As String = "0010000000000"
            Dim UnitType_Index As String = "0010000000000"
            Dim UnitName As String = ""

            Dim UnitID As Integer = 0
            ' A document-ref choice whose selected value is "-11" is rejected with a prompt before
            ' anything is added.
            If (Me.rdDocRef.Checked = True) And (Me.cboDocumentRef.SelectedValue = "-11") Then
                W_Language.W_MSG_Information("กรุณาระบุ " & Me.rdDocRef.Text)
                Exit Sub
            End If
            ' Rate must be greater than 0; the minimum rate may be 0.
            If (dbl_Rate <= 0) Then

                W_Language.W_MSG_Information("กรุณากรอก " & Me.lblRateUnLoadFee.Text & " มากกว่า 0 ")
                Exit Sub
            End If

            If (Me.rdUnit.Checked = True) And (Me.cboUnitFee.SelectedValue = "-11") Then

                W_Language.W_MSG_Information("กรุณาระบุ " & Me.rdUnit.Text)
                Exit Sub
            End If


            ' When chkSku is checked, at least one row in grdProduct is required, since each such
            ' row becomes one charge row.
            If (Me.chkSku.Checked = True) Then

                If Me.grdProduct.Rows.Count = 0 Then
                    W_Language.W_MSG_Information("กรุณาระบุ " & Me.chkSku.Text)
                    Exit Sub
                End If

            End If

            ' The checked radio sets ServiceFee_Unit_Index: the unit combo's value for rdUnit, 5
            ' for container, 6 for truck, 7 for document ref, and 0 if none is checked.
            ' UnitType_Index is overwritten with the radio's caption text, and UnitName with the
            ' matching combo text.
            If Me.rdUnit.Checked = True Then
                UnitID = Me.cboUnitFee.SelectedValue
                UnitType_Index = Me.rdUnit.Text
                UnitName = Me.cboUnitFee.Text
            ElseIf Me.rdCtnr.Checked = True Then
                UnitID = 5
                Container_Index = Me.cboCtnrSize.SelectedValue
                UnitType_Index = Me.rdCtnr.Text
                UnitName = Me.cboCtnrSize.Text
            ElseIf Me.rdTruck.Checked = True Then
                UnitID = 6
                VehicleType_Index = Me.cboTruckType.SelectedValue
                UnitType_Index = Me.rdTruck.Text
                UnitName = Me.cboTruckType.Text


            ElseIf Me.rdDocRef.Checked = True Then
                UnitID = 7
                DocumentRef_Index = Me.cboDocumentRef.SelectedValue
                UnitType_Index = Me.rdDocRef.Text
                UnitName = Me.cboDocumentRef.Text

            End If

            Dim index_grid As Integer = 0
            With grdServiceCharge
                Dim dtgrid As DataTable = New DataTable
                Dim dtRow As DataRow
                ' Pending edits in the bound table are committed first so every existing row is
                ' Unchanged before new rows are added. dtgrid is that same bound table, so rows
                ' added to it appear in grdServiceCharge.
                CType(Me.grdServiceCharge.DataSource, DataTable).AcceptChanges()
                dtgrid = Me.grdServiceCharge.DataSource
                If Me.chkSku.Checked = True Then
                    If (Me.grdServiceCharge.Rows.Count > 0) And (Me.grdProduct.Rows.Count > 0) Then
                        Dim Type_Check As String = Me.grdServiceCharge.Rows(0).Cells("Type").Value.ToString
                        Dim Type_Check_Grid As String = Me.grdProduct.Rows(0).Cells("col_Type").Value.ToString
                    End If
                    ' One charge row is added per grdProduct row, each with identical charge,
                    ' unit, currency and handling values and only the Type columns differing;
                    ' three products give three rows.
                    If Me.grdProduct.Rows.Count > 0 Then
                        CType(Me.grdProduct.DataSource, DataTable).AcceptChanges()
                        Dim dtService As DataTable = New DataTable
                        dtService = Me.grdProduct.DataSource

                        For Each row As DataRow In dtService.Rows
                            dtRow = dtgrid.NewRow()
                            ' New rows start active and auto, with overflow and fraction off.
                            dtRow.Item("IsActive") = True
                            dtRow.Item("IsAuto") = True
                            dtRow.Item("IsOverflow") = False
                            dtRow.Item("IsFraction") = False

                            dtRow.Item("Type_Index") = row("Type_Index").ToString
                            dtRow.Item("Type_Id") = row("Type_Id").ToString
                            dtRow.Item("Type_Desc") = row("Type_Desc").ToString
                            dtRow.Item("Type") = row("Type").ToString
                            dtRow.Item("ServiceCharge_Index") = str_Service_Charge_index
                            dtRow.Item("ServiceCharge_Name") = str_Service_Charge_name
                            dtRow.Item("Rate") = dbl_Rate
                            dtRow.Item("Minimumrate") = dbl_Minimumrate
                            dtRow.Item("ServiceFee_Unit_Index") = UnitID
                            dtRow.Item("UnitType") = UnitType_Index
                            dtRow.Item("UnitName") = UnitName
                            dtRow.Item("Container_Index") = Container_Index
                            dtRow.Item("VehicleType_Index") = VehicleType_Index
                            dtRow.Item("DocumentRef") = DocumentRef_Index
                            dtRow.Item("DocumentType_Index") = DocumentType_Index
                            dtRow.Item("Currency_Index") = Currency_Index
                            dtRow.Item("Currency_Name") = Currency_Name
                            dtRow.Item("Process_Id") = Process_Id
                            dtRow.Item("DocumentType_desc") = DocumentType_desc
                            dtRow.Item("ServiceChargeGroup_desc") = Me.cboServiceChargeGroup.Text
                            ' Group index and handling values are read from the combos when the
                            ' row is built, so changing a combo later does not alter rows already
                            ' added.
                            dtRow.Item("ServiceChargeGroup_Index") = Me.cboServiceChargeGroup.SelectedValue
                            dtRow.Item("ProductType_Index") = ""
                            dtRow.Item("ProductType_Id") = ""
                            dtRow.Item("IsHandlingType") = Me.chkHandling.Checked
                            dtRow.Item("HandlingType_Index") = Me.cboHandlingType.SelectedValue
                            dtRow.Item("HandlingType_Desc") = Me.cboHandlingType.Text

                            dtgrid.Rows.Add(dtRow)
                        Next
                    End If
                Else
                    ' Without chkSku a single row is added with empty Type columns, so the charge
                    ' is not tied to any product item.
                    dtRow = dtgrid.NewRow()
                    dtRow.Item("IsActive") = True
                    dtRow.Item("IsAuto") = True
                    dtRow.Item("IsOverflow") = False
                    dtRow.Item("IsFraction") = False

                    dtRow.Item("Type_Index") = ""
                    dtRow.Item("Type_Id") = ""
                    dtRow.Item("Type_Desc") = ""
                    dtRow.Item("Type") = ""
                    dtRow.Item("ServiceCharge_Index") = str_Service_Charge_index
                    dtRow.Item("ServiceCharge_Name") = str_Service_Charge_name
                    dtRow.Item("Rate") = dbl_Rate
                    dtRow.Item("Minimumrate") = dbl_Minimumrate
                    dtRow.Item("ServiceFee_Unit_Index") = UnitID
                    dtRow.Item("UnitType") = UnitType_Index
                    dtRow.Item("UnitName") = UnitName
                    dtRow.Item("Container_Index") = Container_Index
                    dtRow.Item("VehicleType_Index") = VehicleType_Index
                    dtRow.Item("DocumentRef") = DocumentRef_Index
                    dtRow.Item("DocumentType_Index") = DocumentType_Index
                    dtRow.Item("Currency_Index") = Currency_Index
                    dtRow.Item("Currency_Name") = Currency_Name
                    dtRow.Item("Process_Id") = Process_Id
                    dtRow.Item("DocumentType_desc") = DocumentType_desc
                    dtRow.Item("ServiceChargeGroup_desc") = Me.cboServiceChargeGroup.Text
                    dtRow.Item("ServiceChargeGroup_Index") = Me.cboServiceChargeGroup.SelectedValue
                    dtRow.Item("ProductType_Index") = ""
                    dtRow.Item("ProductType_Id") = ""
                    dtRow.Item("IsHandlingType") = Me.chkHandling.Checked
                    dtRow.Item("HandlingType_Index") = Me.cboHandlingType.SelectedValue
                    dtRow.Item("HandlingType_Desc") = Me.cboHandlingType.Text

                    dtgrid.Rows.Add(dtRow)
                End If


                ' Committing afterwards leaves the added rows Unchanged too, so their RowState no
                ' longer marks them as new.
                dtgrid.AcceptChanges()
            End With

            ' Enabled only after a row has been added; validation failures exit earlier and leave
            ' the button as it was.
            Me.btnSaveHandling.Enabled = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Event Exit Form
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' Closing runs inside the Try so any error raised while closing is shown as a message
            ' rather than thrown.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
#End Region
End Class
