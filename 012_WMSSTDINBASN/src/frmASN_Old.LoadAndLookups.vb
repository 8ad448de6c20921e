' Sets up the ASN form when it opens and fills header fields from master-data lookups. On load it
' applies the language, fills the user, currency, document type, report name and default customer.
' It then either draws a new ASN index from the auto-number source (Add) or reads the header and
' detail for the existing index (Update). Each lookup reads the index held in a textbox Tag,
' queries a master-data object and copies the first row into the textboxes, clearing them when
' nothing matches. Lookups rethrow their errors, and the button handlers show them as messages.
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_INB_ASN_Datalayer.clsMaster
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_INB_Receive

Partial Public Class frmASN_Old
    Inherits System.Windows.Forms.Form

#Region "Property"

    ''' <summary>
    ''' Backing value for _AdvanceShipNotice_Index. In Update mode the caller must set it before the
    ''' form loads, because Load reads it to fetch the header and detail. In Add mode Load
    ''' overwrites it.
    ''' </summary>
    Public Property AdvanceShipNotice_Index() As String
        Get
            Return _AdvanceShipNotice_Index
        End Get
        Set(ByVal value As String)
            _AdvanceShipNotice_Index = value
        End Set
    End Property

    ''' <summary>
    ''' When True and the form opens in Update mode, Load calls ViewOnly, so the record can be
    ''' printed but not saved or deleted.
    ''' </summary>
    Public Property AdvanceShipNoticeStatus() As Boolean
        Get
            Return _AdvanceShipNoticeStatus
        End Get
        Set(ByVal value As Boolean)
            _AdvanceShipNoticeStatus = value
        End Set
    End Property


#End Region
#Region "กำหนดค่าเริ่มต้นฟอร์ม"

    ''' <summary>
    ''' The steps run in order inside one Try, so an exception in any step skips all later steps,
    ''' including the mode-specific branch, and only shows the message.
    ''' </summary>
    Private Sub frmASN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim objLang As New W_Language(W_Module.enmLanguage.Thai)
            objLang.SwitchLanguage(Me, -10)
            objLang = Nothing

            txtUser.Text = WV_UserName
            getCurrency()
            getDocumentType(16)
            getReportName(16)
            ' The default customer is applied before the mode branch, so a new ASN starts with the
            ' configured customer already filled in.
            SetDEFAULT_CUSTOMER_INDEX()

            ' Only Add and Update are handled; any other objStatus value gets just the common
            ' setup above.
            Select Case objStatus
                Case enuOperation_Type.Add
                    Dim objAuto As New Sy_Temp_AutoNumber
                    ' The index is taken at load time, so a new ASN already has its key before
                    ' anything is saved.
                    AdvanceShipNotice_Index = objAuto.getSys_Value("AdvanceShipNotice_Index")
                    objAuto = Nothing


                Case enuOperation_Type.Update

                    getASNHeader(AdvanceShipNotice_Index)
                    getASNDetail(AdvanceShipNotice_Index)
                    ' The view-only lock is applied only here, after the header and detail have
                    ' been loaded.
                    If _AdvanceShipNoticeStatus = True Then
                        ViewOnly()
                    End If
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first row of the configured default customer. If there are no rows, the customer
    ''' fields keep whatever they held. Errors are shown here with MessageBox and are not passed on,
    ''' so Load carries on with its remaining steps.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim clscf As New config_CustomSetting
        Dim dt As New DataTable
        Try
            clscf.GetDEFAULT_CUSTOMER_INDEX()
            dt = clscf.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            clscf = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Only the print controls are enabled and only save and delete are disabled; other inputs keep
    ''' their current Enabled state.
    ''' </summary>
    Public Sub ViewOnly()
        Try
            btnPrint.Enabled = True
            grbPrintReport.Enabled = True
            cboPrint.Enabled = True
            btnSave.Enabled = False
            btnDelete.Enabled = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
#Region "Function"
    ''' <summary>
    ''' Looks up the customer by the index stored in txtCustomer_Id.Tag. The Tag must not be
    ''' Nothing, or ToString throws, and the error is rethrown to the caller. On a match the Tag is
    ''' rewritten from the row, so Tag, Id and Name always come from the same record.
    ''' </summary>
    Private Sub getCustomer()
        Dim objData As New ms_Customer(ms_Customer.enuOperation_Type.Popup)
        Dim dt As New DataTable
        Try

            objData.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            dt = objData.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex

        Finally
            objData = Nothing
            dt = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Uses the same Tag-driven pattern as getCustomer, keyed on txtSupplier_ID.Tag. The tax number
    ''' is read from the row's Str1 column. On no match all seven supplier fields are cleared
    ''' together.
    ''' </summary>
    Private Sub getSupplier()
        Dim objData As New ms_Supplier(ms_Supplier.enuOperation_Type.Popup)
        Dim dt As New DataTable
        Try

            objData.getPopup_Supplier("Supplier_Index", txtSupplier_ID.Tag.ToString)
            dt = objData.DataTable
            If dt.Rows.Count > 0 Then
                txtSupplier_ID.Tag = dt.Rows(0).Item("Supplier_Index").ToString
                txtSupplier_ID.Text = dt.Rows(0).Item("Supplier_Id").ToString
                txtSupplier_Name.Text = dt.Rows(0).Item("Supplier_Name").ToString
                txtSupplier_Address.Text = dt.Rows(0).Item("Address").ToString
                txtSupplier_Phone.Text = dt.Rows(0).Item("tel").ToString
                txSupplier_Fax.Text = dt.Rows(0).Item("fax").ToString
                txtTax_No.Text = dt.Rows(0).Item("Str1").ToString
            Else
                txtSupplier_ID.Tag = ""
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
            objData = Nothing
            dt = Nothing
        End Try


    End Sub


    ''' <summary>
    ''' The popup returns an empty Carrier_Index when nothing is chosen. In that case the dialog is
    ''' disposed and the carrier fields stay unchanged.
    ''' </summary>
    Private Sub btnCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarrier.Click
        Try
            Dim frm As New frmCarrier_PopUp
            frm.ShowDialog()
            Dim strIndex As String = ""
            strIndex = frm.Carrier_Index
            If strIndex = "" Then frm.Dispose() : Exit Sub
            If strIndex <> "" Then
                txtCarrier_ID.Tag = strIndex
                ' getCarrier re-reads the carrier using the index just stored in the Tag, so the
                ' Id and name shown come from master data rather than from the popup.
                getCarrier()
            Else
                txtCarrier_ID.Tag = ""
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
    ''' Keyed on txtCarrier_ID.Tag. The displayed carrier name comes from the Description column.
    ''' </summary>
    Private Sub getCarrier()
        Dim objData As New ms_Carrier(ms_Carrier.enuOperation_Type.Popup)
        Dim dt As New DataTable
        Try

            objData.getPopup_Carrier("Carrier_Index", txtCarrier_ID.Tag.ToString)
            dt = objData.DataTable
            If dt.Rows.Count > 0 Then
                txtCarrier_ID.Tag = dt.Rows(0).Item("Carrier_Index").ToString
                txtCarrier_ID.Text = dt.Rows(0).Item("Carrier_Id").ToString
                txtCarrier_Name.Text = dt.Rows(0).Item("Description").ToString
            Else
                txtCarrier_ID.Tag = ""
                txtCarrier_ID.Text = ""
                txtCarrier_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex

        Finally
            objData = Nothing
            dt = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Writes into the customer textboxes, replacing txtCustomer_Id.Tag with a
    ''' Customer_Shipping_Index. After this runs, the Tag no longer holds a Customer_Index, so
    ''' getCustomer would search with a shipping index. The displayed Id comes from Str1.
    ''' </summary>
    Private Sub getCustomer_Shipping()
        Dim objData As New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.Popup)
        Dim dt As New DataTable
        Try

            objData.getPopup_CustomerShip("Customer_Shipping_Index", txtCustomer_Id.Tag.ToString)
            dt = objData.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0).Item("Customer_Shipping_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0).Item("Str1").ToString
                txtCustomer_Name.Text = dt.Rows(0).Item("Company_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex

        Finally
            objData = Nothing
            dt = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Keyed on txtShipping_Location_Name.Tag as a Customer_Receive_Location_Index. The name box
    ''' receives the location Id, not a name.
    ''' </summary>
    Private Sub getShipping_Location_Index()
        Dim objData As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Popup)
        Dim dt As New DataTable
        Try

            objData.getPopup_Customer("Customer_Receive_Location_Index", txtShipping_Location_Name.Tag.ToString)
            dt = objData.GetDataTable
            If dt.Rows.Count > 0 Then
                txtShipping_Location_Name.Tag = dt.Rows(0).Item("Customer_Receive_Location_Index").ToString
                txtShipping_Location_Name.Text = dt.Rows(0).Item("Customer_Receive_Location_Id").ToString
                txtShip_Address.Text = dt.Rows(0).Item("Address").ToString
                txtShip_Phone.Text = dt.Rows(0).Item("Tel").ToString
                txtShip_Fax.Text = dt.Rows(0).Item("Fax").ToString
            Else
                ' On no match, the name, address, phone and fax are cleared.
                txtShipping_Location_Name.Tag = ""
                txtShipping_Location_Name.Text = ""
                txtShip_Address.Text = ""
                txtShip_Phone.Text = ""
                txtShip_Fax.Text = ""
            End If

        Catch ex As Exception
            Throw ex

        Finally
            objData = Nothing
            dt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Fills the same shipping-location fields as getShipping_Location_Index but from customer
    ''' shipping locations, with Company_Name shown as the name. Both methods share the same Tag, so
    ''' the kind of index it holds depends on which one ran last.
    ''' </summary>
    Private Sub getCus_Shipping_Location_Index()
        Dim objData As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Popup)
        Dim dt As New DataTable
        Try

            objData.getCus_Ship_Locartion_Search("Customer_Shipping_Location_Index", txtShipping_Location_Name.Tag.ToString)
            dt = objData.GetDataTable
            If dt.Rows.Count > 0 Then
                txtShipping_Location_Name.Tag = dt.Rows(0).Item("Customer_Shipping_Location_Index").ToString
                txtShipping_Location_Name.Text = dt.Rows(0).Item("Company_Name").ToString
                txtShip_Address.Text = dt.Rows(0).Item("Address").ToString
                txtShip_Phone.Text = dt.Rows(0).Item("Tel").ToString
                txtShip_Fax.Text = dt.Rows(0).Item("Fax").ToString
            Else
                txtShipping_Location_Name.Tag = ""
                txtShipping_Location_Name.Text = ""
                txtShip_Address.Text = ""
                txtShip_Phone.Text = ""
                txtShip_Fax.Text = ""
            End If

        Catch ex As Exception
            Throw ex

        Finally
            objData = Nothing
            dt = Nothing
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' An empty Supplier_Index means nothing was chosen, so the handler returns and the supplier
    ''' fields keep their values. Otherwise getSupplier loads all supplier details from the chosen
    ''' index.
    ''' </summary>
    Private Sub btnSeachSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSupplier.Click
        Try
            Dim frm As New frmSupplier_Popup
            frm.ShowDialog()
            Dim strIndex As String = ""
            strIndex = frm.Supplier_Index
            If strIndex = "" Then Exit Sub
            If strIndex <> "" Then
                txtSupplier_ID.Tag = strIndex
                getSupplier()
            Else
                txtSupplier_ID.Tag = ""
                txtSupplier_ID.Text = ""
                txtSupplier_Name.Text = ""
            End If

            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The popup's TerminalName and TerminalIndex are copied without any check. Whatever those
    ''' properties hold after the dialog closes, including after a cancel, replaces the current
    ''' terminal.
    ''' </summary>
    Private Sub btnSearch_Terminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Terminal.Click
        Try
            Dim frm As New frmTerminal_Popup
            frm.ShowDialog()

            txtTerminal.Text = frm.TerminalName
            txtTerminal.Tag = frm.TerminalIndex

            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each port button opens its own frmPort_Popup instance. The chosen PortId and PortIndex go
    ''' straight into the origin field without a master-data lookup.
    ''' </summary>
    Private Sub btnSearch_Origin_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Port.Click
        Try
            Dim frm As New frmPort_Popup
            frm.ShowDialog()

            txtOrigin_Port.Text = frm.PortId
            txtOrigin_Port.Tag = frm.PortIndex

            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the origin port handler, but the result goes to the destination port field. The two
    ''' port fields never share popup state.
    ''' </summary>
    Private Sub btnSearch_Destination_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Port.Click
        Try
            Dim frm As New frmPort_Popup
            frm.ShowDialog()

            txtDestination_Port.Text = frm.PortId
            txtDestination_Port.Tag = frm.PortIndex

            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies CountryId and CountryIndex from the popup directly, with no empty-selection check, in
    ''' the same way as the terminal and port handlers.
    ''' </summary>
    Private Sub btnSearch_Origin_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Country.Click
        Try
            Dim frm As New frmCountry_Popup
            frm.ShowDialog()

            txtOrigin_Country.Text = frm.CountryId
            txtOrigin_Country.Tag = frm.CountryIndex

            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
