' Dialog for adding or editing one receive location of a customer, with SaveType choosing the mode
' (0 adds, 1 edits). The caller sets SaveType and the Customer_Index, CustomerID, CustomerName and
' Customer_Receive_Location_Index properties before the form loads. Load fills the customer
' header, binds the province, district and country combos, defaults the country to THAILAND, and
' in edit mode pulls the stored record into the fields. The selected country decides whether
' province and district come from combos or from free-text boxes. Save checks those location
' inputs, rejects a duplicate ID on add, and passes every field to
' ms_Customer_Receive_Location.SaveData.
Imports GarteMex
Imports WMS_SM_Formula.W_Language
Public Class frmCustomer_Receive_Location
    ''' <summary>
    ''' 0 means add a new location and 1 means edit the one keyed by
    ''' Customer_Receive_Location_Index; any other value makes Load skip both branches and makes
    ''' Save close the form without saving.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Key of the location record; it is read in edit mode to fetch the record and is passed to
    ''' SaveData in both modes.
    ''' </summary>
    Private _Customer_Receive_Location_Index As String = ""
    Private _Customer_Index As String = ""
    Private _CustomerID As String = ""
    Private _CustomerName As String = ""

    Public Property Customer_Receive_Location_Index() As String
        Get
            Return _Customer_Receive_Location_Index
        End Get
        Set(ByVal value As String)
            _Customer_Receive_Location_Index = value
        End Set
    End Property
    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal value As String)
            _CustomerName = value
        End Set
    End Property
    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            _CustomerID = value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Private Sub frmGet_CustomerShipping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim nLang As New W_Language(enmLanguage.Thai)
            nLang.SwitchLanguage(CType(Me, Form))

            ' The customer index is kept on the ID box's Tag. The header is fetched from
            ' ms_Customer only when an index is known but both ID and name are blank; otherwise
            ' the caller's values are shown as they are, even if blank.
            txtCustomerID.Tag = _Customer_Index
            If _Customer_Index <> "" AndAlso _CustomerID = "" AndAlso _CustomerName = "" Then
                Dim nCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Search)
                Dim ndtCustomer As DataTable
                ' Single quotes in the index are doubled so the value stays one quoted SQL literal
                ' inside the appended condition.
                nCustomer.SearchData_Click("", " and customer_index ='" & _Customer_Index.Replace("'", "''") & "'")
                ndtCustomer = nCustomer.DataTable
                ' When no customer matches, both header boxes stay empty.
                If ndtCustomer.Rows.Count > 0 Then
                    txtCustomerID.Text = ndtCustomer.Rows(0).Item("Customer_ID").ToString
                    txtCustomerName.Text = ndtCustomer.Rows(0).Item("Customer_Name").ToString
                End If
            Else
                txtCustomerID.Text = _CustomerID
                txtCustomerName.Text = _CustomerName
            End If
            ' Lists are bound before the country text is set. Assigning THAILAND selects that item
            ' and, through cboCountry_SelectedIndexChanged, shows the province and district
            ' combos. Edit mode runs last so the stored record overrides these defaults.
            Set_cbCity()
            Set_SubCity()
            AddcbCountry()
            cboCountry.Text = "THAILAND"

            Select Case SaveType
                Case 0

                Case 1
                    ' The location ID is locked in edit mode, so an existing record keeps the ID
                    ' it was saved with.
                    txtCustomerShippingID.Enabled = False
                    Call showCustomer_Shipping_forEdit()
            End Select

        Catch ex As Exception
            ' A failure anywhere in loading is shown as a message, and the form stays open with
            ' whatever was filled so far.
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the form from the record keyed by Customer_Receive_Location_Index, so the caller must
    ''' set that property first. If several rows come back, each one overwrites the fields and the
    ''' last row's values remain. With no rows, the defaults from Load stay.
    ''' </summary>
    Sub showCustomer_Shipping_forEdit()
        Dim n_Customer_Shipping As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Search)
        Dim ndt_Customer_Shipping As New DataTable
        Try
            n_Customer_Shipping.SelectFor_EditData_Click(Customer_Receive_Location_Index)
            ndt_Customer_Shipping = n_Customer_Shipping.DataTable
            If ndt_Customer_Shipping.Rows.Count > 0 Then
                For Each ndr As DataRow In ndt_Customer_Shipping.Rows
                    txtCustomerShippingID.Text = ndr("Customer_Receive_Location_Id").ToString
                    txtName.Text = ndr("Receive_Location_Name").ToString
                    txtTel.Text = ndr("Tel").ToString
                    txtMobile.Text = ndr("Mobile").ToString
                    txtEmail.Text = ndr("Email").ToString
                    txtFax.Text = ndr("Fax").ToString
                    txtAddress.Text = ndr("Address").ToString
                    txtZipcode.Text = ndr("Postcode").ToString
                    txtRemark.Text = ndr("Remark").ToString

                    txtContact_Person1.Text = ndr("Contact_Person1").ToString
                    txtContact_Person2.Text = ndr("Contact_Person2").ToString
                    txtContact_Person3.Text = ndr("Contact_Person3").ToString
                    ' The stored country (Str3) replaces the THAILAND default; a record with none
                    ' keeps the default.
                    If ndr("Str3").ToString <> "" Then cboCountry.SelectedValue = ndr("Str3").ToString

                    ' Free text is used only when both str4 (province) and str5 (city) hold
                    ' values. If either is blank, the combos are shown and positioned on the
                    ' stored Province_Index and District_Index instead. For example, str4 filled
                    ' and str5 empty falls to the combo branch.
                    If Not ndr("str4").ToString = "" And Not ndr("str5").ToString = "" Then
                        cboCity.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtProvince.Text = ndr("str4").ToString
                        txtCity.Text = ndr("str5").ToString
                    Else
                        cboProvince.Visible = True
                        cboCity.Visible = True
                        cboProvince.SelectedValue = ndr("Province_Index").ToString
                        cboCity.SelectedValue = ndr("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If

                Next
            End If
        Catch ex As Exception
            ' Errors go up to Load's handler, which reports them as a message.
            Throw ex
        Finally
            ndt_Customer_Shipping = Nothing
            n_Customer_Shipping = Nothing
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim _ret As Boolean
        Try
            ' Combo selections are required only when at least one free-text box is empty; when
            ' both txtCity and txtProvince hold text, the combo checks are skipped.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_MSG_Information_ByIndex(22) : cboCity.Focus() : Exit Sub
                End If
                If cboProvince.SelectedValue = "" Then
                    W_MSG_Information_ByIndex(23) : cboProvince.Focus() : Exit Sub
                End If
            End If

            Dim IsExistID As Boolean
            Dim m_Province_index As String = ""
            Dim m_District_Index As String = ""
            ' A combo with no selection yields an empty index string rather than failing on
            ' ToString.
            If cboProvince.SelectedValue IsNot Nothing Then
                m_Province_index = cboProvince.SelectedValue.ToString
            End If
            If cboCity.SelectedValue IsNot Nothing Then
                m_District_Index = cboCity.SelectedValue.ToString
            End If
            _ret = True
            Select Case SaveType
                Case 0
                    Dim n_Customer_Shipping As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Add)

                    ' The trimmed ID is checked against locations of the same customer; a taken ID
                    ' shows message 45 and nothing is written.
                    IsExistID = n_Customer_Shipping.isExistID(txtCustomerShippingID.Text.Trim, _Customer_Index)
                    If IsExistID Then
                        W_MSG_Information_ByIndex(45)
                        Exit Sub
                    End If
                    ' Both the combo indices and the free-text province and city are sent
                    ' whichever controls are visible, so the saved record carries both sets of
                    ' values.
                    _ret = n_Customer_Shipping.SaveData(_Customer_Receive_Location_Index, txtCustomerShippingID.Text, _Customer_Index, txtName.Text, txtAddress.Text, m_District_Index, m_Province_index, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, cboCountry.SelectedValue.ToString)
                    If _ret = True Then
                        SaveType = 1
                        W_MSG_Information_ByIndex(1)
                        Me.Close()
                    Else
                        W_MSG_Information_ByIndex(2)
                    End If
                    Exit Sub
                Case 1
                    Dim n_Customer_Shipping As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Edit)
                    _ret = n_Customer_Shipping.SaveData(_Customer_Receive_Location_Index, txtCustomerShippingID.Text, _Customer_Index, txtName.Text, txtAddress.Text, m_District_Index, m_Province_index, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, cboCountry.SelectedValue.ToString)

                    If _ret = True Then
                        W_MSG_Information_ByIndex(1)
                        Me.Close()
                    Else
                        W_MSG_Information_ByIndex(2)
                    End If
                    Exit Sub
            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
        ' Reached only after an exception has been reported, or when SaveType is neither 0 nor 1,
        ' because both save branches exit earlier; either way the form closes.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Binds cboCountry to the country rows, showing Country_Name and storing Country_Index as the
    ''' value. The binding is the same on every pass of the loop, and with no rows the combo keeps
    ''' whatever source it had.
    ''' </summary>
    Sub AddcbCountry()
        Dim ms_country As New ms_Country(ms_Country.enuOperation_Type.Search)
        Dim ndt_ms_country As New DataTable
        Try
            ms_country.SearchData_Click("", "")
            ndt_ms_country = ms_country.DataTable
            If ndt_ms_country.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each ndr As DataRow In ndt_ms_country.Rows
                    cboCountry.DataSource = ndt_ms_country
                    cboCountry.DisplayMember = "Country_Name" ' ชื่อ column
                    cboCountry.ValueMember = "Country_Index"
                    i += 1

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ndt_ms_country = Nothing
            ms_country = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds cboProvince to the full province list, shown by Province and valued by Province_Index;
    ''' an empty result leaves the combo's source unchanged.
    ''' </summary>
    Sub Set_cbCity()
        Dim ms_cbCity As New ms_Province(ms_Province.enuOperation_Type.Search)
        Dim ndt_ms_cbCity As New DataTable
        Try
            ms_cbCity.SearchData_Click("", "")
            ndt_ms_cbCity = ms_cbCity.DataTable
            If ndt_ms_cbCity.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each ndr As DataRow In ndt_ms_cbCity.Rows
                    cboProvince.DataSource = ndt_ms_cbCity
                    cboProvince.DisplayMember = "Province" ' ชื่อ column
                    cboProvince.ValueMember = "Province_Index"
                    i += 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ndt_ms_cbCity = Nothing
            ms_cbCity = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboCity to the districts from an unfiltered search; cbProvince_SelectedIndexChanged
    ''' rebinds it from a search on the chosen province.
    ''' </summary>
    Sub Set_SubCity()
        Dim ms_subcity As New ms_District(ms_District.enuOperation_Type.Search)
        Dim ndt_ms_subcity As New DataTable
        Try
            ms_subcity.SearchData_Click("", "")
            ndt_ms_subcity = ms_subcity.DataTable
            If ndt_ms_subcity.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each ndr As DataRow In ndt_ms_subcity.Rows
                    cboCity.DataSource = ndt_ms_subcity
                    cboCity.DisplayMember = "District" ' ชื่อ column
                    cboCity.ValueMember = "District_Index"
                    i += 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ndt_ms_subcity = Nothing
            ms_subcity = Nothing
        End Try
    End Sub

    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try
            ' Only the exact trimmed text THAILAND uses the province and district combos. Any
            ' other country switches to free-text boxes, which btnSave_Click then accepts in place
            ' of combo selections.
            If cboCountry.Text.ToString.Trim = "THAILAND" Then
                cboCity.Visible = True
                cboProvince.Visible = True
                txtCity.Visible = False
                txtProvince.Visible = False
            Else
                cboCity.Visible = False
                cboProvince.Visible = False
                txtCity.Visible = True
                txtProvince.Visible = True
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim ms_cbCity As New ms_District(ms_District.enuOperation_Type.Search)
        Dim ndt_ms_cbCity As New DataTable
        Dim strProvi As String
        strProvi = cboProvince.SelectedValue.ToString
        Try
            ' The selected province's value is passed as the search argument, so cboCity is
            ' rebound to the districts that search returns; when it returns none, cboCity keeps
            ' its previous list.
            ms_cbCity.SearchData_Click("", strProvi)
            ndt_ms_cbCity = ms_cbCity.DataTable
            If ndt_ms_cbCity.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each ndr As DataRow In ndt_ms_cbCity.Rows
                    cboCity.DataSource = ndt_ms_cbCity
                    cboCity.DisplayMember = "District" ' ชื่อ column
                    cboCity.ValueMember = "District_Index"
                    i += 1

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ndt_ms_cbCity = Nothing
            ms_cbCity = Nothing
        End Try
    End Sub
End Class
