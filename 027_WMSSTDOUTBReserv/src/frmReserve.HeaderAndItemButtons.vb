' Loads reservation header data (reserving customer, ship-to customer, shipper, document-type
' defaults, report list) from data-layer objects into the form's controls, and manages the grid of
' reserved item lines. Lookups keep the record index in a text box's Tag and the readable code in
' its Text, and several routines read Tag back, so Tag must be set before they run. Lines picked
' in a dialog are stamped with the pending plan fields held in form-level variables, then bound to
' or merged into grdReserveItemLocation's DataTable, after which Get_SumData recomputes the
' totals. Deleting a line releases its reserved quantities through the picking layer, removes any
' saved reserve row, and then removes the bound row. Save and print act on objStatus and
' _Reserve_index, which these handlers read but do not set.
Imports System.Data.SqlClient
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_WithDraw
Imports WMS_STD_OUTB_Reserv.clsutility
Partial Public Class frmReserve
    Inherits System.Windows.Forms.Form

#Region "Set Header Reserve"


    'get consignee frm master
    Private Sub getCustomerShipping()
        ' Looks up the ship-to record by the index in txtCustomerShip_Id.Tag and fills name, code
        ' (Str1), address, phone and fax from the first row. When nothing matches, every ship-to
        ' field, Tag included, is cleared, so a stale index never outlives a failed lookup. Tag
        ' must not be Nothing, because ToString is called on it.
        Dim oConsigneeLayer As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.SEARCH)
        Dim tbCustomer As New DataTable
        Try
            With oConsigneeLayer
                .SelectByIndex(txtCustomerShip_Id.Tag.ToString)
                tbCustomer = .DataTable
                If tbCustomer.Rows.Count > 0 Then
                    txtCustomerShip_Id.Tag = tbCustomer.Rows(0)("Customer_Shipping_Index").ToString
                    txtCustomerShip_Name.Text = tbCustomer.Rows(0)("Company_Name").ToString
                    txtCustomerShip_Id.Text = tbCustomer.Rows(0)("Str1").ToString
                    txtCustomerShip_Address.Text = tbCustomer.Rows(0)("Address").ToString
                    txtCustomerShip_Phone.Text = tbCustomer.Rows(0)("Tel").ToString
                    txtCustomerShip_Fax.Text = tbCustomer.Rows(0)("Fax").ToString

                Else
                    txtCustomerShip_Id.Tag = ""
                    txtCustomerShip_Name.Text = ""
                    txtCustomerShip_Id.Text = ""
                    txtCustomerShip_Address.Text = ""
                    txtCustomerShip_Phone.Text = ""
                    txtCustomerShip_Fax.Text = ""
                End If
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oConsigneeLayer = Nothing
            tbCustomer = Nothing
        End Try
    End Sub
    Private Sub getCustomerShipping_SearchID()
        ' Fills the same fields as getCustomerShipping, but keys the lookup on the code typed in
        ' txtCustomerShip_Id.Text. On a match the typed text is replaced by Str1 and Tag gets the
        ' index, which turns a typed code into a selected record. On a miss the typed code is
        ' wiped.
        Dim oConsigneeLayer As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.SEARCH)
        Dim tbCustomer As New DataTable
        Try
            With oConsigneeLayer
                .SelectCustomer_Shipping_ByID(txtCustomerShip_Id.Text.ToString)
                tbCustomer = .DataTable
                If tbCustomer.Rows.Count > 0 Then
                    txtCustomerShip_Id.Tag = tbCustomer.Rows(0)("Customer_Shipping_Index").ToString
                    txtCustomerShip_Name.Text = tbCustomer.Rows(0)("Company_Name").ToString
                    txtCustomerShip_Id.Text = tbCustomer.Rows(0)("Str1").ToString
                    txtCustomerShip_Address.Text = tbCustomer.Rows(0)("Address").ToString
                    txtCustomerShip_Phone.Text = tbCustomer.Rows(0)("Tel").ToString
                    txtCustomerShip_Fax.Text = tbCustomer.Rows(0)("Fax").ToString
                Else
                    txtCustomerShip_Id.Tag = ""
                    txtCustomerShip_Name.Text = ""
                    txtCustomerShip_Id.Text = ""
                    txtCustomerShip_Address.Text = ""
                    txtCustomerShip_Phone.Text = ""
                    txtCustomerShip_Fax.Text = ""
                End If
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oConsigneeLayer = Nothing
            tbCustomer = Nothing
        End Try
    End Sub

    Private Sub getCustomer_Shipping()
        ' Uses the popup query, filtered on the Customer_Shipping_Index column by the current Tag,
        ' and sets only Tag, code and name. Address, phone and fax keep whatever they held,
        ' whether or not a row is found.
        Dim oConsigneeLayer As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.SEARCH)
        Dim tbCustomer As New DataTable
        Try
            With oConsigneeLayer
                .getPopup_CustomerShip("Customer_Shipping_Index", txtCustomerShip_Id.Tag.ToString)
                tbCustomer = .DataTable
                If tbCustomer.Rows.Count > 0 Then
                    txtCustomerShip_Id.Tag = tbCustomer.Rows(0)("Customer_Shipping_Index").ToString
                    txtCustomerShip_Id.Text = tbCustomer.Rows(0)("Str1").ToString
                    txtCustomerShip_Name.Text = tbCustomer.Rows(0)("Company_Name").ToString
                Else
                    txtCustomerShip_Id.Tag = ""
                    txtCustomerShip_Id.Text = ""
                    txtCustomerShip_Name.Text = ""
                End If
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oConsigneeLayer = Nothing
            tbCustomer = Nothing
        End Try
    End Sub


    Private Sub getReportName(ByVal Process_Id As Integer)
        ' Binds cboPrint to the list of reports for the given process id. Description is shown,
        ' and Report_Name is the value that btnPrint_Click reads back through SelectedValue.
        Dim oRptLayer As New WMS_STD_Master.config_Report
        Dim tbRptName As New DataTable
        Try
            oRptLayer.GetListReportName(Process_Id)
            tbRptName = oRptLayer.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                ' DataSource is assigned after DisplayMember and ValueMember, so the combo binds
                ' once, with both members already in place.
                .DataSource = tbRptName
            End With
        Catch ex As Exception
            Throw ex
        Finally
            oRptLayer = Nothing
            tbRptName = Nothing
        End Try
    End Sub

    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        ' Pre-fills the reserving customer from the configured default. With no configured row,
        ' the customer fields keep their current values. Errors are shown in a message box rather
        ' than rethrown, so the caller carries on.
        Dim Objconfig_CustomSetting As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Try
            Objconfig_CustomSetting.GetDEFAULT_CUSTOMER_INDEX()
            dt = Objconfig_CustomSetting.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Objconfig_CustomSetting = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub config_ReserveItem()
        ' Hides each grid column whose Name matches a Controls_Name in the table returned by
        ' getField_Reserv. Columns not listed there keep their current visibility; nothing is made
        ' visible here.
        Dim _Obj As New WMS_STD_OUTB_Reserv_Datalayer.tb_Reserve
        Dim tb_Controls_Fields As DataTable
        Dim rowField() As DataRow
        tb_Controls_Fields = New DataTable
        Try
            tb_Controls_Fields = _Obj.getField_Reserv()
            For i As Integer = 0 To grdReserveItemLocation.Columns.Count - 1
                ' DataTable.Select matches the column's Name inside a quoted filter literal, so
                ' the Name must equal the stored Controls_Name exactly.
                rowField = tb_Controls_Fields.Select("Controls_Name = '" & grdReserveItemLocation.Columns(i).Name & "'")
                If rowField.Length > 0 Then
                    grdReserveItemLocation.Columns(i).Visible = False
                End If
            Next
        Catch ex As Exception
            Throw ex
        Finally
            tb_Controls_Fields = Nothing
            _Obj = Nothing
        End Try
    End Sub

    Private Sub config_Reserve()
        ' When the configuration table has rows and both asset columns are hidden, moves the grid
        ' to (10, 19) and sizes it to 970 x 309. The test does not depend on the current row, so
        ' any non-empty table gives the same layout as one check, and an empty table leaves the
        ' grid untouched. Errors are shown, not thrown.
        Dim _Obj As New WMS_STD_OUTB_Reserv_Datalayer.tb_Reserve
        Dim dr As DataRow
        Dim tb_Controls_Fields As New DataTable
        Try
            tb_Controls_Fields = _Obj.getFieldConfig_Reserve()
            If tb_Controls_Fields.Rows.Count > 0 Then
                Dim idx As Integer = 0
                For Each dr In tb_Controls_Fields.Rows
                    If (Not col_AssetSerial_No.Visible) And (Not col_Asset_No.Visible) Then
                        grdReserveItemLocation.Location = New Point(10, 19)
                        grdReserveItemLocation.Size = New Size(970, 309)
                    End If
                    idx += 1
                Next
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        Finally
            tb_Controls_Fields = Nothing
            _Obj = Nothing
        End Try
    End Sub

    Private Sub getReserveHeader(ByVal Reserve_Index As String)

        ' Loads one reserve header by index and copies its first row into the header controls.
        ' Ship-to and shipper indexes go into Tag and their codes into Text, matching the lookup
        ' convention used above, and the status string goes to DocumentStatusValue. If no row
        ' comes back, every control keeps its previous value.
        Dim _Obj As New WMS_STD_OUTB_Reserv_Datalayer.tb_Reserve
        Dim _tbResult As DataTable
        Try

            With _Obj
                .getReserveHeader(Reserve_Index)
                _tbResult = .GetDataTable
                If _tbResult.Rows.Count > 0 Then
                    ' Reserve_Date is assigned as the raw column value rather than through
                    ' ToString, so the column has to hold a date the picker can accept.
                    dtpReserve_Date.Value = _tbResult.Rows(0).Item("Reserve_Date")
                    txtReserve_No.Text = _tbResult.Rows(0).Item("Reserve_No").ToString
                    txtCustomer_Id.Text = _tbResult.Rows(0).Item("Customer_Id").ToString
                    txtCustomer_Id.Tag = _tbResult.Rows(0).Item("Customer_Index").ToString
                    txtCustomer_Name.Text = _tbResult.Rows(0).Item("Customer_Name").ToString
                    txtCustomerShip_Address.Text = _tbResult.Rows(0).Item("Address").ToString
                    txtCustomerShip_Phone.Text = _tbResult.Rows(0).Item("Tel").ToString
                    txtCustomerShip_Fax.Text = _tbResult.Rows(0).Item("Fax").ToString
                    txtstr1.Text = _tbResult.Rows(0).Item("Str1").ToString
                    txtstr2.Text = _tbResult.Rows(0).Item("Str2").ToString
                    txtRemark.Text = _tbResult.Rows(0).Item("Remark").ToString
                    txtCustomerShip_Id.Tag = _tbResult.Rows(0).Item("Customer_Shipping_Index").ToString
                    txtCustomerShip_Id.Text = _tbResult.Rows(0).Item("Company_ID").ToString
                    txtCustomerShip_Name.Text = _tbResult.Rows(0).Item("Company_Name").ToString
                    DocumentStatusValue = _tbResult.Rows(0).Item("Status").ToString
                    txtUser.Text = _tbResult.Rows(0).Item("add_by").ToString
                    txtstr3.Text = _tbResult.Rows(0).Item("Str3").ToString
                    txtstr4.Text = _tbResult.Rows(0).Item("Str4").ToString
                    txtstr5.Text = _tbResult.Rows(0).Item("Str5").ToString
                    txtInvoice_No.Text = _tbResult.Rows(0).Item("Invoice_No").ToString
                    txtChecker_Name.Text = _tbResult.Rows(0).Item("Checker_Name").ToString
                    txtApprovede_By.Text = _tbResult.Rows(0).Item("ApprovedBy_Name").ToString
                    txtComment.Text = _tbResult.Rows(0).Item("Comment").ToString
                    txtShipper_ID.Tag = _tbResult.Rows(0).Item("Supplier_Index").ToString
                    txtShipper_ID.Text = _tbResult.Rows(0).Item("Supplier_Id").ToString
                    txtShipper_Name.Text = _tbResult.Rows(0).Item("Supplier_Name").ToString
                End If
            End With

        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub

    Public Sub GetReserveLocation_Edit(ByVal strReserve_Index As String)
        ' Loads the saved reserve lines for an index and adds Asset_No, AssetSerial_No and NewItem
        ' columns. Rows that carry an asset balance index get their asset numbers looked up, and
        ' every row is marked NewItem = 0. The table is then bound to the grid and totals are
        ' recomputed. With no saved lines the method returns early, and the grid keeps its earlier
        ' DataSource.
        Dim _itemref As Integer
        Dim oReserveLocationLayer As WMS_STD_OUTB_Reserv_Datalayer.tb_ReserveLocation
        Dim tbReserveLocation As DataTable


        Try
            oReserveLocationLayer = New WMS_STD_OUTB_Reserv_Datalayer.tb_ReserveLocation
            _itemref = 0
            With oReserveLocationLayer
                ' Single quotes in the index are doubled, so the value cannot close the SQL string
                ' literal it is placed in.
                .SearchReserveItemLocation(" Reserve_Index = '" & Replace(strReserve_Index, "'", "''") & "'")
                tbReserveLocation = .GetDataTable
                If tbReserveLocation.Rows.Count <= 0 Then
                    Exit Sub
                End If
                ' A DataColumn built from a name alone is a String column; these two carry the
                ' asset numbers looked up below.
                tbReserveLocation.Columns.Add(New DataColumn("Asset_No"))
                tbReserveLocation.Columns.Add(New DataColumn("AssetSerial_No"))
                If Not tbReserveLocation.Columns.Contains("NewItem") Then
                    tbReserveLocation.Columns.Add(New DataColumn("NewItem", GetType(Integer)))
                End If
                For Each dr As DataRow In tbReserveLocation.Rows
                    ' Rows with a blank asset balance index skip the lookup and keep null asset
                    ' fields.
                    If dr.Item("AssetLocationBalance_Index").ToString <> "" Then
                        Dim oPickingLayer As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.Manual)
                        Dim tbAlbCal As New DataTable

                        tbAlbCal = oPickingLayer.SEARCHASSETLOCATIONBALANCE_PICKING(" AND AssetLocationBalance_Index ='" & Replace(dr.Item("AssetLocationBalance_Index").ToString, "'", "''") & "'")


                        ' Only the first returned row is used, so the lookup is expected to find
                        ' at least one match for each index.
                        dr.Item("Asset_No") = tbAlbCal.Rows(0).Item("Asset_No").ToString
                        dr.Item("AssetSerial_No") = tbAlbCal.Rows(0).Item("AssetSerial_No").ToString
                        oPickingLayer = Nothing
                        tbAlbCal = Nothing
                    End If
                    ' NewItem = 0 marks lines that are already saved, in contrast to dialog-added
                    ' lines, which btnAddItem_Click stamps with 1.
                    dr.Item("NewItem") = 0
                Next

                ' The table is bound only after every row is filled, so the grid first shows the
                ' completed values.
                grdReserveItemLocation.DataSource = tbReserveLocation
                Call Get_SumData()
            End With
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub LoadDefalt_ItemStautsAndLocation()
        ' Reads the default item status index and description for the pair of
        ' _intDefaultProcess_ID and the selected document type. It returns without change when no
        ' type is selected, and the previous defaults stay when no row matches.
        Dim CheckDocmentObj As WMS_STD_Master_Datalayer.ms_DocumentType
        Dim tb_Check As DataTable
        Dim strDocumentType_ID As String

        ' The Nothing test must come before the Trim test, because calling ToString on a missing
        ' SelectedValue would throw.
        If cboDocumentType.SelectedValue Is Nothing Then
            Exit Sub
        End If
        If cboDocumentType.SelectedValue.ToString.Trim = "" Then
            Exit Sub
        End If
        strDocumentType_ID = cboDocumentType.SelectedValue.ToString
        CheckDocmentObj = New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Select_Data)
        Try
            CheckDocmentObj.getStatusAndLocationByDocumentType(_intDefaultProcess_ID, strDocumentType_ID)
            tb_Check = CheckDocmentObj.GetDataTable
            If tb_Check.Rows.Count > 0 Then
                _strDefaultStatus_Index = tb_Check.Rows(0).Item("ItemStatus_Index").ToString
                _strDefaultItemStatus = tb_Check.Rows(0).Item("ItemStatusDes").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            CheckDocmentObj = Nothing
            tb_Check = Nothing
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Adds plan, reference and asset columns to the incoming table and stamps every row with the
    ''' pending values in _Plan_Process, _DocumentPlan_No, _Reference and related fields. It then
    ''' either binds the table as the grid source or merges it into the table already bound. Callers
    ''' must set those fields first, as btnAddItem_Click does.
    ''' </summary>
    Private Sub setDataSoucreReserveItemLocation(ByVal dtLocationBalance As DataTable)
        Dim idx As Integer
        Dim tmp As DataTable
        Try
            idx = 0
            ' The first eight columns are added without a Contains check, so the incoming table
            ' must not already have them; only ReserveLocation_Index and NewItem are guarded.
            dtLocationBalance.Columns.Add(New DataColumn("Reference", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Reference2", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Plan_Process", GetType(Integer)))
            dtLocationBalance.Columns.Add(New DataColumn("DocumentPlan_No", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("DocumentPlanItem_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("AssetLocationBalance_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Asset_No", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("AssetSerial_No", GetType(String)))
            If Not dtLocationBalance.Columns.Contains("ReserveLocation_Index") Then
                dtLocationBalance.Columns.Add(New DataColumn("ReserveLocation_Index", GetType(String)))
            End If
            If Not dtLocationBalance.Columns.Contains("NewItem") Then
                dtLocationBalance.Columns.Add(New DataColumn("NewItem", GetType(Integer)))
            End If
            ' An empty grid means the incoming table becomes the source. For example, a first add
            ' of 3 rows binds those 3 rows, and a later add of 2 rows merges them in, giving 5.
            If grdReserveItemLocation.RowCount = 0 Then
                For Each dr As DataRow In dtLocationBalance.Rows
                    dr.Item("Plan_Process") = _Plan_Process
                    dr.Item("DocumentPlan_No") = _DocumentPlan_No
                    dr.Item("DocumentPlanItem_Index") = _DocumentPlanItem_Index
                    dr.Item("Reference") = _Reference

                    dr.Item("Reference2") = _Reference2
                    dr.Item("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                    dr.Item("Asset_No") = _Asset_No
                    dr.Item("AssetSerial_No") = _AssetSerial_No
                    ' The blank ReserveLocation_Index reflects that no saved reserve row exists
                    ' yet for a freshly picked line.
                    dr.Item("ReserveLocation_Index") = ""
                    dr.Item("NewItem") = _NewItem
                Next
                grdReserveItemLocation.DataSource = dtLocationBalance

            Else
                tmp = New DataTable
                ' tmp ends up as the grid's own bound object, which must be a DataTable. Merging
                ' into it therefore changes the displayed table directly, with no rebinding.
                tmp = grdReserveItemLocation.DataSource
                For Each dr As DataRow In dtLocationBalance.Rows
                    dr.Item("Plan_Process") = _Plan_Process
                    dr.Item("DocumentPlan_No") = _DocumentPlan_No
                    dr.Item("DocumentPlanItem_Index") = _DocumentPlanItem_Index
                    dr.Item("Reference") = _Reference
                    dr.Item("Reference2") = _Reference2
                    dr.Item("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                    dr.Item("Asset_No") = _Asset_No
                    dr.Item("AssetSerial_No") = _AssetSerial_No
                    dr.Item("ReserveLocation_Index") = ""
                    dr.Item("NewItem") = _NewItem
                Next
                ' DataTable.Merge appends the rows, or updates rows with a matching primary key if
                ' the table has one. It also adds any column present only in the incoming table,
                ' because the default MissingSchemaAction is Add.
                tmp.Merge(dtLocationBalance)
            End If
            ' Totals are recomputed on both paths, so they always include the lines just added.
            Call Get_SumData()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        ' Requires a chosen customer and ship-to, then opens the picking dialog with the document
        ' type, customer and consignee. After the dialog closes, it reads the picked table;
        ' Nothing means nothing was picked. The pending line fields are set before the table goes
        ' to setDataSoucreReserveItemLocation.
        Dim frmObj As WMS_STD_OUTB.frmPicking_Reserv
        Dim tb As DataTable
        Try
            If txtCustomer_Id.Tag = "" Or txtCustomer_Id.Text Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(8) ' "กรุณาเลือกผู้จอง"
                Exit Sub
            ElseIf txtCustomerShip_Id.Tag = "" Or txtCustomerShip_Name.Text Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(9) '"กรุณาเลือกผู้รับสินค้า"
                Exit Sub

            End If
            ' If no document type is selected, SelectedValue.ToString throws; the handler catches
            ' this and reports it through W_MSG_Error.
            frmObj = New WMS_STD_OUTB.frmPicking_Reserv(cboDocumentType.SelectedValue.ToString)
            frmObj.Customer_Id = txtCustomer_Id.Text
            frmObj.Customer_Index = txtCustomer_Id.Tag
            frmObj.Customer_Name = txtCustomer_Name.Text
            frmObj.Consignee_Index = txtCustomerShip_Id.Tag
            frmObj.Consignee_Name = txtCustomerShip_Name.Text

            ' A typed order number pre-ticks the dialog's order filter and copies the number into
            ' it.
            If txtOrderNO.Text <> "" Then
                frmObj.chkOrder_No.Checked = True
                frmObj.txtOrder_No.Text = txtOrderNO.Text
            End If
            frmObj.ShowDialog()

            ' The picked table is read before Dispose, while the dialog object is still intact.
            tb = frmObj.objTmpWithDrawItem
            frmObj.Dispose()
            If tb Is Nothing Then
                Exit Sub
            End If
            ' Every line added here gets Plan_Process 17 and blank plan, reference and asset
            ' fields. NewItem = 1 marks the line as unsaved, against 0 for lines loaded by
            ' GetReserveLocation_Edit.
            _Plan_Process = 17
            _DocumentPlan_No = ""
            _DocumentPlanItem_Index = ""
            _Reference = ""
            _Reference2 = ""
            _AssetLocationBalance_Index = ""
            _Asset_No = ""
            _AssetSerial_No = ""
            _NewItem = 1

            setDataSoucreReserveItemLocation(tb)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnCustomerShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomerShipping.Click
        ' Opens the consignee popup, filtered by the current customer Tag and _strOrder_Index. A
        ' non-empty choice sets Tag, name and code; an empty choice clears all three.
        Try
            Dim frmpopup As New frmConsignee_Popup
            frmpopup.Customer_Index = txtCustomer_Id.Tag
            frmpopup.Order_Index = _strOrder_Index
            frmpopup.ShowDialog()
            Dim strSelectedConsignee_Id As String = ""
            strSelectedConsignee_Id = frmpopup.Consignee_Index
            If strSelectedConsignee_Id <> "" Then
                txtCustomerShip_Id.Tag = strSelectedConsignee_Id
                txtCustomerShip_Name.Text = frmpopup.Consignee_Name
                txtCustomerShip_Id.Text = frmpopup.Consignee_ID
                ' Re-reads the master record by the new Tag. This overwrites name and code again
                ' and fills address, phone and fax, which the popup does not supply.
                getCustomerShipping()
            Else
                txtCustomerShip_Id.Tag = ""
                txtCustomerShip_Name.Text = ""
                txtCustomerShip_Id.Text = ""
            End If
            frmpopup.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        ' Opens the customer popup. A non-empty choice is placed in txtCustomer_Id.Tag before
        ' getCustomer runs, so getCustomer receives the index through Tag; an empty choice clears
        ' the customer fields.
        Try
            Dim frmCtmpopup As New WMS_STD_Master.frmCustmer_Popup
            frmCtmpopup.ShowDialog()
            Dim strSelectedCustomer_Index As String = ""
            strSelectedCustomer_Index = frmCtmpopup.Customer_Index
            If strSelectedCustomer_Index <> "" Then
                txtCustomer_Id.Tag = strSelectedCustomer_Index
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
            frmCtmpopup.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Works on the current grid row. First it releases reserved stock through the picking
        ' layer, for the location balance and, if present, the asset balance. Next it deletes the
        ' saved reserve row when an index exists. Finally it deletes the row from the bound table.
        Try
            Dim oReserve_WithdrawLocationLayer As WMS_STD_OUTB_Reserv_Datalayer.ml_Reserve_WithdrawItemLocation

            If grdReserveItemLocation.RowCount = 0 Then
                Exit Sub
            End If

            If grdReserveItemLocation.CurrentRow.Cells("col_locationbalance_index").Value Is Nothing = False Then
                Dim oPickingLayer As WMS_STD_OUTB_Datalayer.PICKING
                oPickingLayer = New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.Manual)
                Dim LocationBalance_Index As String = grdReserveItemLocation.CurrentRow.Cells("col_locationbalance_index").Value.ToString
                ' Val reads the leading number of the text and gives 0 when there is none. For
                ' example, "12.5" gives 12.5, and a DBNull cell, whose ToString is "", gives 0.
                Dim SKU As Double = Val(grdReserveItemLocation.CurrentRow.Cells("Col_Qty_sku").Value.ToString)
                Dim Weight As Double = Val(grdReserveItemLocation.CurrentRow.Cells("Col_Weight").Value.ToString)
                Dim Volume As Double = Val(grdReserveItemLocation.CurrentRow.Cells("Col_Volume").Value.ToString)
                Dim Units As Double = Val(grdReserveItemLocation.CurrentRow.Cells("col_ItemQty").Value.ToString)
                Dim Price As Double = Val(grdReserveItemLocation.CurrentRow.Cells("col_Price").Value)

                ' The release uses the row's own quantity, weight, volume, units and price, so the
                ' amounts returned match what this line reserved.
                oPickingLayer.DELETE_RESERVLOCATIONBALANCE(LocationBalance_Index, SKU, Weight, Volume, Units, Price) 'Delete Qty on Reserv
                If grdReserveItemLocation.CurrentRow.Cells("col_AssetLocationBalance_Index").Value Is Nothing = False Then
                    Dim AssetLocationBalance_Index As String = grdReserveItemLocation.CurrentRow.Cells("col_AssetLocationBalance_Index").Value.ToString
                    oPickingLayer.DELETE_RESERV_ASSETLOCATIONBALANCE(AssetLocationBalance_Index, SKU, Weight, Volume, Units, Price)
                End If
            End If
            ' This test runs independently of the balance branch, so a saved reserve row is
            ' deleted even when the line has no location balance index.
            If grdReserveItemLocation.CurrentRow.Cells("col_ReserveLocation_Index").Value Is Nothing = False Then
                Dim strReserv_ID As String = grdReserveItemLocation.CurrentRow.Cells("col_ReserveLocation_Index").Value.ToString
                oReserve_WithdrawLocationLayer = New WMS_STD_OUTB_Reserv_Datalayer.ml_Reserve_WithdrawItemLocation
                oReserve_WithdrawLocationLayer.delete_ReserveItem(strReserv_ID)
            End If
            ' The line goes from the bound table too (Mono's RemoveAt leaves it there, and closing would give its stock back again).
            CType(grdReserveItemLocation.CurrentRow.DataBoundItem, DataRowView).Delete()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Needs both customer and ship-to codes in Text, plus at least one grid line. SaveAdd and
        ' SaveEdit both call Save_ReserveItem, and View does nothing. The print controls are
        ' enabled in every case that passes validation, View included.
        Try
            ' These checks test Text, whereas btnAddItem_Click tests Tag, so a code typed in
            ' without a lookup passes here.
            If txtCustomer_Id.Text = "" Then
                W_MSG_Information("กรุณาเลือกผู้จอง")
                Exit Sub
            ElseIf txtCustomerShip_Id.Text = "" Then
                W_MSG_Information("กรุณาเลือกผู้รับสินค้า")
                Exit Sub
            End If
            If grdReserveItemLocation.RowCount = 0 Then
                W_MSG_Information_ByIndex(300003)
                Exit Sub
            End If


            Select Case objStatus
                Case enuOperation_Type.SaveAdd
                    Save_ReserveItem()
                Case enuOperation_Type.SaveEdit
                    Dim _IndexEdit As String = _Reserve_index
                    Save_ReserveItem()
                Case enuOperation_Type.View
            End Select
            cboPrint.Enabled = True
            btnPrint.Enabled = True
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Takes the report name from cboPrint's value, builds a Reserve_Index filter clause for
        ' Loading_Report, and shows the loaded report modally in the viewer. The inner Catch
        ' reports load or display errors; the outer one covers a failing SelectedValue read.
        Dim frm As WMS_STD_OUTB_Report.frmReportViewerMain
        Dim Loadrpt As WMS_STD_OUTB_Report.Loading_Report

        Dim strRpt_Name As String
        Dim RptLayer As WMS_STD_Master.config_Report
        Try
            RptLayer = New WMS_STD_Master.config_Report
            strRpt_Name = cboPrint.SelectedValue.ToString
            Try
                frm = New WMS_STD_OUTB_Report.frmReportViewerMain

                ' The filter starts with "And" because Loading_Report receives it as an extra
                ' condition. Quotes in _Reserve_index are doubled so the value stays inside its
                ' literal.
                Loadrpt = New WMS_STD_OUTB_Report.Loading_Report(strRpt_Name, "And Reserve_Index ='" & Replace(_Reserve_index, "'", "''") & "'")

                frm.CrystalReportViewer1.ReportSource = Loadrpt.LoadReport()
                frm.ShowDialog()

            Catch ex As Exception
                W_MSG_Error(ex.Message)
            Finally

            End Try
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
