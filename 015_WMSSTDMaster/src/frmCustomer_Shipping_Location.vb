''' <summary>
''' Edits one shipping location that belongs to a customer shipping record, either as a new entry
''' (SaveType 0) or an existing one (SaveType 1). Load fills the province, district, country, route,
''' region and sub-route combos before the edit fill runs, because the fill picks items by
''' SelectedValue and needs those lists bound first. Province changes rebind the district list,
''' country text swaps the province and district combos for free-text boxes, and a committed route
''' choice reloads sub-routes. Settings flags can hide the customer group box. btnSave checks the
''' inputs, then inserts or updates through the location data layer and closes the form on success.
''' </summary>
Public Class frmCustomer_Shipping_Location
    ''' <summary>
    ''' Chooses the save path: 0 inserts a new location and 1 updates the one named by
    ''' _Customer_Shipping_Location_Index; with any other value Load fills nothing and btnSave saves
    ''' nothing.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Index of the location record; only read when SaveType is 1, both to load the record and as
    ''' the key for the update.
    ''' </summary>
    Public _Customer_Shipping_Location_Index As String
    ''' <summary>
    ''' Index of the parent customer shipping record; it is passed to SaveData on both paths and,
    ''' when not empty at Load, it drives getCustomer_Shipping.
    ''' </summary>
    Public _Customer_Shipping_Index As String
    ''' <summary>
    ''' Both flags start True and are only switched by the two settings subs called from Load.
    ''' </summary>
    Private _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION As Boolean = True
    Private _USE_CUSTOMER_CUSTOMERSHIPPING As Boolean = True

#Region "Properties"
    ''' <summary>
    ''' Set before the form is shown so that Load can display the parent's ID and name.
    ''' </summary>
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value

        End Set
    End Property

    ''' <summary>
    ''' Must be set together with SaveType = 1 before showing the form, otherwise the edit fill
    ''' queries with an empty index.
    ''' </summary>
    Public Property Customer_Shipping_Location_Index() As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Location_Index = value

        End Set
    End Property


#End Region


    ''' <summary>
    ''' Order matters: lists first, then the config flags, route data, edit fill and parent details
    ''' last. Any exception stops the rest of Load and is shown as an error message.
    ''' </summary>
    Private Sub frmGet_CustomerShipping_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim oLanguage As W_Language
            oLanguage = New W_Language(WMS_STD_Formula.W_Module.enmLanguage.TH)
            oLanguage.SwitchLanguage(Me, -10)
            Call Set_cbCity()
            ' Set_SubCity binds every district, so the province handler runs again to limit the
            ' districts to the selected province.
            Call Set_SubCity()
            If cboProvince.SelectedValue IsNot Nothing Then
                Call cbProvince_SelectedIndexChanged(cboProvince, EventArgs.Empty)
            End If
            ' Assigning the text after the countries are bound fires
            ' cboCountry_SelectedIndexChanged, which shows the province and district combos rather
            ' than the text boxes.
            Call AddcbCountry()
            cboCountry.Text = "THAILAND"

            USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION()
            USE_CUSTOMER_CUSTOMERSHIPPING()
            getComboRoute()
            getComboRegion()
            ' getComboRoute has already loaded sub-routes when routes exist; this call loads them
            ' again for the route now selected.
            If cboRoute.SelectedValue IsNot Nothing Then
                getComboSubRoute(cboRoute.SelectedValue.ToString)
            End If
            Select Case SaveType
                Case 0

                Case 1
                    txtCustomer_Shipping_Location_ID.Enabled = False
                    ' Runs after every combo is bound, so the SelectedValue assignments inside it
                    ' can find their items.
                    showCustomer_Shipping_forEdit()

            End Select
            ' Works on both paths, so a new location also shows which parent it is being added to.
            If Not String.IsNullOrEmpty(_Customer_Shipping_Index) Then
                getCustomer_Shipping()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Binds every route to cboRoute, with Description shown and Route_Index as the value, then
    ''' loads the sub-routes of the first route selected by the binding.
    ''' </summary>
    Private Sub getComboRoute()
        Dim oConn As WMS_STD_Master_Datalayer.ms_Route
        oConn = New WMS_STD_Master_Datalayer.ms_Route(WMS_STD_Master_Datalayer.ms_Route.enuOperation_Type.UseForWCF)
        Dim dtbConn As New DataTable

        Try
            oConn.GetAllAsDataTable()
            dtbConn = oConn.DataTable
            cboRoute.BeginUpdate()
            With cboRoute
                .DisplayMember = "Description"
                .ValueMember = "Route_Index"
                .DataSource = dtbConn
            End With
            cboRoute.EndUpdate()

            ' With no routes, SelectedValue would be Nothing, so the sub-route load is skipped and
            ' cboSubRoute stays as it was.
            If cboRoute.Items.Count = 0 Then
                Exit Sub
            End If
            getComboSubRoute(cboRoute.SelectedValue.ToString)
        Catch ex As Exception
            ' Rethrown to the caller; from Load it ends up in Load's error message.
            Throw ex
        Finally
            ' Only the local references are dropped; cboRoute still holds the table through its
            ' DataSource.
            oConn = Nothing
            dtbConn = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds every transport region with an empty filter to cboRegion; the selection is set later
    ''' by the edit fill, or stays on the first row for a new entry.
    ''' </summary>
    Private Sub getComboRegion()
        Dim oConn As WMS_STD_Master_Datalayer.ms_TransportRegion
        oConn = New WMS_STD_Master_Datalayer.ms_TransportRegion(WMS_STD_Master_Datalayer.ms_TransportRegion.enuOperation_Type.UseForWCF)
        Dim dtbConn As New DataTable

        Try
            oConn.GetAllAsDataTable("")
            dtbConn = oConn.DataTable
            cboRegion.BeginUpdate()
            With cboRegion
                .DisplayMember = "Description"
                .ValueMember = "TransportRegion_Index"
                .DataSource = dtbConn
            End With
            cboRegion.EndUpdate()

            If cboRegion.Items.Count = 0 Then
                Exit Sub
            End If

        Catch ex As Exception
            Throw ex
        Finally
            oConn = Nothing
            dtbConn = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Replaces cboSubRoute's list with the sub-routes of the given route; the route index is the
    ''' only filter passed to the data layer.
    ''' </summary>
    Private Sub getComboSubRoute(ByVal vRoute_Index As String)
        Dim oConn As WMS_STD_Master_Datalayer.ms_SubRoute
        oConn = New WMS_STD_Master_Datalayer.ms_SubRoute(WMS_STD_Master_Datalayer.ms_SubRoute.enuOperation_Type.UseForWCF)
        Dim dtbConn As New DataTable

        Try
            oConn.GetAllAsDataTable(vRoute_Index)
            dtbConn = oConn.DataTable
            cboSubRoute.BeginUpdate()
            With cboSubRoute
                .DisplayMember = "Description"
                .ValueMember = "SubRoute_Index"
                .DataSource = dtbConn
            End With
            cboSubRoute.EndUpdate()


        Catch ex As Exception
            Throw ex
        Finally
            oConn = Nothing
            dtbConn = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user choice, so the programmatic route
    ''' selection in the edit fill does not come through here and reloads sub-routes itself.
    ''' </summary>
    Private Sub cboRoute_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoute.SelectionChangeCommitted
        Try
            getComboSubRoute(cboRoute.SelectedValue.ToString)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "Public Function"
    '===================== Get_ข้อมูล Customer ====================
    Sub getCustomer_Shipping()
        ' Looks up the parent record by _Customer_Shipping_Index and reads only the first row:
        ' Str1 goes to the ID box and Company_Name to the name box. With no rows both boxes stay
        ' empty.
        Dim oConn As WMS_STD_Master_Datalayer.ms_Customer_Shipping
        oConn = New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.UseForWCF)
        Dim dtbConn As New DataTable


        Try
            oConn.SelectEditData_Click(_Customer_Shipping_Index)
            dtbConn = oConn.DataTable

            If dtbConn.Rows.Count > 0 Then
                txtCustomer_Shipping_ID.Text = dtbConn.Rows(0).Item("Str1").ToString
                txtCustomer_Shipping_Name.Text = dtbConn.Rows(0).Item("Company_Name").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConn = Nothing
        End Try

    End Sub

    '================= Config เปิด - ปิดการใช้งาน ======================
    Public Sub USE_CUSTOMER_CUSTOMERSHIPPING()
        ' Reads the USE_CUSTOMER_CUSTOMERSHIPPING key; when it is off the flag is stored and
        ' grbCustomer is hidden. Nothing here shows the box again, so either this key or the other
        ' one being off keeps it hidden.
        Dim oConfig_CustomSetting As New WMS_STD_Formula.config_CustomSetting
        Dim dtbConn As New DataTable


        Try
            If oConfig_CustomSetting.getConfig_Key_USE("USE_CUSTOMER_CUSTOMERSHIPPING") Then
                _USE_CUSTOMER_CUSTOMERSHIPPING = True
            Else
                _USE_CUSTOMER_CUSTOMERSHIPPING = False
                grbCustomer.Visible = False
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConfig_CustomSetting = Nothing
        End Try
    End Sub

    Public Sub USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION()
        ' Same pattern for the USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION key, and it hides the
        ' same grbCustomer group box.
        Dim oConfigSetting As New WMS_STD_Formula.config_CustomSetting
        Dim dtbConn As New DataTable


        Try
            If oConfigSetting.getConfig_Key_USE("USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION") Then
                _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION = True
            Else
                _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION = False
                grbCustomer.Visible = False
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConfigSetting = Nothing
        End Try
    End Sub

    '================= Function Show_Customer_Shipping ======================
    Public Sub showCustomer_Shipping_forEdit()
        ' Loads the location by its index and copies each column into its control. If more than
        ' one row came back, the last row's values would remain.
        Dim oConn As WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location
        oConn = New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.UseForWCF)
        Dim oReturnDtRow As DataRow
        Dim dtbConn As New DataTable
        Try
            oConn.SelectFor_EditData_Click(_Customer_Shipping_Location_Index)    '  ดึงข้อมูลของ Customer ตามการค้นหา
            dtbConn = oConn.DataTable
            If dtbConn.Rows.Count > 0 Then
                For Each oReturnDtRow In dtbConn.Rows
                    txtCustomer_Shipping_Location_ID.Text = oReturnDtRow.Item("Customer_Shipping_Location_Id").ToString
                    txtName.Text = oReturnDtRow.Item("Shipping_Location_Name").ToString
                    txtTel.Text = oReturnDtRow.Item("Tel").ToString
                    txtMobile.Text = oReturnDtRow.Item("Mobile").ToString
                    txtEmail.Text = oReturnDtRow.Item("Email").ToString
                    txtFax.Text = oReturnDtRow.Item("Fax").ToString
                    txtAddress.Text = oReturnDtRow.Item("Address").ToString
                    txtZipcode.Text = oReturnDtRow.Item("Postcode").ToString
                    txtRemark.Text = oReturnDtRow.Item("Remark").ToString
                    txtContact_Person1.Text = oReturnDtRow.Item("Contact_Person1").ToString
                    txtContact_Person2.Text = oReturnDtRow.Item("Contact_Person2").ToString
                    txtContact_Person3.Text = oReturnDtRow.Item("Contact_Person3").ToString
                    txtRoute.Text = oReturnDtRow.Item("Route").ToString
                    txtRoute.Tag = oReturnDtRow.Item("Route_Index").ToString
                    ' Setting the country fires cboCountry_SelectedIndexChanged, and the
                    ' Country_Code branch below then sets the visibility again from the stored
                    ' code.
                    cboCountry.SelectedValue = oReturnDtRow.Item("str3").ToString
                    ' For a code other than TH, city and province come from the free-text columns
                    ' str4 and str5; for TH they come from the combo indexes.
                    If oReturnDtRow.Item("Country_Code").ToString <> "TH" Then
                        cboCity.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtCity.Text = oReturnDtRow.Item("str4").ToString
                        txtProvince.Text = oReturnDtRow.Item("str5").ToString
                    Else
                        cboCity.Visible = True
                        cboProvince.Visible = True
                        ' The province must be set before the district, because this assignment
                        ' fires cbProvince_SelectedIndexChanged. That handler rebinds cboCity to
                        ' this province's districts, so the district can only be found after it
                        ' runs.
                        cboProvince.SelectedValue = oReturnDtRow.Item("Province_Index").ToString
                        cboCity.SelectedValue = oReturnDtRow.Item("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If
                    cboRoute.SelectedValue = oReturnDtRow.Item("Route_Index").ToString
                    ' For any route other than the fixed index 001000000000 the sub-routes of the
                    ' stored route are loaded; for that index cboSubRoute keeps the list loaded
                    ' during Load.
                    If oReturnDtRow.Item("Route_Index").ToString <> "001000000000" Then
                        Call getComboSubRoute(oReturnDtRow.Item("Route_Index").ToString)
                    End If
                    ' Runs after the sub-route reload so the stored SubRoute_Index is looked up in
                    ' the matching list.
                    cboSubRoute.SelectedValue = oReturnDtRow.Item("SubRoute_Index").ToString
                    cboRegion.SelectedValue = oReturnDtRow.Item("TransportRegion_Index").ToString

                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConn = Nothing
        End Try
    End Sub

#End Region

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the inputs, gathers the combo values, then inserts or updates. The form closes only
    ''' after a successful save; every failure leaves it open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If txtName.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(300057)
                txtName.Focus()
                Exit Sub
            End If
            ' When either free-text box is empty, the combos are checked instead, district first
            ' and then province. The Thai combos are therefore required unless both text boxes are
            ' filled in.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(22)
                    cboCity.Focus()
                    Exit Sub
                End If
                If cboProvince.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(23)
                    cboProvince.Focus()
                    Exit Sub
                End If
            End If
            ' Province and city indexes default to empty strings when the combos have no
            ' selection, such as after a province with no districts cleared cboCity.
            Dim Province As String = ""
            Dim City As String = ""
            If Not cboProvince.SelectedValue Is Nothing Then
                Province = cboProvince.SelectedValue.ToString
            End If
            If Not cboCity.SelectedValue Is Nothing Then
                City = cboCity.SelectedValue.ToString
            End If
            ' With no country selected a fixed country index is assigned, so
            ' cboCountry.SelectedValue.ToString below has a value to read.
            If cboCountry.SelectedValue Is Nothing Then
                cboCountry.SelectedValue = "1000000203"
            End If
            ' The route sent to the data layer comes from cboRoute, not from txtRoute.Tag set by
            ' the route popup.
            Dim vRoute_Index As String = cboRoute.SelectedValue
            Dim Status As Boolean = True
            ''===================== Save Customer =======================
            Select Case SaveType
                Case 0      '========== SaveType 0 คือ การ Save ข้อมูลใน Datagrid  ==========
                    Dim oConn As WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location
                    oConn = New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.SearchForExist)
                    ' Insert path: an ID that already exists (checked on the trimmed text) shows
                    ' message 45 and aborts without saving.
                    Dim checkDataExist As Boolean = oConn.isExistID(txtCustomer_Shipping_Location_ID.Text.Trim)
                    If checkDataExist Then
                        W_Language.W_MSG_Information_ByIndex(45)
                        Exit Sub
                    Else
                        ' An empty index is passed for the new record. Convert.ToString turns a
                        ' missing sub-route or region selection into an empty string rather than
                        ' throwing.
                        Status = oConn.SaveData("", txtCustomer_Shipping_Location_ID.Text, _Customer_Shipping_Index, txtName.Text, txtAddress.Text, City, Province, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtCity.Text, txtProvince.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, vRoute_Index, cboCountry.SelectedValue.ToString, Convert.ToString(cboSubRoute.SelectedValue), Convert.ToString(cboRegion.SelectedValue))
                        If Status = True Then
                            ' SaveType is left at 1 after a successful insert, so a caller that
                            ' reads it once the form closes sees 1.
                            SaveType = 1
                            W_Language.W_MSG_Information_ByIndex(1)
                            Me.Close()
                        Else
                            W_Language.W_MSG_Information_ByIndex(2)
                            Exit Sub
                        End If
                    End If

                Case 1
                    Dim oConn As WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location
                    ' The update path skips the duplicate-ID check; the ID box is disabled in edit
                    ' mode, so the ID cannot change here.
                    oConn = New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.UPDATE)
                    Status = oConn.SaveData(_Customer_Shipping_Location_Index, txtCustomer_Shipping_Location_ID.Text, _Customer_Shipping_Index, txtName.Text, txtAddress.Text, City, Province, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtCity.Text, txtProvince.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, vRoute_Index, cboCountry.SelectedValue.ToString, Convert.ToString(cboSubRoute.SelectedValue), Convert.ToString(cboRegion.SelectedValue))
                    If Status = True Then
                        W_Language.W_MSG_Information_ByIndex(1)
                        Me.Close()
                    Else
                        W_Language.W_MSG_Information_ByIndex(2)
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the country list from an unfiltered search, with Country_Name shown and Country_Index
    ''' as the value. With no rows the combo keeps whatever list it had.
    ''' </summary>
    Sub AddcbCountry()

        Dim oConn As WMS_STD_Master_Datalayer.ms_Country
        oConn = New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.UseForWCF)
        Dim oReturnDtRow As DataRow
        Dim dtbConn As New DataTable
        Dim i As Integer
        Try
            oConn.SearchData_Click("", "")
            dtbConn = oConn.DataTable
            If dtbConn.Rows.Count > 0 Then
                i = 0

                For Each oReturnDtRow In dtbConn.Rows
                    cboCountry.DataSource = dtbConn
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"
                    i += 1
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConn = Nothing
        End Try
    End Sub
    ''Load จังหวัดmas_customer_shipping
    Public Sub Set_cbCity()

        Dim oConn As WMS_STD_Master_Datalayer.ms_Province
        oConn = New WMS_STD_Master_Datalayer.ms_Province(WMS_STD_Master_Datalayer.ms_Province.enuOperation_Type.UseForWCF)
        Dim oReturnDtRow As DataRow
        Dim dtbConn As New DataTable
        Dim i As Integer
        Try
            oConn.SearchData_Click("", "")
            dtbConn = oConn.DataTable
            If dtbConn.Rows.Count > 0 Then
                i = 0

                For Each oReturnDtRow In dtbConn.Rows
                    cboProvince.DataSource = dtbConn
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"
                    i += 1
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConn = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Binds all districts with no province filter; Load then narrows the list through the province
    ''' handler.
    ''' </summary>
    Public Sub Set_SubCity()
        Dim oConn As WMS_STD_Master_Datalayer.ms_District
        oConn = New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.UseForWCF)
        Dim oReturnDtRow As DataRow
        Dim dtbConn As New DataTable
        Dim i As Integer
        Try
            oConn.SearchData_Click("", "")
            dtbConn = oConn.DataTable
            If dtbConn.Rows.Count > 0 Then
                i = 0

                For Each oReturnDtRow In dtbConn.Rows
                    cboCity.DataSource = dtbConn
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    i += 1
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConn = Nothing
        End Try
    End Sub

    ''เปลี่ยน Combo Box ให้เป็น Textbox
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
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds cboCity to the districts of the selected province, passing the province index as the
    ''' second search argument. A missing selection becomes an empty string through
    ''' Convert.ToString.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim oConn As WMS_STD_Master_Datalayer.ms_District
        oConn = New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.UseForWCF)
        Dim oReturnDtRow As DataRow
        Dim dtbConn As New DataTable
        Dim Province As String = Convert.ToString(cboProvince.SelectedValue)
        Dim i As Integer
        Try
            oConn.SearchData_Click("", Province)
            dtbConn = oConn.DataTable
            ' When the chosen province has no districts, cboCity is cleared.
            If dtbConn.Rows.Count > 0 Then
                i = 0

                For Each oReturnDtRow In dtbConn.Rows
                    cboCity.DataSource = dtbConn
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    i += 1
                Next
            Else
                cboCity.DataSource = Nothing
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtbConn = Nothing
            oConn = Nothing
        End Try
    End Sub

#Region "Route"
    ''' <summary>
    ''' Keeps the current route text and index so a popup closed without a choice leaves txtRoute
    ''' unchanged.
    ''' </summary>
    Private Sub btnSeach_Route_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeach_Route.Click
        Try
            Dim RoutePopup As frmRoute_Popup
            Dim _Index As String
            Dim _Description As String = txtRoute.Text
            _Index = txtRoute.Tag

            RoutePopup = New frmRoute_Popup
            ' Modal, so the result properties are read only after the popup closes.
            RoutePopup.ShowDialog()

            ' An empty Route_Index means nothing was chosen, so the saved text and index are put
            ' back.
            If RoutePopup.Route_Index <> "" Then
                txtRoute.Text = RoutePopup.Description
                txtRoute.Tag = RoutePopup.Route_Index
            Else
                txtRoute.Text = _Description
                txtRoute.Tag = _Index
            End If
            ' The popup is disposed here once its result has been read.
            RoutePopup.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
End Class
