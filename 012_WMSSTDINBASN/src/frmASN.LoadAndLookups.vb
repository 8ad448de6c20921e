' Loads the ASN form and fills its header and item grid from master-data lookups. On load it
' translates the form and its grids, binds the currency, document type, status and report combo
' boxes, then either reserves a new index and applies a default customer (Insert) or reads the
' saved header and detail (Edit), before totalling and sorting. The get* helpers share one
' pattern: query a datalayer object, copy the first row into a private index field and its
' textboxes, or blank them when no row comes back. Popup click handlers show a modal picker, read
' its result properties, then close and dispose it. The grid's CellValueChanged handler fills SKU
' details and recomputes line amounts and the subtotal, gated by the shared DataGridClick flag.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_INB_Report
Imports WMS_STD_INB_Receive
Imports WMS_STD_CONFIGURATION


Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Print controls start disabled and are enabled only by ManageBottom once a status is known.
    ''' DataGridClick is raised first so that any grid cell change made later during load passes the
    ''' guard in dgvASNItem_CellValueChanged.
    ''' </summary>
    Private Sub frmASN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboAsnPrint.Enabled = False
        btnAsnPrint.Enabled = False
        DataGridClick = True
        Try
            ' Each translation call receives 16, the same value later passed to getDocumentType
            ' and getReportName. The local helper is dropped once the grids are done.
            Dim W_Language As New W_Language(0)
            W_Language.SwitchLanguage(Me, 16)
            W_Language.SW_Language_Column(Me, dgvASNItem, 16)
            W_Language.SW_Language_Column(Me, grdPORemain, 16)
            W_Language.SW_Language_Column(Me, grdAsnAlreadyReceipt, 16)
            W_Language = Nothing
            ' Load runs once per form instance, so keypressed is attached to txtTrip_Qty only once
            ' and is not doubled.
            AddHandler txtTrip_Qty.KeyPress, AddressOf keypressed

            ' The lookup combo boxes are bound before the Select Case, so their data sources
            ' already exist when the Insert or Edit branch runs.
            getCurrency()
            getDocumentType(16)

            getProcessStatus()
            getReportName(16)
            ' Removing the tab page takes it out of the tab strip, but the page and its controls
            ' remain objects the code can still read and write.
            tabHeader.TabPages.Remove(tbpVisible)

            ' Created : 2014/04/23
            Dim configColumn As New config_Column
            ' Column order of the item grid is restored per user, keyed on the logged-in user
            ' name.
            configColumn.AdjustColumnOrder(Me, dgvASNItem, W_Module.WV_UserName)
            '/////////////////////////////////////////////

            Select Case objStatus
                Case frmASN.enuOperation_Type.Insert
                    Dim sys_AutoNumber As New Sy_Temp_AutoNumber
                    ' A new document index is reserved from the auto-number table under the key
                    ' "AdvanceShipNotice_Index" before anything is saved.
                    AdvanceShipNotice_Index = sys_AutoNumber.getSys_Value("AdvanceShipNotice_Index")
                    sys_AutoNumber = Nothing

                    ' The per-user default customer is tried first. getCustomer blanks
                    ' _Customer_Index when the stored index matches no customer, so that case also
                    ' falls through to the global default below.
                    SET_DEFAULT_CUSTOMER_BYUSER()
                    If (_Customer_Index = "") Then
                        SetDEFAULT_CUSTOMER_INDEX()
                    End If

                    ' A new document has no status yet, so these actions stay off until
                    ' ManageBottom sets them from _status.
                    btnEdit.Enabled = False
                    btnConfirm.Enabled = False
                    btnSubmit.Enabled = False
                    btnSendOrder.Enabled = False

                    txtUser.Text = W_Module.WV_UserName
                    ' Setting index 0 requires cboTruckOwner to hold at least one item; otherwise
                    ' the exception is reported by the Catch below.
                    cboTruckOwner.SelectedIndex = 0

                Case frmASN.enuOperation_Type.Edit
                    ' Edit mode relies on AdvanceShipNotice_Index having been set on the form
                    ' before it is shown.
                    getASNHeader(AdvanceShipNotice_Index)
                    getASNDetail(AdvanceShipNotice_Index)
            End Select

            ' Totals are computed for every mode, including values of objStatus that match neither
            ' case.
            Get_SumData()

            'Created on 2014/04/23
            setSortColumn()

        Catch ex As Exception
            ' The local declared inside Try is out of scope here, so W_Language names the type and
            ' its shared error message method.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the document status combo from the item statuses for process 16, with Description
    ''' shown and Status as the value. DataSource is assigned after both member names so the binding
    ''' uses them straight away; clearing TmpDT in Finally only drops the local reference, and the
    ''' combo keeps the table.
    ''' </summary>
    Private Sub getProcessStatus()
        Dim ms_DocumentType_ItemStatus As New ms_DocumentType_ItemStatus(ms_DocumentType_ItemStatus.enuOperation_Type.SEARCH)
        Dim TmpDT = New DataTable
        Try
            ms_DocumentType_ItemStatus.getProcessStatus(16)
            TmpDT = ms_DocumentType_ItemStatus.DataTable
            With cboDocumentStatus
                .DisplayMember = "Description"
                .ValueMember = "Status"
                .DataSource = TmpDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_DocumentType_ItemStatus = Nothing
            TmpDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Enables toolbar buttons from the status code in _status. Delete, insert and copy are turned
    ''' off for every status. For "2" (Confirm), edit, submit, send order and print are on, save and
    ''' confirm off. For "-1" only cancel and the workflow buttons are turned off, and the print
    ''' controls keep whatever state they had. Any other code leaves every button except the first
    ''' three unchanged.
    ''' </summary>
    Public Sub ManageBottom()
        btnDelete.Enabled = False
        BtnInsert.Enabled = False
        btnCopy.Enabled = False


        Select Case _status


            Case "1" ' New
                btnSave.Enabled = False
                btnEdit.Enabled = True
                btnConfirm.Enabled = True
                btnSubmit.Enabled = False
                btnSendOrder.Enabled = False

                cboAsnPrint.Enabled = True  ' เพื่อให้สามารถเลือก Report และ Print ได้
                btnAsnPrint.Enabled = True
            Case "2" ' Confirm 
                btnSave.Enabled = False
                btnEdit.Enabled = True
                btnConfirm.Enabled = False
                btnSubmit.Enabled = True
                btnSendOrder.Enabled = True
                cboAsnPrint.Enabled = True  ' เพื่อให้สามารถเลือก Report และ Print ได้
                btnAsnPrint.Enabled = True

            Case "3" ' Submit 
                btnSave.Enabled = False
                btnEdit.Enabled = False
                btnConfirm.Enabled = False
                btnSubmit.Enabled = True
                btnSendOrder.Enabled = False
                cboAsnPrint.Enabled = True  ' เพื่อให้สามารถเลือก Report และ Print ได้
                btnAsnPrint.Enabled = True
            Case "-1" ' Cancel 
                btnSave.Enabled = False
                btnEdit.Enabled = False
                btnConfirm.Enabled = False
                btnSubmit.Enabled = False
                btnSendOrder.Enabled = False
                btnCancel.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Reads the default customer for WV_User_Index as a single scalar. An empty result means the
    ''' user has none and _Customer_Index stays as it was; otherwise getCustomer fills the customer
    ''' fields.
    ''' </summary>
    Public Sub SET_DEFAULT_CUSTOMER_BYUSER()
        Try
            Dim configCustomerByUser As New config_UserByCustomer(config_UserByCustomer.enuOperation_Type.SEARCH)
            configCustomerByUser.GetCustomerDefault(WV_User_Index)
            Dim Tmp = configCustomerByUser.ScalarOutput

            If Tmp <> "" Then

                _Customer_Index = Tmp
                getCustomer()

            End If

        Catch ex As Exception

            Throw ex

        End Try


    End Sub


    ''' <summary>
    ''' Same pattern as the per-user default, but from the configuration key DEFAULT_CUSTOMER_INDEX;
    ''' an empty value leaves the customer untouched.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        ' config_CustomSetting
        Dim config_Custom_Setting As New config_CustomSetting
        Dim dt As New DataTable
        Try
            Dim tmpValue As String = config_Custom_Setting.getConfig_Key_DEFUALT("DEFAULT_CUSTOMER_INDEX")

            If tmpValue <> "" Then
                _Customer_Index = tmpValue
                getCustomer()
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            config_Custom_Setting = Nothing
        End Try


    End Sub


#Region " Database "

    ''' <summary>
    ''' Looks up the customer by _Customer_Index and fills its ID, name and checker fields. Single
    ''' quotes in the index are doubled inside the filter so the value stays one string literal,
    ''' e.g. O'Neil becomes 'O''Neil'. Customer_EDI takes the Mobile column on a hit and "0" when no
    ''' customer is found, so it always holds a value after this call.
    ''' </summary>
    Private Sub getCustomer()
        Dim ms_Customer As New ms_Customer
        Dim tmpDt = New DataTable
        Try
            ms_Customer.SearchData_Click("", " and Customer_Index='" & Replace(_Customer_Index.ToString(), "'", "''") & "'")
            tmpDt = ms_Customer.DataTable
            If tmpDt.Rows.Count > 0 Then
                _Customer_Index = tmpDt.Rows(0)("Customer_Index").ToString()
                txtCustomer_Id.Text = tmpDt.Rows(0)("Customer_Id").ToString()
                txtCustomer_Name.Text = tmpDt.Rows(0)("Customer_Name").ToString()
                txtChecker_Name.Text = tmpDt.Rows(0)("Contact_Person2").ToString()

                Customer_EDI = tmpDt.Rows(0)("Mobile").ToString()

            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                txtChecker_Name.Text = ""

                Customer_EDI = "0"

            End If

        Catch ex As Exception
            Throw ex
        Finally
            ms_Customer = Nothing
            tmpDt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the supplier named by _Supplier_Index and fills address, phone, fax and the Str1
    ''' column into the tax number box; no row clears every supplier field, including the index.
    ''' </summary>
    Private Sub getSupplier()
        Dim ms_Supplier As New ms_Supplier
        Dim tmpDt = New DataTable
        Try
            ms_Supplier.getPopup_Supplier("Supplier_Index", _Supplier_Index)
            tmpDt = ms_Supplier.DataTable
            If tmpDt.Rows.Count > 0 Then

                _Supplier_Index = tmpDt.Rows(0)("Supplier_Index").ToString()
                txtSupplier_ID.Text = tmpDt.Rows(0)("Supplier_Id").ToString()
                txtSupplier_Name.Text = tmpDt.Rows(0)("Supplier_Name").ToString()
                txtSupplier_Address.Text = tmpDt.Rows(0)("Address").ToString()
                txtSupplier_Phone.Text = tmpDt.Rows(0)("tel").ToString()
                txSupplier_Fax.Text = tmpDt.Rows(0)("fax").ToString()
                txtTax_No.Text = tmpDt.Rows(0)("Str1").ToString()

            Else
                _Supplier_Index = ""
                txtSupplier_ID.Text = ""
                txtSupplier_Name.Text = ""
                txtSupplier_Address.Text = ""
                txtSupplier_Phone.Text = ""
                txSupplier_Fax.Text = ""
                txtTax_No.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ms_Supplier = Nothing
            tmpDt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' A carrier may be picked only after a customer is shown; otherwise message 8 is displayed and
    ''' no popup opens. An empty Carrier_Index from the popup, as when nothing is chosen, clears the
    ''' carrier fields; any other value is reloaded through getCarrier.
    ''' </summary>
    Private Sub btnCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarrier.Click
        Try
            If (txtCustomer_Id.Text = "") Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If
            Dim frm As New frmCarrier_PopUp
            frm.ShowDialog()

            Dim ResultString As String = ""
            ResultString = frm.Carrier_Index
            If (ResultString <> "") Then
                _Carrier_Index = ResultString
                getCarrier()
            Else
                _Carrier_Index = ""
                txtCarrier_ID.Text = ""
                txtCarrier_Name.Text = ""
            End If

            frm.Close()
            frm.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves _Carrier_Index to its ID and Description; no row clears all three carrier values.
    ''' </summary>
    Private Sub getCarrier()
        Dim ms_Carrier As New ms_Carrier
        Dim tmpDt = New DataTable
        Try
            ms_Carrier.getPopup_Carrier("Carrier_Index", _Carrier_Index)
            tmpDt = ms_Carrier.DataTable
            If tmpDt.Rows.Count > 0 Then
                _Carrier_Index = tmpDt.Rows(0)("Carrier_Index").ToString()
                txtCarrier_ID.Text = tmpDt.Rows(0)("Carrier_Id").ToString()
                txtCarrier_Name.Text = tmpDt.Rows(0)("Description").ToString()
            Else
                _Carrier_Index = ""
                txtCarrier_ID.Text = ""
                txtCarrier_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ms_Carrier = Nothing
            tmpDt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Uses _Customer_Index as a Customer_Shipping_Index key and writes the result back into the
    ''' same customer fields: Str1 becomes the customer ID and Company_Name the name, replacing what
    ''' getCustomer put there.
    ''' </summary>
    Private Sub getCustomer_Shipping()
        Dim ms_CustomerShip As New ms_Customer_Shipping
        Dim tmpDt = New DataTable
        Try
            ms_CustomerShip.getPopup_CustomerShip("Customer_Shipping_Index", _Customer_Index.ToString)
            tmpDt = ms_CustomerShip.DataTable

            If tmpDt.Rows.Count > 0 Then
                _Customer_Index = tmpDt.Rows(0)("Customer_Shipping_Index").ToString()
                txtCustomer_Id.Text = tmpDt.Rows(0)("Str1").ToString()
                txtCustomer_Name.Text = tmpDt.Rows(0)("Company_Name").ToString()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ms_CustomerShip = Nothing
            tmpDt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Resolves _Customer_Shipping_Location_Index against customer receive locations and fills ID,
    ''' address, phone and fax. When no row is found only the index, ID and name are cleared; the
    ''' phone and fax boxes keep their previous text.
    ''' </summary>
    Private Sub getShipping_Location_Index()
        Dim ms_Customer_Receive_Location As New ms_Customer_Receive_Location
        Dim tmpDt = New DataTable
        Try
            ms_Customer_Receive_Location.getPopup_Customer("Customer_Receive_Location_Index", _Customer_Shipping_Location_Index)
            tmpDt = ms_Customer_Receive_Location.GetDataTable

            If tmpDt.Rows.Count > 0 Then
                _Customer_Shipping_Location_Index = tmpDt.Rows(0)("Customer_Receive_Location_Index").ToString()
                txtCustomer_Shipping_Location_ID.Text = tmpDt.Rows(0)("Customer_Receive_Location_Id").ToString()
                txtCustomer_Shipping_Location_Name.Text = tmpDt.Rows(0)("Address").ToString()
                txtShip_Phone.Text = tmpDt.Rows(0)("Tel").ToString()
                txtShip_Fax.Text = tmpDt.Rows(0)("Fax").ToString()
            Else
                _Customer_Shipping_Location_Index = ""
                txtCustomer_Shipping_Location_ID.Text = ""
                txtCustomer_Shipping_Location_Name.Text = ""

            End If

        Catch ex As Exception
            Throw ex
        Finally
            ms_Customer_Receive_Location = Nothing
            tmpDt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the shipping location by index with quotes doubled in the WHERE clause, and fills
    ''' its ID and Shipping_Location_Name; no row clears all three.
    ''' </summary>
    Private Sub getCus_Shipping_Location_Index()
        Dim Customer_Shipping_Location As New ms_Customer_Shipping_Location
        Dim tmpDt = New DataTable
        Try
            Customer_Shipping_Location.getCus_Ship_Locartion_SearchPopUp(" WHERE Customer_Shipping_Location_Index='" & Replace(_Customer_Shipping_Location_Index, "'", "''") & "'")
            tmpDt = Customer_Shipping_Location.GetDataTable

            If tmpDt.Rows.Count > 0 Then
                _Customer_Shipping_Location_Index = tmpDt.Rows(0)("Customer_Shipping_Location_Index").ToString()
                txtCustomer_Shipping_Location_ID.Text = tmpDt.Rows(0)("Customer_Shipping_Location_ID").ToString()
                txtCustomer_Shipping_Location_Name.Text = tmpDt.Rows(0)("Shipping_Location_Name").ToString()
            Else
                _Customer_Shipping_Location_Index = ""
                txtCustomer_Shipping_Location_ID.Text = ""
                txtCustomer_Shipping_Location_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Customer_Shipping_Location = Nothing
            tmpDt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' An empty result disposes the popup and returns, leaving the current supplier as it was. A
    ''' chosen supplier takes its ID and name straight from the popup, without calling getSupplier,
    ''' so address, phone, fax and tax number are not refreshed here.
    ''' </summary>
    Private Sub btnSeachSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSupplier.Click
        Try
            Dim frm As New frmSupplier_Popup
            frm.ShowDialog()

            Dim ResultString As String = ""
            ResultString = frm.Supplier_Index
            If (ResultString = "") Then
                frm.Dispose()
                Exit Sub
            End If

            If (ResultString <> "") Then
                _Supplier_Index = ResultString
                txtSupplier_ID.Text = frm.strSupplier_Id
                txtSupplier_Name.Text = frm.SupplierName

            Else
                _Supplier_Index = ""
                txtSupplier_ID.Text = ""
                txtSupplier_Name.Text = ""
            End If

            frm.Close()
            frm.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The popup's TerminalId and TerminalIndex are copied unconditionally, so closing it without a
    ''' pick writes whatever those properties hold. Text shows the ID while Tag carries the index
    ''' for saving; the port and country handlers below follow the same rule.
    ''' </summary>
    Private Sub btnSearch_Terminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Terminal.Click
        Try

            Dim frm As New frmTerminal_Popup
            frm.ShowDialog()

            txtTerminal.Text = frm.TerminalId
            txtTerminal.Tag = frm.TerminalIndex
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Origin_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Port.Click
        Try

            Dim frm As New frmPort_Popup
            frm.ShowDialog()

            txtOrigin_Port.Text = frm.PortId
            txtOrigin_Port.Tag = frm.PortIndex
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Destination_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Port.Click
        Try

            Dim frm As New frmPort_Popup
            frm.ShowDialog()

            txtDestination_Port.Text = frm.PortId
            txtDestination_Port.Tag = frm.PortIndex
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Origin_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Country.Click
        Try

            Dim frm As New frmCountry_Popup
            frm.ShowDialog()

            txtOrigin_Country.Text = frm.CountryId
            txtOrigin_Country.Tag = frm.CountryIndex
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Destination_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Country.Click
        Try

            Dim frm As New frmCountry_Popup
            frm.ShowDialog()

            txtDestination_Country.Text = frm.CountryId
            txtDestination_Country.Tag = frm.CountryIndex
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the document type combo for the given process, with DocumentType_Index as the value.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim ms_DocumentType As New ms_DocumentType
        Dim TmpDT = New DataTable
        Try
            ms_DocumentType.getDocumentType(Process_Id)
            TmpDT = ms_DocumentType.DataTable
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = TmpDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_DocumentType = Nothing
            TmpDT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the report list for the given process; Report_Name is the value the print button works
    ''' with.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim ms_Report As New config_Report
        Dim TmpDT = New DataTable

        Try
            ms_Report.GetListReportName(Process_Id)

            TmpDT = ms_Report.DataTable
            With cboAsnPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = TmpDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_Report = Nothing
            TmpDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Empty filters load every currency into the currency combo.
    ''' </summary>
    Private Sub getCurrency()
        Dim svms_Currency As New svms_Currency
        Dim tmpDt = New DataTable
        Try
            svms_Currency.SearchData_Click("", "")
            tmpDt = svms_Currency.DataTable

            cboCurrency.DisplayMember = "Description"
            cboCurrency.ValueMember = "Currency_Index"
            cboCurrency.DataSource = tmpDt

        Catch ex As Exception
            Throw ex
        Finally
            svms_Currency = Nothing
            tmpDt = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reacts to edits in the item grid: a SKU entry fetches its details, and quantity, weight or
    ''' unit price edits recompute the row's amount. Writing ColAmount from code raises this event
    ''' again for that column, which then recomputes the subtotal and net amount, so one quantity
    ''' edit updates the whole footer.
    ''' </summary>
    Private Sub dgvASNItem_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvASNItem.CellValueChanged ' Moved from Datagrid EX_Cell_LostFocus 20/07/2011
        Try
            ' Header cells report a negative row index and have no row to work on.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If
            ' Mono raises this for an edit of the grid's new row before it adds the row, while its cells still
            ' read as empty: the change is handled again once the row is in.
            If e.RowIndex = dgvASNItem.NewRowIndex AndAlso dgvASNItem.IsCurrentCellInEditMode Then BeginInvoke(New DataGridViewCellEventHandler(AddressOf dgvASNItem_CellValueChanged), sender, e) : Exit Sub

            ' While DataGridClick is False, every change, including SKU and amount updates, is
            ' ignored.
            If (Not DataGridClick) Then Exit Sub
            Dim intRowSKU_Count As Integer
            Dim intRowSKU As String  ' For Check Same SKU 
            Dim intNowRow_Index As Integer

            Dim dgvSender As DataGridView = CType(sender, DataGridView)

            ' An empty SKU cell skips the detail lookup; any other text is sent with the row index
            ' to getSKU_Detail.
            If dgvSender.Columns(e.ColumnIndex).Name = "col_Sku_Id" Then
                intRowSKU = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(e.RowIndex).Cells("col_Sku_Id").Value, GetType(String))
                intRowSKU_Count = 0
                ' The loop runs exactly once, for the edited row only, and sets the count to 1
                ' before the check below.
                For intNowRow_Index = e.RowIndex To e.RowIndex
                    intRowSKU_Count = 1
                    If intRowSKU <> "" Then
                        getSKU_Detail(intRowSKU, e.RowIndex)
                    End If

                    If intRowSKU_Count = 0 Then
                        W_Language.W_MSG_Information("ไม่สามารถป้อนข้อมูล SKU ซ้ำได้ : " & intRowSKU) : dgvASNItem.Rows(e.RowIndex).Cells("col_Sku_Id").Value = "" : Exit Sub
                    End If
                Next
            End If

            Dim dgv As DataGridView = CType(sender, DataGridView)
            Dim strAmount As String = ""

            Select Case dgv.Columns(e.ColumnIndex).Name
                Case "ColQty"
                    Dim nAmount As Double = 0
                    ' One row in total means no amount is computed; with a new-row line shown,
                    ' that is a grid with no item rows yet.
                    If dgv.Rows.Count - 1 <> 0 Then
                        Dim strQty As String = dgv.Rows(e.RowIndex).Cells("ColQty").Value
                        Dim strPrice As String = dgv.Rows(e.RowIndex).Cells("ColUnitPrice").Value
                        ' Val reads leading digits and yields 0 for an empty cell, e.g. quantity
                        ' "3" and price "2.5" give 7.5, and an empty price gives 0.
                        Dim strAmt As String = Val(strQty) * Val(strPrice)
                        dgv.Rows(e.RowIndex).Cells("ColAmount").Value = strAmt
                    End If

                Case "ColWeight"
                    Dim nAmount As Double = 0
                    If dgv.Rows.Count - 1 <> 0 Then
                        Dim strQty As Double = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgv.Rows(e.RowIndex).Cells("ColQty").Value, GetType(Double))
                        Dim strPrice As Double = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgv.Rows(e.RowIndex).Cells("ColUnitPrice").Value, GetType(Double))
                        Dim strWeight As Double = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgv.Rows(e.RowIndex).Cells("ColWeight").Value, GetType(Double))
                        ' Weight is subtracted from quantity times price, e.g. 4 at 10 with weight
                        ' 5 gives an amount of 35.
                        Dim strAmt As Double = Val(strQty) * Val(strPrice) - strWeight
                        dgv.Rows(e.RowIndex).Cells("ColAmount").Value = strAmt
                    End If

                Case "ColAmount"
                    Dim nSubtotalAmount As Double = 0
                    ' Sums every row's amount, skipping cells that are not numeric such as the
                    ' empty new row, and shows three decimals, e.g. 1234.5 displays as 1,234.500.
                    For intRow As Integer = 0 To dgv.Rows.Count - 1
                        Dim nAmount As Object = dgv.Rows(intRow).Cells("ColAmount").Value
                        If IsNumeric(nAmount) Then
                            nSubtotalAmount = nSubtotalAmount + CDbl(nAmount)
                        End If
                    Next
                    txtSubtotal.Text = Format(nSubtotalAmount, "#,##0.000")
                    CalNetAmount()

                Case "ColUnitPrice"
                    Dim iPrice As Double = 0
                    If dgv.Rows.Count - 1 <> 0 Then
                        Dim iQty As Double = 0
                        Dim strPrice As Double = Val(dgv.Rows(e.RowIndex).Cells("ColUnitPrice").Value.ToString)
                        If dgv.Rows(e.RowIndex).Cells("ColQty").Value Is Nothing Then
                            iQty = 0
                        Else
                            iQty = dgv.Rows(e.RowIndex).Cells("ColQty").Value.ToString
                        End If
                        ' This branch stores the amount as text with thousands separators and two
                        ' decimals, e.g. 1500 times 2 becomes "3,000.00", unlike the numeric
                        ' values written by the quantity and weight branches.
                        strAmount = Format(Val(strPrice) * Val(iQty), "#,##0.00")
                        dgv.Rows(e.RowIndex).Cells("ColAmount").Value = strAmount '***
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
