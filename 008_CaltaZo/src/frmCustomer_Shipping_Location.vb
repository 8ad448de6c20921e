' Edits one shipping location of a customer shipping record in a Windows form, either adding a new
' one or updating an existing one depending on SaveType. The caller sets the customer, shipping
' and location keys through the public properties and fields before showing the form. Load then
' fills the province, district and country lists, applies two configuration switches that can hide
' the customer panel, and in edit mode copies the stored record into the controls. Save validates
' the input, collects the selected keys and route, and passes them to
' ms_Customer_Shipping_Location.SaveData, closing the form on success. The chosen country decides
' whether province and district come from combo boxes or from free-text boxes.
#Region "Imports..."
Imports WMS_SM_Formula
Imports GarteMex
#End Region

Public Class frmCustomer_Shipping_Location

#Region "Variable Property..."
    ''' <summary>
    ''' Selects the mode: 0 adds a new location after checking for a duplicate ID, and 1 edits the
    ''' location named by _Customer_Shipping_Location_Index. Load and Save both branch on it, so it
    ''' must be set before the form is shown.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Key of the location being edited. It is read by showCustomer_Shipping_forEdit and passed as
    ''' the first SaveData argument in edit mode. It is exposed both as a public field and through
    ''' the property declared further down.
    ''' </summary>
    Public _Customer_Shipping_Location_Index As String
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Key of the parent shipping record. It is sent to SaveData on both add and edit, so the
    ''' location is stored under that record.
    ''' </summary>
    Public _Customer_Shipping_Index As String
    Public Property Customer_Shipping_Location_Index() As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Location_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Customer header values supplied by the caller. Load copies them into txtCustomerID, keeping
    ''' the index in its Tag, and into txtCustomerName.
    ''' </summary>
    Private _Customer_Index As String

    Private _CustomerID As String
    Private _CustomerName As String
    ''' <summary>
    ''' Both flags start as True and are overwritten from configuration during Load.
    ''' </summary>
    Private _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION As Boolean = True
    Private _USE_CUSTOMER_CUSTOMERSHIPPING As Boolean = True
#End Region

#Region "Property..."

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


#End Region


    ''' <summary>
    ''' The province and district lists are bound before the country list. The country text is set
    ''' to THAILAND before edit mode loads the record, so the stored country and the Country_Code
    ''' check in showCustomer_Shipping_forEdit decide last which controls are visible. Exceptions
    ''' rethrown by the helper methods land in this catch and are shown as an error message.
    ''' </summary>
    Private Sub frmGet_CustomerShipping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Dim ObjLang As New W_Language
            ObjLang.SwitchLanguage(Me)
            Me.txtCustomerID.Tag = Me._Customer_Index
            Me.txtCustomerID.Text = Me._CustomerID
            Me.txtCustomerName.Text = Me._CustomerName

            Set_cbCity()
            Set_SubCity()
            Call AddcbCountry()
            ' Setting the text selects the matching item, which raises
            ' cboCountry_SelectedIndexChanged and shows the combo boxes instead of the free-text
            ' city and province fields.
            Me.cboCountry.Text = "THAILAND"
            Call USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION()
            Call USE_CUSTOMER_CUSTOMERSHIPPING()

            Select Case SaveType
                Case 0
                    Exit Select
                Case 1
                    ' The location ID is the value isExistID checks on add, so it is locked while
                    ' editing.
                    Me.txtCustomerShippingID.Enabled = False
                    Call showCustomer_Shipping_forEdit()
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the USE_CUSTOMER_CUSTOMERSHIPPING switch. When it is off, the customer group box is
    ''' hidden and the shipping group box is moved to (8, 3) and enlarged to 558 by 473 to fill the
    ''' space. It runs after USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION during Load, so its size
    ''' applies when both switches are off.
    ''' </summary>
    Sub USE_CUSTOMER_CUSTOMERSHIPPING()
        Dim Obj As New config_CustomSetting
        Dim dt As New DataTable
        Try

            If Obj.getConfig_Key_USE("USE_CUSTOMER_CUSTOMERSHIPPING") Then
                _USE_CUSTOMER_CUSTOMERSHIPPING = True

            Else
                _USE_CUSTOMER_CUSTOMERSHIPPING = False
                grbCustomer.Visible = False
                grbShipping.Location = New System.Drawing.Point(8, 3)
                grbShipping.Size = New System.Drawing.Size(558, 473)

            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            Obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION switch,
    ''' except that it only hides the customer box and moves the shipping box without resizing it.
    ''' </summary>
    Sub USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION()
        Dim Obj As New config_CustomSetting
        Dim dt As New DataTable
        Try

            If Obj.getConfig_Key_USE("USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION") Then
                _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION = True

            Else
                _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION = False
                'ซ่อน
                grbCustomer.Visible = False
                'ขยาย
                grbShipping.Location = New System.Drawing.Point(8, 3)

            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            Obj = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Loads the location by _Customer_Shipping_Location_Index and copies each column into its
    ''' control; if several rows come back, the last row's values remain. The country combo is set
    ''' from column str3, but the choice between combo boxes and text boxes uses Country_Code. Any
    ''' code other than TH shows the text boxes, filled from str4 and str5. Otherwise the province
    ''' and district combos are selected by index.
    ''' </summary>
    Sub showCustomer_Shipping_forEdit()

        Dim ms As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Show_Form)
        Dim Data_Row As DataRow
        Dim dt As New DataTable
        Try

            ms.SelectFor_EditData_Click(Me._Customer_Shipping_Location_Index)
            dt = ms.DataTable
            If dt.Rows.Count > 0 Then

                For Each Data_Row In dt.Rows

                    Me.txtCustomerShippingID.Text = Data_Row.Item("Customer_Shipping_Location_Id").ToString()
                    Me.txtName.Text = Data_Row.Item("Shipping_Location_Name").ToString()
                    Me.txtTel.Text = Data_Row.Item("Tel").ToString()
                    Me.txtMobile.Text = Data_Row.Item("Mobile").ToString()
                    Me.txtEmail.Text = Data_Row.Item("Email").ToString()
                    Me.txtFax.Text = Data_Row.Item("Fax").ToString()
                    Me.txtAddress.Text = Data_Row.Item("Address").ToString()
                    Me.txtZipcode.Text = Data_Row.Item("Postcode").ToString()
                    Me.txtRemark.Text = Data_Row.Item("Remark").ToString()
                    Me.txtContact_Person1.Text = Data_Row.Item("Contact_Person1").ToString()
                    Me.txtContact_Person2.Text = Data_Row.Item("Contact_Person2").ToString()
                    Me.txtContact_Person3.Text = Data_Row.Item("Contact_Person3").ToString()
                    Me.txtRoute.Text = Data_Row.Item("Route").ToString()
                    Me.txtRoute.Tag = Data_Row.Item("Route_Index").ToString()
                    ' Changing the selection fires cboCountry_SelectedIndexChanged, which sets
                    ' visibility by country name. The explicit toggling just below runs afterwards
                    ' and sets the final state.
                    Me.cboCountry.SelectedValue = Data_Row.Item("str3").ToString()

                    If Data_Row.Item("Country_Code").ToString() <> "TH" Then
                        Me.cboCity.Visible = False
                        Me.cboProvince.Visible = False
                        Me.txtCity.Visible = True
                        Me.txtProvince.Visible = True
                        Me.txtCity.Text = Data_Row.Item("str4").ToString()
                        Me.txtProvince.Text = Data_Row.Item("str5").ToString()
                    Else
                        Me.cboCity.Visible = True
                        Me.cboProvince.Visible = True
                        Me.cboProvince.SelectedValue = Data_Row.Item("Province_Index").ToString()
                        Me.cboCity.SelectedValue = Data_Row.Item("District_Index").ToString()
                        Me.txtCity.Visible = False
                        Me.txtProvince.Visible = False

                    End If


                Next
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ms = Nothing

        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the input, gathers the values and saves. On each failure path the method exits
    ''' with the form still open so the user can correct the input. On success it shows a message
    ''' and closes the form.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            If Me.txtName.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(300057)
                Me.txtName.Focus()
                Exit Sub
            End If
            ' The combo selections are required only when at least one free-text box is empty. For
            ' example, with txtCity set to Penang and txtProvince empty, an empty district
            ' selection still stops the save.
            If Me.txtCity.Text = "" Or Me.txtProvince.Text = "" Then
                If Me.cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(22)
                    Me.cboCity.Focus()
                    Exit Sub
                End If
                If Me.cboProvince.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(23)
                    Me.cboProvince.Focus()
                    Exit Sub
                End If
            End If

            ' Both indexes are read from the combos whatever the country. On a non-TH save they
            ' carry whatever the hidden combos hold, alongside the typed city and province.
            Dim Province_Index As String = ""
            Dim District_Index As String = ""
            If Me.cboProvince.SelectedValue IsNot Nothing Then
                Province_Index = Me.cboProvince.SelectedValue.ToString()
            End If
            If Me.cboCity.SelectedValue IsNot Nothing Then
                District_Index = Me.cboCity.SelectedValue.ToString()
            End If
            ' Gives the later SelectedValue.ToString() in both SaveData calls a value when no
            ' country is selected.
            If Me.cboCountry.SelectedValue Is Nothing Then
                Me.cboCountry.SelectedValue = "1000000203"
            End If


            ' The route key is kept in txtRoute.Tag, set either from the stored record or by the
            ' route popup. An empty string is sent when the Tag is Nothing.
            Dim Route_Index As String = ""
            If Me.txtRoute.Tag IsNot Nothing Then
                Route_Index = Me.txtRoute.Tag.ToString()
            End If

            Dim Success As Boolean = True

            Select Case SaveType
                Case 0 'Add
                    ' The duplicate check uses the trimmed ID. When the ID already exists, only a
                    ' message is shown: Success stays True and the form stays open.
                    Dim msc As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Initial)
                    Dim IsExist As Boolean = msc.isExistID(Me.txtCustomerShippingID.Text.Trim)
                    If IsExist Then
                        W_Language.W_MSG_Information_ByIndex(45)
                    Else
                        ' Save Data
                        Success = msc.SaveData("", Me.txtCustomerShippingID.Text, _
                                                         Me._Customer_Shipping_Index, Me.txtName.Text, _
                                                         Me.txtAddress.Text, District_Index, _
                                                         Province_Index, Me.txtZipcode.Text, _
                                                         Me.txtTel.Text, Me.txtFax.Text, Me.txtMobile.Text, _
                                                         Me.txtEmail.Text, Me.txtRemark.Text, _
                                                         Me.txtCity.Text, Me.txtProvince.Text, _
                                                         Me.txtContact_Person1.Text, Me.txtContact_Person2.Text, Me.txtContact_Person3.Text, _
                                                         Route_Index, Me.cboCountry.SelectedValue.ToString())

                        If Success Then
                            ' Switches the form to edit mode before closing, so SaveType shows
                            ' that the record now exists.
                            Me.SaveType = 1
                            W_Language.W_MSG_Information_ByIndex(1)
                            Me.Close()
                        Else
                            W_Language.W_MSG_Information_ByIndex(2)
                            Exit Sub
                        End If

                    End If
                Case 1 ' Edit
                    ' In edit mode, the existing location index goes as the first SaveData
                    ' argument, where the add path sends an empty string. The rest of the argument
                    ' list is the same.
                    Dim msa As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Update)
                    'Update Data
                    Success = msa.SaveData(_Customer_Shipping_Location_Index, Me.txtCustomerShippingID.Text, _
                                                     Me._Customer_Shipping_Index, Me.txtName.Text, _
                                                     Me.txtAddress.Text, District_Index, _
                                                     Province_Index, Me.txtZipcode.Text, _
                                                     Me.txtTel.Text, Me.txtFax.Text, Me.txtMobile.Text, _
                                                     Me.txtEmail.Text, Me.txtRemark.Text, _
                                                     Me.txtCity.Text, Me.txtProvince.Text, _
                                                     Me.txtContact_Person1.Text, Me.txtContact_Person2.Text, Me.txtContact_Person3.Text, _
                                                     Route_Index, Me.cboCountry.SelectedValue.ToString())

                    If Success Then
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
    ''' Binds the country combo to the full country table, showing Country_Name and using
    ''' Country_Index as the value. The binding is repeated for each row with the same table, so the
    ''' result matches binding once. When the query returns no rows, the combo stays unbound.
    ''' </summary>
    Sub AddcbCountry()
        Dim ms As New ms_Country(ms_Country.enuOperation_Type.Show_Form)
        Dim Data_Row As DataRow
        Dim dt As New DataTable
        Try
            ms.SearchData_Click("", "")
            dt = ms.DataTable
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each Data_Row In dt.Rows


                    cboCountry.DataSource = dt
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"

                    i += 1
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ms = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same binding pattern for provinces: Province as the text, Province_Index as the
    ''' value, with every province listed.
    ''' </summary>
    Sub Set_cbCity()
        Dim ms As New ms_Province(ms_Province.enuOperation_Type.Show_Form)
        Dim Data_Row As DataRow
        Dim dt As New DataTable
        Try

            ms.SearchData_Click("", "")
            dt = ms.DataTable
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each Data_Row In dt.Rows


                    cboProvince.DataSource = dt
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"

                    i += 1
                Next
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ms = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Binds every district with no province filter, so on load any district can be chosen
    ''' regardless of the selected province.
    ''' </summary>
    Sub Set_SubCity()
        Dim ms As New ms_District(ms_District.enuOperation_Type.Show_Form)
        Dim Data_Row As DataRow
        Dim dt As New DataTable
        Try

            ms.SearchData_Click("", "")
            dt = ms.DataTable
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each Data_Row In dt.Rows


                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"

                    i += 1
                Next
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ms = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Uses the displayed country name, trimmed, to decide the input mode. THAILAND picks province
    ''' and district from lists, and any other name uses the text boxes.
    ''' </summary>
    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try
            If Me.cboCountry.Text.ToString.Trim = "THAILAND" Then
                Me.cboCity.Visible = True
                Me.cboProvince.Visible = True
                Me.txtCity.Visible = False
                Me.txtProvince.Visible = False
            Else
                Me.cboCity.Visible = False
                Me.cboProvince.Visible = False
                Me.txtCity.Visible = True
                Me.txtProvince.Visible = True
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the district combo with only the districts of the selected province, passing its
    ''' index as the second search argument. The combo is rebound only when the query returns rows.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ms As New ms_District(ms_District.enuOperation_Type.Show_Form)
        Dim Data_Row As DataRow
        Dim dt As New DataTable
        Dim Province_index As String = Me.cboProvince.SelectedValue.ToString()

        Try

            ms.SearchData_Click("", Province_index)
            dt = ms.DataTable
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each Data_Row In dt.Rows


                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"

                    i += 1
                Next
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            ms = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the route picker modally. When the picker returns a route index, its description
    ''' becomes the text and the index becomes the Tag. Otherwise the text and Tag saved before the
    ''' dialog are put back, so cancelling keeps the previous route.
    ''' </summary>
    Private Sub btnSeach_Route_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeach_Route.Click

        Try

            Dim currentText As String = Me.txtRoute.Text
            Dim currentTag As String = Me.txtRoute.Tag
            Dim f As New frmRoute_Popup
            f.ShowDialog()

            If f.Route_Index <> "" Then
                Me.txtRoute.Text = f.Description
                Me.txtRoute.Tag = f.Route_Index
            Else
                Me.txtRoute.Text = currentText
                Me.txtRoute.Tag = currentTag
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub
End Class
