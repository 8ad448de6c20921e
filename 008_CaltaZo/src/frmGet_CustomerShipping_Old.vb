' A dialog for adding or editing one shipping address that belongs to a customer. On load it
' translates the form and fills the title, customer type, province, district and country lists
' from their master-data objects. When SaveType is 1, it then copies the stored record named by
' Customer_Shipping_Index into the controls. The caller sets SaveType, Customer_Index and, for
' editing, Customer_Shipping_Index before the form loads. Saving checks the inputs, then inserts
' or updates through ms_Customer_Shipping_Old; an insert also writes a matching
' ms_Customer_Shipping_Location row and puts the form into edit mode.
Imports BELLENEX_Formula
Imports GarteMex
Public Class frmGet_CustomerShipping_Old

    ''' <summary>
    ''' SaveType 0 means add and 1 means edit; any other value makes load and save skip the record
    ''' work. It is public so the caller can set it before showing the form.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Customer that owns the address; it is passed to the duplicate-ID check and to every save.
    ''' </summary>
    Private _Customer_Index As String
    ''' <summary>
    ''' Key of the shipping record; the caller supplies it for editing, and an insert fills it from
    ''' the save object.
    ''' </summary>
    Private _Customer_Shipping_Index As String
    ''' <summary>
    ''' The ID returned by an insert; it is used only to link the location row.
    ''' </summary>
    Private _Customer_Shipping_Id As String

    ''' <summary>
    ''' The caller sets this before loading in edit mode; after an add it holds the new record's
    ''' key.
    ''' </summary>
    Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property

    Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    ''' <summary>
    ''' The lists are filled before any record data is shown.
    ''' </summary>
    Private Sub frmGet_CustomerShipping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim WL As New W_Language(W_Language.enmLanguage.Thai)
            WL.SwitchLanguage(Me)

            ' These calls must come before showCustomer_Shipping_forEdit, because its
            ' SelectedValue assignments only match once each combo box has its DataSource and
            ' ValueMember.
            Call Set_cbNameTitle()
            Call Set_cbCustomerType()
            Call Set_cbCity()
            Call Set_SubCity()
            Call AddcbCountry()

            ' Setting the text selects the matching country item if the list has one, which can
            ' raise cboCountry_SelectedIndexChanged and so show the district and province lists.
            cboCountry.Text = "THAILAND"

            Select Case SaveType
                Case 0 '--- Add 
                Case 1 '--- Edit
                    ' The shipping ID is locked in edit mode; the update is keyed by
                    ' Customer_Shipping_Index.
                    txtCustomerShippingID.Enabled = False
                    Call showCustomer_Shipping_forEdit()
                Case Else
            End Select

        Catch ex As Exception
            ' Exceptions rethrown by the fill and show methods end here as an error message, and
            ' the form stays open.
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record for Customer_Shipping_Index into the controls. If several rows come back,
    ''' each overwrites the controls, so the last one wins; no rows leaves the controls unchanged.
    ''' </summary>
    Sub showCustomer_Shipping_forEdit()
        Dim oData As New ms_Customer_Shipping_Old(ms_Customer_Shipping_Old.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        Try
            '//__ Search DataTable
            oData.SelectFor_EditData_Click(Customer_Shipping_Index)
            oDT = oData.DataTable
            If oDT.Rows.Count > 0 Then
                For Each oDR In oDT.Rows
                    txtCustomerShippingID.Text = oDR("str1").ToString()
                    txtName.Text = oDR("Company_Name").ToString()
                    cbCustomerShippingType.SelectedValue = oDR("Customer_Type_Index").ToString()
                    txtContract1.Text = oDR("Contact_Person").ToString()
                    txtContract2.Text = oDR("Contact_Person2").ToString()
                    txtContract3.Text = oDR("Contact_Person3").ToString
                    txtTel.Text = oDR("Tel").ToString()
                    txtMobile.Text = oDR("Mobile").ToString()
                    txtEmail.Text = oDR("Email").ToString()
                    txtFax.Text = oDR("Fax").ToString()
                    txtAddress.Text = oDR("Address").ToString
                    txtZipcode.Text = oDR("Postcode").ToString
                    txtBarcode.Text = oDR("Barcode").ToString
                    txtRemark.Text = oDR("Remark").ToString
                    txtTaxID.Text = oDR("Str6").ToString

                    ' Both typed fields (str4 city, str5 province) must be non-empty for the text
                    ' boxes to be shown. For example, str4 "X" with an empty str5 falls to the
                    ' list branch, which selects by Province_Index and District_Index.
                    If oDR("str4").ToString() <> "" And oDR("str5").ToString <> "" Then
                        cboCityName.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtCity.Text = oDR("str4").ToString
                        txtProvince.Text = oDR("str5").ToString
                    Else
                        cboProvince.Visible = True
                        cboCityName.Visible = True
                        cboProvince.SelectedValue = oDR("Province_Index").ToString()
                        cboCityName.SelectedValue = oDR("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If

                    cboTitle.Text = oDR("Title").ToString
                    ' The country is set last, and it may raise cboCountry_SelectedIndexChanged,
                    ' which resets which city and province controls are visible based on whether
                    ' the country text is THAILAND.
                    cboCountry.SelectedValue = oDR("str3").ToString
                Next
            End If
        Catch ex As Exception
            ' Errors go to the caller, which here is the Load handler that shows them.
            Throw ex
        Finally
            oDT = Nothing
            oData = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, putting focus on a control for the
    ''' user to correct.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            '---- Check for insert ---------
            If txtCustomerShippingID.Text = "" Then
                Call W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Data_Empty)
                txtCustomerShippingID.Focus()
                Exit Sub
            End If

            ' A selected title and a name are both required.
            If cboTitle.SelectedValue = "" Or txtName.Text = "" Then
                Call W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Enter_City)
                txtName.Focus()
                Exit Sub
            End If

            ' The district and province lists are only checked when either typed field is empty.
            ' For example, txtCity "A" with an empty txtProvince still requires both list
            ' selections, while filling both text boxes skips this check.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCityName.SelectedValue = "" Then
                    Call W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Enter_District)
                    cboCityName.Focus()
                    Exit Sub
                End If

                If cboProvince.SelectedValue = "" Then
                    Call W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Enter_Province)
                    cboProvince.Focus()
                    Exit Sub
                End If
            End If

            ' The list values are sent even when the text boxes are in use; with nothing selected
            ' they stay as empty strings.
            Dim strProvince As String
            Dim strCity As String

            strProvince = ""
            strCity = ""

            If Not cboProvince.SelectedValue Is Nothing Then
                strProvince = cboProvince.SelectedValue.ToString()
            End If

            If Not cboCityName.SelectedValue Is Nothing Then
                strCity = cboCityName.SelectedValue.ToString()
            End If

            Dim Result As Boolean = True

            '//__ Decide to Insert / Update
            Select Case SaveType
                ' -- Add --
                Case 0
                    Dim oMS As ms_Customer_Shipping_Old

                    '-- Check Exist -- 
                    oMS = New ms_Customer_Shipping_Old(ms_Customer_Shipping_Old.enuOperation_Type.Add_by_Click)

                    ' The duplicate check is per customer and uses the trimmed ID text, so an
                    ' existing ID under the same customer stops the insert.
                    If oMS.isExistID(txtCustomerShippingID.Text.Trim(), _Customer_Index) Then
                        W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Already_ID)
                        Exit Sub
                    End If

                    ' Add mode passes an empty key in the first position, where edit mode passes
                    ' _Customer_Shipping_Index. Note that the title is sent as the display text,
                    ' not the selected index.
                    Result = oMS.SaveData("", _
                                          _Customer_Index, _
                                          cboTitle.Text, _
                                          txtName.Text, _
                                          cbCustomerShippingType.SelectedValue.ToString(), _
                                          txtAddress.Text, _
                                          strCity, _
                                          strProvince, _
                                          txtZipcode.Text, _
                                          txtTel.Text, _
                                          txtFax.Text, _
                                          txtMobile.Text, _
                                          txtEmail.Text, _
                                          txtContract1.Text, _
                                          txtContract2.Text, _
                                          txtContract3.Text, _
                                          txtBarcode.Text, _
                                          txtRemark.Text, _
                                          "0", _
                                          txtCustomerShippingID.Text, _
                                          cboCountry.SelectedValue.ToString(), txtCity.Text, txtProvince.Text, txtTaxID.Text)
                    ' The new key and ID are read back from the save object: the location row
                    ' needs both, and later updates need the key.
                    _Customer_Shipping_Index = oMS.Customer_Shipping_Index
                    _Customer_Shipping_Id = oMS.Str1

                    Dim oMS2 As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Add_by_Click)

                    ' The location row copies the same name, address, contact and country values,
                    ' and is linked by the new ID and key. The message below depends only on
                    ' Result from the shipping save.
                    oMS2.SaveData("", _Customer_Shipping_Id, _Customer_Shipping_Index, txtName.Text, _
                                  txtAddress.Text, strCity, strProvince, txtZipcode.Text, txtTel.Text, _
                                  txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtCity.Text, _
                                  txtProvince.Text, txtContract1.Text, txtContract2.Text, txtContract3.Text, "", _
                                  cboCountry.SelectedValue.ToString())

                    If Result Then
                        ' Switching to edit mode makes a second Save update the record just
                        ' inserted instead of inserting it again.
                        SaveType = 1
                        W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Save_Success)
                    Else
                        W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Save_Fail)
                    End If

                    ' -- Edit --
                Case 1
                    Dim oMS As New ms_Customer_Shipping_Old(ms_Customer_Shipping_Old.enuOperation_Type.Edit_by_Click)

                    ' The update sends the same fields as the insert, keyed by
                    ' _Customer_Shipping_Index; no location row is written in this branch.
                    Result = oMS.SaveData(_Customer_Shipping_Index, _
                                          _Customer_Index, _
                                          cboTitle.Text, _
                                          txtName.Text, _
                                          cbCustomerShippingType.SelectedValue.ToString(), _
                                          txtAddress.Text, _
                                          strCity, _
                                          strProvince, _
                                          txtZipcode.Text, _
                                          txtTel.Text, _
                                          txtFax.Text, _
                                          txtMobile.Text, _
                                          txtEmail.Text, _
                                          txtContract1.Text, _
                                          txtContract2.Text, _
                                          txtContract3.Text, _
                                          txtBarcode.Text, _
                                          txtRemark.Text, _
                                          "0", _
                                          txtCustomerShippingID.Text, _
                                          cboCountry.SelectedValue.ToString(), txtCity.Text, txtProvince.Text, txtTaxID.Text)
                    If Result Then
                        W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Save_Success)
                    Else
                        W_Language.W_MSG_Information_ByIndex(ms_MSG_Information.mc_str_Save_Fail)
                    End If
                Case Else

            End Select

        Catch ex As Exception
            ' Any exception from the checks or the saves is shown as an error message, and the
            ' form stays open for another try.
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboCountry to every country, showing Country_Name and using Country_Index as the
    ''' value. With no rows returned, the combo box keeps whatever it held before.
    ''' </summary>
    Sub AddcbCountry()
        Dim oMS As New ms_Country(ms_Country.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        Try
            '//__ Search DataTable
            oMS.SearchData_Click("", "")
            oDT = oMS.DataTable
            If oDT.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oDR In oDT.Rows

                    cboCountry.DataSource = oDT
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"

                    i = i + 1

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Setting oDT to Nothing only drops the local reference; the combo box keeps the table
            ' as its DataSource. The other fill methods behave the same way.
            oDT = Nothing
            oMS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboTitle to all titles, with Title_Index as the value. Save checks SelectedValue but
    ''' sends cboTitle.Text.
    ''' </summary>
    Public Sub Set_cbNameTitle()
        Dim oMS As New ms_Title(ms_Title.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        Try
            '//__ Search DataTable
            oMS.SearchData_Click("", "")
            oDT = oMS.DataTable
            If oDT.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oDR In oDT.Rows

                    cboTitle.DataSource = oDT
                    cboTitle.DisplayMember = "Title_Name"
                    cboTitle.ValueMember = "Title_Index"
                    i = i + 1

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            oDT = Nothing
            oMS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the customer-type list, with Description as the display and CustomerType_Index as the
    ''' value; the saves send that value.
    ''' </summary>
    Sub Set_cbCustomerType()

        Dim oMS As New ms_CustomerType(ms_CustomerType.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        Try
            '//__ Search DataTable
            oMS.SearchData_Click("", "")
            oDT = oMS.DataTable
            If oDT.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oDR In oDT.Rows

                    cbCustomerShippingType.DataSource = oDT
                    cbCustomerShippingType.DisplayMember = "Description"
                    cbCustomerShippingType.ValueMember = "CustomerType_Index"
                    i = i + 1

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            oDT = Nothing
            oMS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboProvince with every province, showing Province and using Province_Index as the
    ''' value. Binding can raise cbProvince_SelectedIndexChanged, which reloads the districts.
    ''' </summary>
    Public Sub Set_cbCity()

        Dim oMS As New ms_Province(ms_Province.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        Try
            '//__ Search DataTable
            oMS.SearchData_Click("", "")
            oDT = oMS.DataTable
            If oDT.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oDR In oDT.Rows

                    cboProvince.DataSource = oDT
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"
                    i = i + 1

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            oDT = Nothing
            oMS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboCityName with every district, unfiltered. This list is replaced whenever
    ''' cbProvince_SelectedIndexChanged reloads districts for a chosen province.
    ''' </summary>
    Public Sub Set_SubCity()
        Dim oMS As New ms_District(ms_District.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        Try
            '//__ Search DataTable
            oMS.SearchData_Click("", "")
            oDT = oMS.DataTable
            If oDT.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oDR In oDT.Rows

                    cboCityName.DataSource = oDT
                    cboCityName.DisplayMember = "District"
                    cboCityName.ValueMember = "District_Index"
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            oDT = Nothing
            oMS = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The lists are used only when the trimmed country text equals THAILAND; any other text,
    ''' including an empty one, switches to the free-text city and province fields.
    ''' </summary>
    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try
            If cboCountry.Text.ToString.Trim = "THAILAND" Then
                cboCityName.Visible = True
                cboProvince.Visible = True
                txtCity.Visible = False
                txtProvince.Visible = False
            Else
                cboCityName.Visible = False
                cboProvince.Visible = False
                txtCity.Visible = True
                txtProvince.Visible = True
            End If

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads cboCityName with the districts for the selected province, so the district choice
    ''' matches the province. If the search returns no rows, the previous district list stays.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim oMS As New ms_District(ms_District.enuOperation_Type.Adm_User_by_Click)
        Dim oDR As DataRow
        Dim oDT As New DataTable
        ' With no province selected the filter is empty, so every district is listed.
        Dim strProvince As String = Convert.ToString(cboProvince.SelectedValue)
        Try
            '//__ Search DataTable
            oMS.SearchData_Click("", strProvince)
            oDT = oMS.DataTable
            If oDT.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oDR In oDT.Rows
                    cboCityName.DataSource = oDT
                    cboCityName.DisplayMember = "District"
                    cboCityName.ValueMember = "District_Index"
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            ' The exception goes back to whatever changed the selection, such as Set_cbCity during
            ' load.
            Throw ex
        Finally
            oDT = Nothing
            oMS = Nothing
        End Try
    End Sub

End Class
