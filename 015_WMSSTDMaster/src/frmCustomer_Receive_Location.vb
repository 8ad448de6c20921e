' Edits one customer receive location: in SaveType 0 it creates a location for the customer in
' Customer_Index, and in SaveType 1 it loads and updates the record in
' Customer_Receive_Location_Index, so the caller sets these before showing the form. On load it
' binds the province, district and country combos from the master data objects, then fills the
' fields when editing. The country picks the address mode: THAILAND shows the province and
' district combos, and any other country shows free-text province and city boxes. Saving sends the
' combo indexes and the free text together to ms_Customer_Receive_Location.SaveData.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Public Class frmCustomer_Receive_Location
    ''' <summary>
    ''' Selects the Load and save branches: 0 adds a record and 1 edits the one named by
    ''' Customer_Receive_Location_Index. After a successful add it is set to 1.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Key of the location being edited; SaveData receives it in both modes.
    ''' </summary>
    Private _Customer_Receive_Location_Index As String = ""
    ''' <summary>
    ''' Owning customer; the add branch checks the typed ID for duplicates within this customer.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _CustomerID As String = ""
    Private _CustomerName As String = ""
    Private Sub frmGet_CustomerShipping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lang As New W_Language(W_Module.enmLanguage.Thai)
            lang.SwitchLanguage(Me, enmSystemObject.Form)
            ' Binding provinces fires the province handler, which fills a filtered district list.
            ' Set_SubCity runs next and rebinds cboCity with every district, so the province
            ' handler is run again afterwards to limit the districts to the selected province.
            Set_cbCity()
            Set_SubCity()
            If cboProvince.SelectedValue IsNot Nothing Then
                cbProvince_SelectedIndexChanged(cboProvince, EventArgs.Empty)
            End If
            ' Setting the text to THAILAND makes the combos the default address mode; an edit may
            ' then replace the country.
            AddcbCountry()
            cboCountry.Text = "THAILAND"

            Select Case SaveType
                Case 0
                Case 1
                    ' The ID is locked while editing, and the edit save path runs no duplicate
                    ' check on it.
                    txtCustomerShippingID.Enabled = False
                    Call showCustomer_Shipping_forEdit()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
    End Sub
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


    ''' <summary>
    ''' Fills the controls from the record found by Customer_Receive_Location_Index. If several rows
    ''' come back, each overwrites the controls, so the last one wins; if none come back, the fields
    ''' stay as Load left them. Errors are rethrown to Load's handler.
    ''' </summary>
    Public Sub showCustomer_Shipping_forEdit()
        Dim obj As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Search)
        Dim dr As DataRow
        Dim dt As New DataTable
        Try
            obj.SelectFor_EditData_Click(Customer_Receive_Location_Index)
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    txtCustomerShippingID.Text = dr.Item("Customer_Receive_Location_Id").ToString
                    txtName.Text = dr.Item("Receive_Location_Name").ToString
                    txtTel.Text = dr.Item("Tel").ToString
                    txtMobile.Text = dr.Item("Mobile").ToString
                    txtEmail.Text = dr.Item("Email").ToString
                    txtFax.Text = dr.Item("Fax").ToString
                    txtAddress.Text = dr.Item("Address").ToString
                    txtZipcode.Text = dr.Item("Postcode").ToString
                    txtRemark.Text = dr.Item("Remark").ToString
                    txtContact_Person1.Text = dr.Item("Contact_Person1").ToString
                    txtContact_Person2.Text = dr.Item("Contact_Person2").ToString
                    txtContact_Person3.Text = dr.Item("Contact_Person3").ToString
                    ' The stored country (Str3) replaces the THAILAND default; a record with none
                    ' keeps the default.
                    If dr.Item("Str3").ToString <> "" Then cboCountry.SelectedValue = dr.Item("Str3").ToString
                    ' When both free-text values are present, the text boxes are shown and filled.
                    ' If either is empty, the stored province and district indexes drive the
                    ' combos instead. This overrides any visibility the country change above has
                    ' just set.
                    If dr.Item("str4").ToString <> "" And dr.Item("str5").ToString <> "" Then
                        cboCity.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtProvince.Text = dr.Item("str4").ToString
                        txtCity.Text = dr.Item("str5").ToString
                    Else
                        cboProvince.Visible = True
                        cboCity.Visible = True
                        ' The province is set before the district because the province change
                        ' rebinds cboCity to that province's districts; a district set first would
                        ' be lost in that rebind.
                        cboProvince.SelectedValue = dr.Item("Province_Index").ToString
                        cboCity.SelectedValue = dr.Item("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates the input, then adds or updates the record through SaveData. On success the dialog
    ''' closes; on failure it stays open and shows a message.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The combos are checked unless both free-text boxes hold a value. For example, with
            ' THAILAND selected the text boxes are hidden and empty, so a city and a province must
            ' be chosen. With another country and both boxes filled, the combos are skipped. The
            ' city is checked before the province.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(22)
                    cboCity.Focus()
                    Exit Sub
                ElseIf cboProvince.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(23)
                    cboProvince.Focus()
                    Exit Sub
                End If
            End If
            Dim District_index As String = ""
            Dim Province_index As String = ""
            ' Whatever the combos hold is saved along with the free text, even while they are
            ' hidden; an empty index is sent when nothing is selected.
            If cboProvince.SelectedValue Is Nothing = False Then
                Province_index = cboProvince.SelectedValue.ToString
            End If
            If cboCity.SelectedValue Is Nothing = False Then
                District_index = cboCity.SelectedValue.ToString
            End If

            Select Case SaveType
                Case 0 'New
                    Dim obj As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Add)
                    ' The duplicate check uses the trimmed ID within this customer, while SaveData
                    ' receives the untrimmed text.
                    Dim isExist As Boolean = obj.isExistID(txtCustomerShippingID.Text.Trim, _Customer_Index)
                    If isExist = True Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        Exit Sub
                    End If
                    If obj.SaveData(_Customer_Receive_Location_Index, txtCustomerShippingID.Text, _Customer_Index, txtName.Text, txtAddress.Text, District_index, Province_index, txtZipcode.Text, _
                                    txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, cboCountry.SelectedValue.ToString) Then
                        SaveType = 1
                        W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()
                        Exit Sub
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                    End If
                    Exit Sub
                Case 1
                    Dim obj As New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Edit)
                    If obj.SaveData(_Customer_Receive_Location_Index, txtCustomerShippingID.Text, _Customer_Index, txtName.Text, txtAddress.Text, District_index, Province_index, txtZipcode.Text, _
                                   txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtProvince.Text, txtCity.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, cboCountry.SelectedValue.ToString) Then
                        W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()
                        Exit Sub
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                    End If
                    Exit Sub
                Case Else
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
        ' This is reached only after an unknown SaveType, because every save branch and the
        ' error handler exit first. After an error message the dialog stays open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Binds cboCountry to every country, showing Country_Name and using Country_Index as the
    ''' value. That value is what an edit's stored country sets and what the save passes on. An
    ''' empty result leaves the combo's previous source in place.
    ''' </summary>
    Public Sub AddcbCountry()
        Dim obj As New ms_Country(ms_Country.enuOperation_Type.Search)
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim rec As Integer
        Try
            obj.SearchData_Click("", "")
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                rec = 0
                For Each dr In dt.Rows
                    ' Each pass rebinds the same table, so the end result is the same as binding
                    ' once.
                    cboCountry.DataSource = dt
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"
                    rec = rec + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' The combo keeps its own reference to the table, so clearing the local does not
            ' unbind it.
            dt = Nothing
            obj = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboProvince to every province, showing Province and using Province_Index as the value.
    ''' Binding raises the province change handler, as Load notes.
    ''' </summary>
    Sub Set_cbCity()
        Dim obj As New ms_Province(ms_Province.enuOperation_Type.Search)
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim rec As Integer
        Try
            obj.SearchData_Click("", "")
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                rec = 0
                For Each dr In dt.Rows
                    cboProvince.DataSource = dt
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"
                    rec = rec + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboCity to every district with no province filter; Load then runs the province handler
    ''' to narrow the list.
    ''' </summary>
    Sub Set_SubCity()
        Dim obj As New ms_District(ms_District.enuOperation_Type.Search)
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim rec As Integer
        Try
            obj.SearchData_Click("", "")
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                rec = 0
                For Each dr In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    rec = rec + 1
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Switches the address mode on the displayed country name, not on its index, so only text that
    ''' is exactly THAILAND after trimming shows the combos.
    ''' </summary>
    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try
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
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Reloads cboCity with the districts of the selected province, passing the index as the second
    ''' search argument. When none match, cboCity is unbound, so no district from another province
    ''' stays selected. Exceptions are rethrown to the caller.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged

        Dim obj As New ms_District(ms_District.enuOperation_Type.Search)
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim rec As Integer

        Dim tmpProvinceIndex As String = cboProvince.SelectedValue.ToString

        Try
            obj.SearchData_Click("", tmpProvinceIndex)
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                rec = 0
                For Each dr In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    rec = rec + 1
                Next
            Else
                cboCity.DataSource = Nothing
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try


    End Sub

End Class
