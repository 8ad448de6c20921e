' Loads the form's lookup combo boxes, handles customer and SKU selection through popup dialogs,
' runs the search for the selected tab and prints the stock card report. Popups and lookups keep
' the chosen customer index in txtCustomerID.Tag and the SKU index in strSKUIndex and
' txtSKUID.Tag. Later searches and lookups read those values back. The private lookup helpers
' rethrow their errors, and the button handlers catch them and show them through W_Language.
Imports WMS_SM_Formula
Imports GarteMex

Partial Public Class frmStockCard_V2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SKU index of the current product selection. The SKU popup and getSukDetail set it, and it is
    ''' cleared when the popup returns no SKU.
    ''' </summary>
    Dim strSKUIndex As String

    ''' <summary>
    ''' Binds cboReference to the reference order rows for the given process id. Errors go to the
    ''' caller, and the Finally only drops the local references.
    ''' </summary>
    Private Sub GetReference(ByVal intProcess_Id As Integer)
        Dim _DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.NO_INSERT_UPDATE_DELETE)
        Dim _DataTable As New DataTable

        Try
            _DocumentType.getReference_Order(intProcess_Id)
            _DataTable = _DocumentType.DataTable

            ' For a language other than Eng or Thai, DisplayMember keeps whatever value it already
            ' had.
            Select Case WV_Language.Current_Language
                Case W_Language.enmLanguage.Eng
                    Me.cboReference.DisplayMember = "Description_en"
                Case W_Language.enmLanguage.Thai
                    Me.cboReference.DisplayMember = "Description_th"
            End Select
            Me.cboReference.ValueMember = "ValueMember"
            ' DataSource is assigned last so the combo binds with its display and value columns
            ' already chosen.
            Me.cboReference.DataSource = _DataTable

        Catch ex As Exception
            Throw ex
        Finally
            _DocumentType = Nothing
            _DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboItemStatus with item statuses, showing the status name and keeping ItemStatus_Index
    ''' as the value.
    ''' </summary>
    Private Sub getItemStatus_To_ComboBox()
        Dim _itemstatus As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.NO_INSERT_UPDATE_DELETE)
        Dim _DataTable As New DataTable

        Try
            _itemstatus.getItemStatus()
            _DataTable = _itemstatus.DataTable
            With cboItemStatus
                .DisplayMember = "ItemStatus"
                .ValueMember = "ItemStatus_Index"
                .DataSource = _DataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _itemstatus = Nothing
            _DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cbProductType with product types, showing Description and keeping ProductType_Index as
    ''' the value.
    ''' </summary>
    Private Sub getProductType_To_ComboBox()
        Dim _ProductType As New ms_ProductType(ms_ProductType.enuOperation_Type.NO_INSERT_UPDATE_DELETE)
        Dim _DataTable As New DataTable

        Try
            _ProductType.getProductType()
            _DataTable = _ProductType.DataTable
            With cbProductType
                .DisplayMember = "Description"
                .ValueMember = "ProductType_Index"
                .DataSource = _DataTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _ProductType = Nothing
            _DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the customer fields from the configured default customer and uses only the first row.
    ''' With no rows the fields stay unchanged. Unlike the private lookups, errors are shown in a
    ''' message box here rather than rethrown.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim _CustomSetting As New config_CustomSetting
        Dim _DataTable As New DataTable
        Try
            _CustomSetting.GetDEFAULT_CUSTOMER_INDEX()
            _DataTable = _CustomSetting.DataTable
            If _DataTable.Rows.Count > 0 Then
                txtCustomerID.Tag = _DataTable.Rows(0)("Customer_Index").ToString
                txtCustomerID.Text = _DataTable.Rows(0)("Customer_Id").ToString
                txtCustomerName.Text = _DataTable.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _DataTable = Nothing
            _CustomSetting = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the package text into the unit label beside the total quantity, so each SKU lookup
    ''' also updates that label.
    ''' </summary>
    Private Sub txtPack_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPackage.TextChanged
        Try
            Dim _UOM As String = ""
            _UOM = Me.txtPackage.Text
            Me.lblUOMTotalQty.Text = _UOM
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtCustomer_Id_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomerID.TextChanged
    End Sub

    ''' <summary>
    ''' Clears the transaction grid and checks the filters in order. The first failing check shows a
    ''' message and stops the search. A customer is required unless ChkAllCus is checked.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Me.grdTran.DataSource = Nothing
            If ChkAllCus.Checked = False Then
                If Me.txtCustomerID.Text.Trim = "" Then
                    W_Language.W_MSG_Information("กรุณาป้อนข้อมูลลูกค้า")
                    Exit Sub
                End If
            End If

            If chkSKU.Checked = True And Me.txtSKUID.Text.Trim = "" Then
                W_Language.W_MSG_Information("กรุณาป้อนข้อมูลสินค้า")
                Exit Sub
            End If
            If chkLot.Checked = True And Me.txtLot.Text = "" Then
                ''please insert data
                W_Language.W_MSG_Information_ByIndex(11)
                Exit Sub
            End If
            If chkStatus.Checked = True And Me.cboItemStatus.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(12)
                Exit Sub
            End If

            ' The export button is disabled while data loads. If a load throws, the Catch shows
            ' the error and the button stays disabled until a later search succeeds.
            cmdExport_NoLocation.Enabled = False
            Dim Tab As String
            ' The tab name is upper-cased so the cases match regardless of casing. A tab not
            ' listed loads nothing but still runs SetnumRows and shows the completion message.
            Tab = Me.tabStockCard.SelectedTab.Name.ToUpper
            Select Case Tab
                Case "TABPAGEMOVEMENT"
                    ' The movement tab also reloads the SKU detail after the transaction search,
                    ' so the product fields follow the typed SKU id.
                    getSearchForTran()
                    getSukDetail()

                Case "TABPAGEONHAND"
                    getLocation()
                Case "TABPAGENOTPUTAWAY"
                    getOrderNotPutaway()
            End Select
            SetnumRows()
            cmdExport_NoLocation.Enabled = True

            W_Language.W_MSG_Information("Load data completed.")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the result grids before showing the customer popup. An empty Customer_Index from the
    ''' popup clears the customer fields. Otherwise getCustomer reloads the id and name from the
    ''' returned index.
    ''' </summary>
    Private Sub btnCustomer_PopUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer_PopUp.Click
        Dim FormList As frmCustmer_Popup
        Try
            FormList = New frmCustmer_Popup
            Me.grdTran.DataSource = Nothing
            grdSumStock.Rows.Clear()
            grdOrder.Rows.Clear()

            FormList.ShowDialog()

            Dim strCustomer_Index As String = ""
            strCustomer_Index = FormList.Customer_Index
            If strCustomer_Index <> "" Then
                Me.txtCustomerID.Tag = strCustomer_Index
                getCustomer()
            Else
                Me.txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
                Me.txtCustomerName.Text = ""
            End If
            ' If either the id or the name ended up empty, the index in Tag is cleared so no stale
            ' index reaches later lookups.
            If txtCustomerID.Text = "" Or Me.txtCustomerName.Text = "" Then
                Me.txtCustomerID.Tag = ""
            End If
            FormList.Close()
            FormList.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a prompt when the SKU id is empty and then runs getSukDetail in either case.
    ''' </summary>
    Private Sub btnPullSKU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPullSKU.Click
        Try
            If txtSKUID.Text = "" Then
                W_Language.W_MSG_Information("กรุณากรอกรหัสสินค้า")
            End If
            getSukDetail()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product popup filtered by the customer index in txtCustomerID.Tag. That Tag is
    ''' first cleared when no customer id is typed, so the popup gets no stale index.
    ''' </summary>
    Private Sub btnSku_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku_Popup.Click
        Dim FormList As frmProduct_Popup
        Try

            If txtCustomerID.Text = "" Then
                txtCustomerID.Tag = ""
            End If
            FormList = New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, Me.txtCustomerID.Tag)
            FormList.ShowDialog()
            FormList.Close()

            ' The popup's properties are read after Close but before Dispose. An empty Sku_Index
            ' resets every SKU and product field, sets the quantity and weight totals to zero
            ' text, and unchecks chkSKU.
            If FormList.Sku_Index = "" Then
                txtSKUID.Text = ""
                txtSKUID.Tag = ""
                txtSKUNameThai.Text = ""
                Me.strSKUIndex = ""
                Me.txtProductID.Text = ""
                Me.txtProductName.Text = ""
                Me.txtProductType.Text = ""
                Me.txtPackage.Text = ""
                txtTotalQty.Text = "0"
                Me.txtUnitWeight.Text = "0.0000"
                txtTotalWeight.Text = "0.0000"
                txtTotalVolume.Text = "0.0000"
                chkSKU.Checked = False

            Else
                txtSKUID.Text = FormList.Sku_ID
                txtSKUID.Tag = FormList.Sku_Index
                txtSKUNameThai.Text = FormList.Sku_Des_th
                Me.strSKUIndex = FormList.Sku_Index
                chkSKU.Checked = True
            End If
            FormList.Dispose()

            ' Grid results are dropped because they no longer match the new SKU selection.
            grdOrder.DataSource = Nothing
            grdSumStock.DataSource = Nothing
            grdTran.DataSource = Nothing

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rptStockCard report from the SQL returned by Set_strSQL and shows it modally.
    ''' Both the viewer and the report are disposed after it closes.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim cCon As New config_Report
            Dim frmShowReport As New frmReportViewerMain
            Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            rptDocument = cCon.GetReportInfo_ReportMaster("rptStockCard", Set_strSQL())
            ' Without the SKU filter, both SKU parameters receive "-" so the report still gets a
            ' value for each.
            If chkSKU.Checked = True Then
                rptDocument.SetParameterValue("Ssku", txtSKUID.Text)
                rptDocument.SetParameterValue("SskuDes", txtProductName.Text)
            Else
                rptDocument.SetParameterValue("Ssku", "-")
                rptDocument.SetParameterValue("SskuDes", "-")
            End If

            ' Dates are passed as DateTime.ToString, so their text follows the current culture's
            ' format.
            rptDocument.SetParameterValue("BDate", dtpFromDate_M.Value.ToString)
            rptDocument.SetParameterValue("EDate", dtpToDate_M.Value.ToString)

            frmShowReport.CrystalReportViewer1.ReportSource = rptDocument
            frmShowReport.ShowDialog()
            frmShowReport.Dispose()
            rptDocument.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the customer whose index is stored in txtCustomerID.Tag. Tag must not be Nothing,
    ''' because ToString is called on it. A match fills the index, id and name from the first row,
    ''' and no match clears all three.
    ''' </summary>
    Private Sub getCustomer()
        Dim _Customer As New ms_Customer(ms_Customer.enuOperation_Type.NO_INSERT_UPDATE_DELETE)
        Dim _DataTable As New DataTable

        Try
            _Customer.getPopup_Customer("Customer_Index", txtCustomerID.Tag.ToString)
            _DataTable = _Customer.DataTable

            If _DataTable.Rows.Count > 0 Then
                txtCustomerID.Tag = _DataTable.Rows(0)("Customer_Index").ToString
                txtCustomerID.Text = _DataTable.Rows(0)("Customer_Id").ToString
                Me.txtCustomerName.Text = _DataTable.Rows(0)("Customer_Name").ToString
            Else
                Me.txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
                Me.txtCustomerName.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            _Customer = Nothing
            _DataTable = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the SKU whose id is typed in txtSKUID. Left outer joins keep an SKU row even when
    ''' it has no product, package or product type, and those columns then come back as nulls.
    ''' Single quotes in the id are doubled and the id is trimmed before it goes into the WHERE
    ''' clause.
    ''' </summary>
    Private Sub getSukDetail()
        Dim strSQL As String
        Dim CommandSQL As SQLCommands
        Dim DT As DataTable

        Try
            strSQL = ""

            strSQL = "SELECT ms_SKU.Sku_Index, ms_SKU.Unit_Weight As UnitWeight, ms_Package.Description, ms_Product.Product_Name_th, "
            strSQL += "       ms_SKU.Product_Index, ms_SKU.Str1 As SKU_Name_Thai, ms_SKU.Sku_Id, ms_Product.Product_Id, ms_ProductType.Description AS ProductType_Description,ms_ProductType.ProductType_Id "
            strSQL += "FROM ms_SKU LEFT OUTER JOIN "
            strSQL += "     ms_Product ON ms_SKU.Product_Index = ms_Product.Product_Index LEFT OUTER JOIN "
            strSQL += "     ms_Package ON ms_SKU.Package_Index = ms_Package.Package_Index LEFT OUTER JOIN "
            strSQL += "     ms_ProductType ON ms_Product.ProductType_Index = ms_ProductType.ProductType_Index "
            strSQL += " WHERE SKU_Id = '" & txtSKUID.Text.Replace("'", "''").Trim & "' "

            CommandSQL = New SQLCommands
            DT = New DataTable

            CommandSQL.SQLComand(strSQL)
            DT = CommandSQL.DataTable

            ' Text fields are cleared first, so a SKU id that matches nothing leaves them blank.
            ' txtUnitWeight and strSKUIndex are not cleared and keep their previous values.
            Me.txtProductID.Clear()
            Me.txtProductName.Clear()
            Me.txtSKUNameThai.Clear()
            Me.txtProductType.Clear()
            Me.txtPackage.Clear()

            If DT.Rows.Count > 0 Then
                Me.strSKUIndex = DT.Rows(0)("Sku_Index").ToString()
                Me.txtProductID.Text = DT.Rows(0)("Product_Id").ToString()
                Me.txtProductName.Text = DT.Rows(0)("Product_Name_th").ToString()
                Me.txtSKUNameThai.Text = DT.Rows(0)("SKU_Name_Thai").ToString()
                Me.txtProductType.Text = DT.Rows(0)("ProductType_Id").ToString()
                Me.txtPackage.Text = DT.Rows(0)("Description").ToString
                ' CDbl throws on a null Unit_Weight. A value of 1.5 becomes "1.5000".
                Me.txtUnitWeight.Text = CDbl(DT.Rows(0)("UnitWeight")).ToString("0.0000")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Switches the picker to the custom format "yyyy/dd/MM" just long enough to read its text,
    ''' giving year, then day, then month. It then sets the picker to Long format, whatever format
    ''' it had before the call.
    ''' </summary>
    Public Function SetDateTime(ByVal DTP As DateTimePicker) As String

        Try

            DTP.Format = DateTimePickerFormat.Custom
            DTP.CustomFormat = "yyyy/dd/MM"
            Dim rValue As String = DTP.Text.Trim
            DTP.Format = DateTimePickerFormat.Long
            Return rValue
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
