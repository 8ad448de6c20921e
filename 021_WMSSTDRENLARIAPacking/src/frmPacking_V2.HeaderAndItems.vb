' Loads a saved packing job into this form: the header fields, the service-rate work-time section
' and the line-item grid. It also handles picking a customer or product through popups, deleting
' grid lines, and looking up a SKU when a code is typed into the grid. Each datalayer object fills
' its own DataTable property, and the code copies the first row, or every row, into control Text,
' Tag, SelectedValue or grid cells. Tags hold database index keys and Text holds the visible
' codes, and several lookups read the Tag, so it must be set before they run. The _Packing_Index
' field keys the header, work-time, detail and delete calls, and ListPW_Index gathers the
' work-time row keys.
Imports System
Imports System.Data
Imports System.Math
Imports System.Data.SqlClient

Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula.CF_Calculate
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_RENLARIA_Report

Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports WMS_STD_CONFIGURATION

Partial Public Class frmPacking_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header controls and the three work-round rows for the job keyed by the
    ''' _Packing_Index field. It reads the first header row, then the work-time rows, and finishes
    ''' with fn_status_buttom. Errors are rethrown to the caller, which must handle them.
    ''' </summary>
    Private Sub getPackingHeader(ByVal Packing_Index As String)
        Dim conString As String = ""
        Dim obj_Pk As tb_Packing
        Dim dtStatus As DataTable = New DataTable
        Dim dtWorkTime As DataTable = New DataTable
        obj_Pk = New tb_Packing
        ' The lookup key comes from the form field _Packing_Index, so that field must be set
        ' before this runs.
        conString = _Packing_Index
        obj_Pk.getView_Packing_Header(conString, "")
        dtStatus = obj_Pk.DataTable
        Try

            ' With no header row, every header control keeps its current value, but the work-time
            ' part below still runs.
            If dtStatus.Rows.Count > 0 Then
                ' CDate throws if Packing_Date is DBNull, and the Catch passes that on to the
                ' caller.
                dtpPacking_Date.Value = CDate(dtStatus.Rows(0).Item("Packing_Date"))
                status = CInt(dtStatus.Rows(0).Item("status").ToString)
                txtPacking_No.Text = dtStatus.Rows(0).Item("Packing_No").ToString
                cboDocumentType.Text = dtStatus.Rows(0).Item("Description").ToString
                txtTime.Text = dtStatus.Rows(0).Item("Str1").ToString

                txtCustomer_Id.Text = dtStatus.Rows(0).Item("Customer_Id").ToString
                ' The Tag keeps the Customer_Index key while Text shows the code. getCustomer and
                ' the product popup both read this Tag.
                txtCustomer_Id.Tag = dtStatus.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Name.Text = dtStatus.Rows(0).Item("Customer_Name").ToString
                txtDocref1.Text = dtStatus.Rows(0).Item("Ref_No1").ToString
                txtDocref2.Text = dtStatus.Rows(0).Item("Ref_No2").ToString
                txtComment.Text = dtStatus.Rows(0).Item("comment").ToString
                txtSku_Id.Tag = dtStatus.Rows(0).Item("Sku_Index").ToString
                txtSku_Id.Text = dtStatus.Rows(0).Item("Sku_Id").ToString
                txtProduct.Text = dtStatus.Rows(0).Item("Product_Name_th").ToString

                txtNumproduct.Text = dtStatus.Rows(0).Item("Qty_Product").ToString
                ' Format pads to four decimals, so a stored weight of 1.5 shows as "1.5000".
                ' Product_Value below is shown as stored, without formatting.
                txtWeight.Text = Format(dtStatus.Rows(0).Item("Weight"), "0.0000")
                txtWeightTotal.Text = Format(dtStatus.Rows(0).Item("Weight_Sum"), "0.0000")
                txtValumeX.Text = Format(dtStatus.Rows(0).Item("VolumeX"), "0.0000")
                txtValumeY.Text = Format(dtStatus.Rows(0).Item("VolumeY"), "0.0000")
                txtValumeZ.Text = Format(dtStatus.Rows(0).Item("VolumeZ"), "0.0000")
                txtValume.Text = Format(dtStatus.Rows(0).Item("Volume"), "0.0000")
                txtTotalValue.Text = dtStatus.Rows(0).Item("Product_Value").ToString
                ' The dates go in as dates, not as text (Mono's picker reads a text day-first date as
                ' month-first); a job saved without them leaves the pickers as they are.
                If Not IsDBNull(dtStatus.Rows(0).Item("Mfg_Date")) Then DtpMfgDate.Value = dtStatus.Rows(0).Item("Mfg_Date")
                If Not IsDBNull(dtStatus.Rows(0).Item("Exp_Date")) Then DtpExpDate.Value = dtStatus.Rows(0).Item("Exp_Date")
                txtLot.Text = dtStatus.Rows(0).Item("Plot").ToString
                ' cboPackage must be bound to this SKU's packages before its SelectedValue is set.
                ' Otherwise the index below would match no item.
                getPackage(dtStatus.Rows(0).Item("Sku_Index").ToString)
                cboPackage.SelectedValue = dtStatus.Rows(0).Item("Package_Index").ToString
                cboCurrency.SelectedValue = dtStatus.Rows(0).Item("Currency_Index").ToString
                cboItemStatus.SelectedValue = dtStatus.Rows(0).Item("ItemStatus_Index").ToString
                ' Setting Checked raises chkServiceRate_CheckedChanged, which turns the radio
                ' buttons on or off before the checks below. CBool accepts "True"/"False" or
                ' numeric text only.
                chkServiceRate.Checked = CBool(dtStatus.Rows(0).Item("Cost").ToString) 'Cost
                ' Any text other than empty or "0" counts as a per-piece cost, so "150" checks
                ' rbtNum. Because this is a string test, "0.00" would also count as set.
                If Not (dtStatus.Rows(0).Item("Cost_WorkTotal").ToString = "" Or dtStatus.Rows(0).Item("Cost_WorkTotal").ToString = "0") Then
                    rbtNum.Checked = True
                End If
                txtNumQuantity.Text = dtStatus.Rows(0).Item("Qty_Work").ToString
                txtTypeQuantity.Text = dtStatus.Rows(0).Item("Type_Work").ToString
                txtCostperwork.Text = dtStatus.Rows(0).Item("Cost_PerWork").ToString
                txtCostworktotal.Text = dtStatus.Rows(0).Item("Cost_WorkTotal").ToString

                txtTimetotal.Text = dtStatus.Rows(0).Item("House_Total").ToString
                txtNumEmtotal.Text = dtStatus.Rows(0).Item("Employee_Total").ToString
                txtHperEmtotal.Text = dtStatus.Rows(0).Item("House_perEmployee_Total").ToString
                txtCosttotal.Text = dtStatus.Rows(0).Item("Cost_Time_Total").ToString
                Dim chk As Integer
                ' Applies the same empty-or-"0" rule to the time-based total: "0" leaves rbtTime
                ' alone, and "12.5" checks it.
                If (dtStatus.Rows(0).Item("Cost_Time_Total").ToString = "" OrElse dtStatus.Rows(0).Item("Cost_Time_Total").ToString = "0") Then
                    chk = 0
                Else
                    chk = 1
                End If
                If chk = 1 Then
                    rbtTime.Checked = True
                End If
                ' Without a service rate, both cost modes and their group boxes are cleared and
                ' locked. This wins over the radio checks made just above.
                If chkServiceRate.Checked = False Then
                    rbtNum.Enabled = False
                    rbtTime.Enabled = False
                    rbtNum.Checked = False
                    rbtTime.Checked = False
                    gbInOut.Enabled = False
                    gbWork.Enabled = False
                End If
            End If
            '/////////////////////////////////////////////////////////////////////////Worktime///////////////////////////////////////////////////////////////////////////////////////////////
            Dim obj_PackingworkTime As New tb_Packing_WorkTime
            Dim str_Pw_Index As String
            Dim PW As String
            Dim pWork As Integer
            ' Work-time rows use the same _Packing_Index key as the header.
            str_Pw_Index = _Packing_Index
            obj_PackingworkTime.getPacking_WorkTime(str_Pw_Index)
            dtWorkTime = obj_PackingworkTime.DataTable

            Dim chk2 As Integer
            ' The row-count test comes first, so a job with no header row reaches this point
            ' without an index error. OrElse keeps the column reads from running on an empty
            ' table.
            If dtStatus.Rows.Count = 0 OrElse (dtStatus.Rows(0).Item("Cost_Time_Total").ToString = "" OrElse dtStatus.Rows(0).Item("Cost_Time_Total").ToString = "0") Then
                chk2 = 0
            Else
                chk2 = 1
            End If
            ' Unlike the first check, this one also needs the service rate to be on. Time mode
            ' therefore stays unchecked once the block above has cleared it.
            If chk2 = 1 AndAlso chkServiceRate.Checked = True Then
                rbtTime.Checked = True
            End If

            ' An empty work-time table skips the loop, and the round text boxes keep their current
            ' values.
            For pWork = 0 To dtWorkTime.Rows.Count - 1

                PW = dtWorkTime.Rows(pWork)("Packing_WorkTime_Index").ToString
                ' Every work-time row key is appended to ListPW_Index, whatever its round. This
                ' method does not clear the list first, so loading twice adds the keys twice.
                ListPW_Index.Add(PW)

                ' Only rounds "1", "2" and "3" have text boxes. Rows with any other Work_Round
                ' value are kept only in ListPW_Index.
                If dtWorkTime.Rows(pWork)("Work_Round").ToString = "1" Then
                    txtTimework1.Text = dtWorkTime.Rows(pWork)("Work_House").ToString
                    txtNumEm1.Text = dtWorkTime.Rows(pWork)("Employee_num").ToString
                    txtHperEm1.Text = dtWorkTime.Rows(pWork)("House_perEmployee").ToString
                    txtCosttotal1.Text = dtWorkTime.Rows(pWork)("ServiceRate").ToString
                End If

                If dtWorkTime.Rows(pWork)("Work_Round").ToString = "2" Then
                    txtTimework2.Text = dtWorkTime.Rows(pWork)("Work_House").ToString
                    txtNumEm2.Text = dtWorkTime.Rows(pWork)("Employee_num").ToString
                    txtHperEm2.Text = dtWorkTime.Rows(pWork)("House_perEmployee").ToString
                    txtCosttotal2.Text = dtWorkTime.Rows(pWork)("ServiceRate").ToString
                End If

                If dtWorkTime.Rows(pWork)("Work_Round").ToString = "3" Then
                    txtTimework3.Text = dtWorkTime.Rows(pWork)("Work_House").ToString
                    txtNumEm3.Text = dtWorkTime.Rows(pWork)("Employee_num").ToString
                    txtHperEm3.Text = dtWorkTime.Rows(pWork)("House_perEmployee").ToString
                    txtCosttotal3.Text = dtWorkTime.Rows(pWork)("ServiceRate").ToString
                End If

            Next

            ' Runs only after all header and work-time controls have been filled.
            fn_status_buttom()

        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local references are dropped. The tables already copied into the controls
            ' are unaffected.
            dtStatus = Nothing
            dtWorkTime = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds grdItem from the job's detail rows, keyed by _Packing_Index, one grid row per
    ''' detail row in the order the datalayer returns them.
    ''' </summary>
    Private Sub getPackingDetail(ByVal Packing_Index As String)
        Dim conString As String = ""
        Dim obj_Pk As New tb_Packing
        Dim dtDetail As DataTable = New DataTable
        conString = _Packing_Index
        obj_Pk.getView_Packing_Detail(conString)

        dtDetail = obj_Pk.DataTable
        grdItem.Update()
        Try

            ' Clearing first means a reload replaces the lines rather than appending to them.
            grdItem.Rows.Clear()

            For i As Integer = 0 To dtDetail.Rows.Count - 1
                With grdItem
                    ' Rows.Add places each new row at index i, so the Rows(i) writes below target
                    ' the row just added.
                    .Rows.Add()
                    .Rows(i).Cells("ColIndex").Value = dtDetail.Rows(i).Item("PackingItem_Index").ToString
                    ' Line numbers are 1-based and follow the order of the rows here, not any
                    ' stored line number.
                    .Rows(i).Cells("ColDetailNo").Value = i + 1
                    .Rows(i).Cells("ColSKU_Id").Value = dtDetail.Rows(i).Item("Sku_Id").ToString
                    ' FormatNumber with 2 digits turns "12.5" into "12.50". CDbl throws on an
                    ' empty or DBNull quantity.
                    .Rows(i).Cells("ColQty").Value = FormatNumber(CDbl(dtDetail.Rows(i).Item("Qty").ToString), 2)
                    .Rows(i).Cells("cbo_ItemStatus").Value = dtDetail.Rows(i).Item("ItemStatus_Index").ToString
                    ' ColUnit receives the package key, not its name.
                    .Rows(i).Cells("ColUnit").Value = dtDetail.Rows(i).Item("Package_Index").ToString
                    .Rows(i).Cells("ColComment").Value = dtDetail.Rows(i).Item("comment").ToString
                    .Rows(i).Cells("col_Qty_WithDraw").Value = FormatNumber(CDbl(dtDetail.Rows(i).Item("Qty_WithDraw").ToString), 2)

                End With
            Next

            grdItem.Update()
            grdItem.Refresh()


        Catch ex As Exception
            Throw ex
        Finally
            dtDetail = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' When checked, this only re-enables the two mode radio buttons. The group boxes are not
    ''' re-enabled here.
    ''' </summary>
    Private Sub chkServiceRate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkServiceRate.CheckedChanged
        Try
            If chkServiceRate.Checked = True Then
                rbtNum.Enabled = True
                rbtTime.Enabled = True
            Else
                ' Setting Checked to False again does not raise the event a second time, since the
                ' value does not change.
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
    ''' <summary>
    ''' Opens the customer popup as a modal dialog. After it closes, the form keeps either a fully
    ''' resolved customer or none at all.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim frm_Sc As frmCustmer_Popup

        Dim strCustomerID As String
        Try

            frm_Sc = New frmCustmer_Popup
            ' ShowDialog blocks, so Customer_Index is read only after the user has closed the
            ' popup.
            frm_Sc.ShowDialog()

            strCustomerID = ""
            strCustomerID = frm_Sc.Customer_Index
            ' A chosen key is stored in the Tag first, because getCustomer looks the customer up
            ' by that Tag.
            If strCustomerID <> "" Then
                txtCustomer_Id.Tag = strCustomerID
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            ' If either the code or the name came back blank, the key is dropped too. This stops a
            ' Tag from pointing to a customer the form does not show.
            If txtCustomer_Id.Text = "" Or txtCustomer_Name.Text = "" Then
                txtCustomer_Id.Tag = ""
            End If

            ' The popup is closed and disposed only after its Customer_Index has been read.
            frm_Sc.Close()
            frm_Sc.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the customer code and name from the key in txtCustomer_Id.Tag, or blanks all three
    ''' fields when no row matches. The Tag must not be Nothing, because ToString is called on it.
    ''' </summary>
    Private Sub getCustomer()
        Dim obj_CUS As New ms_Customer(ms_Customer.enuOperation_Type.PopupSearch)
        Dim dtCustomer As New DataTable
        Try

            ' The search column is passed as "Customer_Index", so the lookup is by key, not by the
            ' visible code.
            obj_CUS.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            dtCustomer = obj_CUS.DataTable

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
            obj_CUS = Nothing
            dtCustomer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' A customer must be chosen first. The product popup is filtered by that customer's key, and
    ''' info message 8 is shown when no customer is set.
    ''' </summary>
    Private Sub SearchProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchProduct.Click
        Dim frm_Lp As frmProduct_Popup = Nothing

        Try

            If txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            ' Passes the customer key from the Tag, not the visible code.
            frm_Lp = New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.PopupSearch, txtCustomer_Id.Tag)
            frm_Lp.Picking_Bom_Filter = "Filter"
            frm_Lp.ShowDialog()

            frm_Lp.Close()
            ' The popup's values are copied even when nothing was picked, so cancelling can blank
            ' the product fields.
            txtSku_Id.Text = frm_Lp.Sku_ID
            txtSku_Id.Tag = frm_Lp.Sku_Index
            txtProduct.Text = frm_Lp.Sku_Des_th

            ' With no SKU key, the package and dimension lookup is skipped.
            If frm_Lp.Sku_Index = "" Then
                Exit Sub
            End If
            getSkuDetail(frm_Lp.Sku_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            If frm_Lp IsNot Nothing Then frm_Lp.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads packages, dimensions, weight and default package for the chosen SKU, then turns btnBom
    ''' on only when a packing BOM exists for it.
    ''' </summary>
    Private Sub getSkuDetail(ByVal pstrSku_Index As String)
        Dim obj_Sku As ms_SKU
        Dim obj_PkBom As tb_PackingBom
        Dim dtSku As DataTable
        Dim strPackage As String

        Try
            ' Binds cboPackage before the default Package_Index is applied further down, so the
            ' selection can find its item.
            getPackage(pstrSku_Index)

            obj_Sku = New ms_SKU(ms_SKU.enuOperation_Type.PopupSearch)
            dtSku = New DataTable
            strPackage = ""
            ' The detail lookup uses the visible SKU code in txtSku_Id.Text; the BOM check below
            ' uses the key in its Tag.
            obj_Sku.getSKU_Detail(txtSku_Id.Text.ToString)

            dtSku = obj_Sku.DataTable
            If dtSku.Rows.Count > 0 Then

                ' Each size, volume and weight field is overwritten only when the SKU supplies a
                ' value. Empty columns leave the previous entries in place.
                If dtSku.Rows(0)("Unit_Width").ToString <> "" Then
                    txtValumeX.Text = dtSku.Rows(0)("Unit_Width").ToString
                End If
                If dtSku.Rows(0)("Unit_Length").ToString <> "" Then
                    txtValumeY.Text = dtSku.Rows(0)("Unit_Length").ToString
                End If
                If dtSku.Rows(0)("Unit_Height").ToString <> "" Then
                    txtValumeZ.Text = dtSku.Rows(0)("Unit_Height").ToString
                End If
                If dtSku.Rows(0)("Unit_Volume").ToString <> "" Then
                    txtValume.Text = dtSku.Rows(0)("Unit_Volume").ToString
                End If

                If dtSku.Rows(0)("UnitWeight").ToString <> "" Then
                    txtWeight.Text = dtSku.Rows(0)("UnitWeight").ToString
                End If

                If dtSku.Rows(0)("Package_Index").ToString <> "" Then
                    cboPackage.SelectedValue = dtSku.Rows(0)("Package_Index").ToString
                End If

            End If

            obj_PkBom = New tb_PackingBom
            ' isExistID uses the SKU key, so txtSku_Id.Tag must be set before this method is
            ' called.
            If obj_PkBom.isExistID(txtSku_Id.Tag.ToString) = True Then
                btnBom.Enabled = True
            Else
                btnBom.Enabled = False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds cboPackage to the packages of one SKU, showing the "Package" column and returning
    ''' "Package_Index" as the selected value.
    ''' </summary>
    Private Sub getPackage(ByVal SKU_Index As String)
        Dim obj_SkuPg As New ms_SKU(ms_SKU.enuOperation_Type.PopupSearch)
        Dim dtPackage As New DataTable

        Try

            obj_SkuPg.getSKU_Package(SKU_Index)
            dtPackage = obj_SkuPg.DataTable
            ' DisplayMember and ValueMember are set before DataSource, so binding uses the right
            ' columns from the start.
            With cboPackage
                .DisplayMember = "Package"
                .ValueMember = "Package_Index"
                .DataSource = dtPackage
            End With
            cboPackage.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ' Setting dtPackage to Nothing only clears the local variable. cboPackage still holds
            ' the table as its DataSource.
            obj_SkuPg = Nothing
            dtPackage = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the SKU code and Thai product name from the key in txtSku_Id.Tag, or blanks all
    ''' three when no row matches.
    ''' </summary>
    Private Sub getProduct()
        Dim obj_SKU As New ms_SKU(ms_SKU.enuOperation_Type.PopupSearch)
        Dim dtSku As New DataTable
        Try

            ' ToString on the Tag requires it to be set, even if only to an empty string.
            obj_SKU.getPopup_Product(txtSku_Id.Tag.ToString)
            dtSku = obj_SKU.DataTable

            If dtSku.Rows.Count > 0 Then
                txtSku_Id.Tag = dtSku.Rows(0).Item("Sku_Index").ToString
                txtSku_Id.Text = dtSku.Rows(0).Item("Sku_Id").ToString
                txtProduct.Text = dtSku.Rows(0).Item("Product_Name_th").ToString
            Else
                txtSku_Id.Tag = ""
                txtSku_Id.Text = ""
                txtProduct.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            obj_SKU = Nothing
            dtSku = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Removes the current grid line. A line with no ColIndex exists only in the grid and is just
    ''' removed; a saved line is also deleted in the database.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim pk_Index As String
        Dim PackingItem_index As String
        Dim tran As PackingTransaction
        Dim strError As String
        Try
            ' A RowCount of 1 or less means the grid holds at most the blank entry row, so there
            ' is nothing to delete.
            If grdItem.RowCount <= 1 Then Exit Sub

            ' The last row is the blank entry row, so selecting it deletes nothing.
            If grdItem.Rows.Count - 1 = grdItem.CurrentRow.Index Then
                Exit Sub
            End If

            ' An empty ColIndex marks a line typed in but never saved. Only the grid row is
            ' removed.
            If grdItem.CurrentRow.Cells("ColIndex").Value Is Nothing Then
                If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                    grdItem.Rows.RemoveAt(grdItem.CurrentRow.Index)

                End If

            Else

                If W_Language.W_MSG_Confirm_ByIndex(5) = Windows.Forms.DialogResult.Yes Then
                    pk_Index = _Packing_Index
                    If grdItem.Rows(grdItem.CurrentRow.Index).Cells("ColIndex").Value Is Nothing Then
                        grdItem.Rows.RemoveAt(grdItem.CurrentRow.Index)
                        Exit Sub
                    Else
                        PackingItem_index = grdItem.Rows(grdItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
                    End If

                    ' The delete is keyed by both the packing job and the packing item index.
                    ' SaveData returns an empty string on success.
                    tran = New PackingTransaction(PackingTransaction.enuOperation_Type.DELETE, pk_Index, PackingItem_index)
                    strError = tran.SaveData
                    tran = Nothing
                    ' The grid row is removed whatever SaveData returned. A failed delete
                    ' therefore still disappears from the grid, with message 1 shown instead of 2.
                    grdItem.Rows.RemoveAt(grdItem.CurrentRow.Index)
                    grdItem.Refresh()
                    grdItem.Update()
                    If strError <> "" Then
                        W_Language.W_MSG_Information_ByIndex(1)
                        Exit Sub
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                    End If
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts to edits in the item grid, but only to the SKU code column.
    ''' </summary>
    Private Sub grdItem_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItem.CellValueChanged
        Try

            Dim dgList As DataGridView
            Dim Sku_Id As String
            Dim ColName As String

            ' A RowIndex of -1 is the header row, which has no cells to read.
            If e.RowIndex <= -1 Then Exit Sub
            dgList = CType(sender, DataGridView)
            Sku_Id = ""
            ColName = dgList.Columns(e.ColumnIndex).Name

            ' Only edits to the SKU code column trigger a lookup. getSKU_Detail writes ColSKU_Id
            ' only when it changes, so its write does not raise this event without end.
            If ColName = "ColSKU_Id" Then
                Sku_Id = CStr(grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value)
                getSKU_Detail(Sku_Id, e.RowIndex)

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets a line's status combo from an item status code. When no status matches, the cell keeps
    ''' its value.
    ''' </summary>
    Private Sub getItemStatus_To_LineItem(ByVal ItemStatus_Id As String, ByVal RowIndex As Integer)
        Dim obj_ItemSt As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.PopupSearch)
        Dim dtItemStatus As New DataTable

        Try

            obj_ItemSt.getItemStatus(ItemStatus_Id)
            dtItemStatus = obj_ItemSt.DataTable
            If dtItemStatus.Rows.Count > 0 Then
                grdItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = dtItemStatus.Rows(0)("ItemStatus_Index").ToString
            End If

        Catch ex As Exception
            Throw ex
        Finally
            obj_ItemSt = Nothing
            dtItemStatus = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills one grid line from a typed SKU code. A match fills the name, key, package and unit; a
    ''' miss blanks the line and warns only if a code had been typed.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim obj_sku As New ms_SKU(ms_SKU.enuOperation_Type.PopupSearch)
        Dim dtSKU As New DataTable
        Dim Sku_index As String = ""
        Dim Package_index As String = ""
        Dim pk As String = ""


        Try

            obj_sku.getSKU_Detail(Sku_Id)
            dtSKU = obj_sku.DataTable

            If dtSKU.Rows.Count > 0 Then
                ' The line number is written as text here, while getPackingDetail writes it as a
                ' number.
                grdItem.Rows(RowIndex).Cells("ColDetailNo").Value = CStr(RowIndex + 1)
                grdItem.Rows(RowIndex).Cells("ColProductName").Value = dtSKU.Rows(0)("Str1").ToString
                grdItem.Rows(RowIndex).Cells("ColSku_Index").Value = dtSKU.Rows(0)("SKU_Index").ToString
                grdItem.Rows(RowIndex).Cells("ColSKU_Id").Tag = dtSKU.Rows(0)("SKU_Index").ToString
                ' The code is rewritten only when the database spelling differs. An equal value is
                ' left alone so the cell-change event is not raised again.
                If CStr(grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value) <> dtSKU.Rows(0)("SKU_Id").ToString Then grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value = dtSKU.Rows(0)("SKU_Id").ToString
                ' ColSku_Package and ColUnit both get the SKU's default package: the name in Value
                ' and the key in Tag.
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag = dtSKU.Rows(0)("Package_Index").ToString
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Value = dtSKU.Rows(0)("Package").ToString
                grdItem.Rows(RowIndex).Cells("ColUnit").Tag = dtSKU.Rows(0)("Package_Index").ToString
                grdItem.Rows(RowIndex).Cells("ColUnit").Value = dtSKU.Rows(0)("Package").ToString
                Package_index = dtSKU.Rows(0)("Package_Index").ToString
                ' Read back from the cell just filled, so it holds the SKU key found above.
                Sku_index = grdItem.Rows(RowIndex).Cells("ColSku_Index").Value
            Else
                ' The warning is skipped when the cell is already empty. A cleared cell, or the
                ' blanking below, then causes no second message.
                If grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value <> "" Then
                    W_Language.W_MSG_Information("ไม่พบรหัส SKU นี้ ในฐานข้อมูล กรุณาป้อนรหัส SKU ใหม่อีกครั้ง")
                End If

                ' Blanks the key, name and package cells so no value from an earlier SKU stays on
                ' the line.
                grdItem.Rows(RowIndex).Cells("ColSku_Index").Value = ""
                grdItem.Rows(RowIndex).Cells("ColProductName").Value = ""
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Value = ""
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag = ""

                Sku_index = grdItem.Rows(RowIndex).Cells("ColSku_Index").Value
                grdItem.Rows(RowIndex).Cells("ColSKU_Id").Tag = ""
                If CStr(grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value) <> "" Then grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value = ""
                grdItem.Rows(RowIndex).Cells("ColDetailNo").Value = ""
                grdItem.Rows(RowIndex).Cells("ColSku_Index").Value = ""
            End If

            If Sku_index <> "" Then
                ' Runs only for a SKU found in the database. In the not-found branch Sku_index is
                ' read back from ColSku_Index after it was blanked, so the package and unit step is
                ' skipped there.
                getSKU_Package(Sku_index, Package_index, RowIndex)


                ' A package key stored in ColIndex.Tag takes precedence over the SKU default. A
                ' Tag that is Nothing compares equal to "" here, so an untagged line falls back to
                ' the default package from ColSku_Package.Tag.
                If Not grdItem.Rows(RowIndex).Cells("ColIndex").Tag = "" Then

                    grdItem.Rows(RowIndex).Cells("ColUnit").Value = grdItem.Rows(RowIndex).Cells("ColIndex").Tag
                    grdItem.Rows(RowIndex).Cells("ColUnit").Tag = grdItem.Rows(RowIndex).Cells("ColIndex").Tag
                Else
                    grdItem.Rows(RowIndex).Cells("ColUnit").Value = grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag
                    grdItem.Rows(RowIndex).Cells("ColUnit").Tag = grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag
                End If

            End If

        Catch ex As Exception
            Throw ex
        Finally
            obj_sku = Nothing
            dtSKU = Nothing

        End Try
    End Sub
End Class
