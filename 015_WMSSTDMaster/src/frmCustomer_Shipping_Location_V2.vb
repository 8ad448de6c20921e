' Edits one customer shipping location in a dialog, either creating it (SaveType 0) or updating a
' stored one (SaveType 1) named by the public index fields the caller sets. On load it binds the
' province, district and country combos from master-data tables and applies two configuration
' switches that can hide the customer group box. In edit mode it then fills every field and the
' seven shipping-day checkboxes from the stored record. The selected country decides whether city
' and province come from the bound combos or from free-text boxes. Saving validates the form,
' writes the location through the data layer, writes one day row per checkbox with a 1 or 0 flag,
' and then passes the comma list of checked day tags to a final update.
Imports WMS_STD_Formula

Public Class frmCustomer_Shipping_Location_V2


    '0 = Add New
    '1 = Edit
    Public SaveType As Int32 = 0

    ''' <summary>
    ''' Key of the location being edited; must be set before the form loads, because Load and
    ''' btnSave_Click read it and the Edit save passes it to SaveData as the record to update.
    ''' </summary>
    Public _Customer_Shipping_Location_Index As String
    ''' <summary>
    ''' Key of the parent shipping record; when non-empty, Load fills the parent ID and name from
    ''' it, and both save paths pass it to SaveData as the location's parent.
    ''' </summary>
    Public _Customer_Shipping_Index As String

    Dim _Isbangkok As Int32 = 0

    ''' <summary>
    ''' Both switches start True and are overwritten from configuration during Load.
    ''' </summary>
    Private _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION As Boolean = True
    Private _USE_CUSTOMER_CUSTOMERSHIPPING As Boolean = True


#Region "Get & Set"

    ''' <summary>
    ''' Wraps the same field that callers can also set directly; either way it has to be assigned
    ''' before Load runs.
    ''' </summary>
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property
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
    ''' The combos are bound before the edit data is loaded because showCustomer_Shipping_forEdit
    ''' assigns SelectedValue, which only finds an item once DataSource and ValueMember are in
    ''' place. An exception rethrown by any helper lands in the Catch, shows its message and skips
    ''' the remaining steps.
    ''' </summary>
    Private Sub frmGet_CustomerShipping_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            'Multi Language
            Dim LG As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            LG.SwitchLanguage(Me, 5 - 15.00)

            Set_cbCity()
            Set_SubCity()
            AddcbCountry()

            ' Sets the default country shown for a new record; cboCountry_SelectedIndexChanged
            ' compares this same text to switch between combos and free-text boxes.
            cboCountry.Text = "THAILAND"

            USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION()
            USE_CUSTOMER_CUSTOMERSHIPPING()

            Select Case SaveType

                Case 0 'new

                Case 1 'edit
                    ' The location ID is locked in edit mode because it is the business key that
                    ' the Add path checks for duplicates.
                    txtCustomer_Shipping_Location_ID.Enabled = False
                    showCustomer_Shipping_forEdit()
            End Select

            ' Runs for both modes, so a new location opened under a parent still shows the
            ' parent's ID and name.
            If String.IsNullOrEmpty(_Customer_Shipping_Index) = False Then
                getCustomer_Shipping()
                getCustomer_Shipping_day(_Customer_Shipping_Location_Index)
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the parent shipping record and copies only the first returned row: its Str1 column
    ''' into the ID box and Company_Name into the name box. With no rows the boxes keep whatever
    ''' they held.
    ''' </summary>
    Sub getCustomer_Shipping()
        Dim obj As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.DropDownList)

        Dim dt As New DataTable

        Try
            obj.SelectEditData_Click(_Customer_Shipping_Index)
            dt = obj.DataTable

            If dt.Rows.Count > 0 Then
                txtCustomer_Shipping_ID.Text = dt.Rows(0)("Str1").ToString
                txtCustomer_Shipping_Name.Text = dt.Rows(0)("Company_Name").ToString
            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The argument is matched against the Customer_Shipping_Location_Index column, so callers pass
    ''' the location key here.
    ''' </summary>
    Sub getCustomer_Shipping_day(ByVal strCustomer_Shipping_Index As String)
        Dim objDay As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location_Day
        Dim dtDay As New DataTable
        Dim strWhere As String = "" 'ex. strWhere = " and RowIndex=1"
        Dim str1 As String = ""

        Try

            ' Single quotes in the key are doubled before it goes into the filter text, so a key
            ' of O'K becomes 'O''K'.
            strWhere = " And Customer_Shipping_Location_Index='" & Replace(strCustomer_Shipping_Index, "'", "''") & "'"

            objDay.GetAllData(strWhere)

            dtDay = objDay.DataTable
            Dim ch As New CheckBox

            If dtDay.Rows.Count > 0 Then

                ' Each day row is matched to a checkbox by comparing ShippingDay_Index with the
                ' checkbox Tag; rows whose day matches no Tag are ignored, and checkboxes with no
                ' row keep their current state.
                For iRow As Integer = 0 To dtDay.Rows.Count - 1
                    str1 = dtDay.Rows(iRow)("str1").ToString

                    If chk01.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        ' str1 goes through CInt then CBool, so "1" checks the box and "0" clears
                        ' it; a non-numeric value throws and is rethrown to the caller.
                        chk01.Checked = CBool(CInt(str1))
                    End If
                    If chk02.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        chk02.Checked = CBool(CInt(str1))
                    End If
                    If chk03.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        chk03.Checked = CBool(CInt(str1))
                    End If
                    If chk04.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        chk04.Checked = CBool(CInt(str1))
                    End If
                    If chk05.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        chk05.Checked = CBool(CInt(str1))
                    End If
                    If chk06.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        chk06.Checked = CBool(CInt(str1))
                    End If
                    If chk07.Tag = dtDay.Rows(iRow)("ShippingDay_Index") Then
                        chk07.Checked = CBool(CInt(str1))
                    End If

                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtDay = Nothing
            objDay = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reads one configuration key; when it is off, grbCustomer is hidden. Neither this method nor
    ''' its sibling makes the group visible again, so turning off either key hides it.
    ''' </summary>
    Public Sub USE_CUSTOMER_CUSTOMERSHIPPING()

        Dim config As New config_CustomSetting
        Dim dt As New DataTable

        Try

            If config.getConfig_Key_USE("USE_CUSTOMER_CUSTOMERSHIPPING") Then
                _USE_CUSTOMER_CUSTOMERSHIPPING = True
            Else
                _USE_CUSTOMER_CUSTOMERSHIPPING = False
                grbCustomer.Visible = False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            config = Nothing
        End Try
    End Sub

    Public Sub USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION()
        Dim config As New config_CustomSetting
        Dim dt As New DataTable

        Try

            ' Uses the same group box as USE_CUSTOMER_CUSTOMERSHIPPING, so the order in which Load
            ' calls the two does not change the result.
            If config.getConfig_Key_USE("USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION") Then
                _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION = True
            Else
                _USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION = False
                grbCustomer.Visible = False
            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            config = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Loads the stored location by its key and copies each column into the matching control.
    ''' Because the copy runs inside a row loop, if several rows came back the last one would win.
    ''' </summary>
    Sub showCustomer_Shipping_forEdit()

        Dim obj As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.DropDownList)

        Dim dt As New DataTable

        Try
            obj.SelectFor_EditData_Click(_Customer_Shipping_Location_Index)
            dt = obj.DataTable

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows
                    txtCustomer_Shipping_Location_ID.Text = dr("Customer_Shipping_Location_Id").ToString
                    txtName.Text = dr("Shipping_Location_Name").ToString

                    txtTel.Text = dr("Tel").ToString
                    txtMobile.Text = dr("Mobile").ToString
                    txtEmail.Text = dr("Email").ToString
                    txtFax.Text = dr("Fax").ToString

                    txtAddress.Text = dr("Address").ToString
                    txtZipcode.Text = dr("Postcode").ToString

                    txtRemark.Text = dr("Remark").ToString
                    txtContact_Person1.Text = dr("Contact_Person1").ToString
                    txtContact_Person2.Text = dr("Contact_Person2").ToString
                    txtContact_Person3.Text = dr("Contact_Person3").ToString

                    txtRoute.Text = dr("Route").ToString
                    ' The route's key is kept in the Tag so that btnSave_Click can send it as
                    ' Route_Index while the box shows the description.
                    txtRoute.Tag = dr("Route_Index").ToString

                    ' Country is selected by its stored index in str3, but the combo-versus-text
                    ' choice below is made on Country_Code instead.
                    cboCountry.SelectedValue = dr("str3").ToString

                    ' Visibility is set after SelectedValue, so the choice made here overrides
                    ' whatever cboCountry_SelectedIndexChanged did when the country changed. A
                    ' non-TH record takes city and province as free text from str4 and str5; a TH
                    ' record selects them in the combos by index.
                    If dr("Country_Code").ToString <> "TH" Then

                        cboCity.Visible = False
                        cboProvince.Visible = False

                        txtCity.Visible = True
                        txtProvince.Visible = True

                        txtCity.Text = dr("str4").ToString
                        txtProvince.Text = dr("str5").ToString

                    Else

                        cboCity.Visible = True
                        cboProvince.Visible = True

                        cboProvince.SelectedValue = dr("Province_Index").ToString
                        cboCity.SelectedValue = dr("District_Index").ToString

                        txtCity.Visible = False
                        txtProvince.Visible = False

                    End If

                Next

                ' Day checkboxes are loaded only when the location record was found.
                getCustomer_Shipping_day(_Customer_Shipping_Location_Index)

            End If


        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates, gathers the values, then saves by SaveType. Every exit before the data-layer
    ''' calls is a Return after a message, so nothing is written when validation fails.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try

            'ส่วนข้อมูลผู้ใช้ระบบ เช็คก่อนบันทึก
            If txtName.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(300057)
                txtName.Focus()
                Return
            End If

            ' The combo checks apply whenever either free-text box is blank, which is the normal
            ' case for a Thai address where those boxes are hidden and empty. For example, txtCity
            ' filled but txtProvince empty still requires both combos. A Nothing selection
            ' compares equal to "" under VB's rules, so an unselected combo also fails here.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(22)  'อำเภอ
                    cboCity.Focus()
                    Return
                End If

                If cboProvince.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(23)  'จังหวัด
                    cboProvince.Focus()
                    Return
                End If

            End If


            Dim Province_Index As String = ""
            Dim District_Index As String = ""

            ' Both indexes are read from the combos regardless of which controls are visible, and
            ' stay "" when nothing is selected.
            If cboProvince.SelectedValue Is Nothing = False Then
                Province_Index = cboProvince.SelectedValue.ToString
            End If
            'District_Index
            If cboCity.SelectedValue Is Nothing = False Then
                District_Index = cboCity.SelectedValue.ToString
            End If
            ' Gives the country a fixed default index when none is selected, before its value is
            ' passed to SaveData below.
            If cboCountry.SelectedValue Is Nothing = True Then
                cboCountry.SelectedValue = "1000000203" 'Thailand
            End If


            Dim Route_Index As String = ""

            If txtRoute.Tag Is Nothing = False Then
                Route_Index = txtRoute.Tag.ToString
            End If

            Dim strDay As String = ""

            'เอาค่าใส่ Array
            Dim ArrySDay As List(Of String) = New List(Of String)
            ArrySDay.Add(chk01.Tag)
            ArrySDay.Add(chk02.Tag)
            ArrySDay.Add(chk03.Tag)
            ArrySDay.Add(chk04.Tag)
            ArrySDay.Add(chk05.Tag)
            ArrySDay.Add(chk06.Tag)
            ArrySDay.Add(chk07.Tag)

            '---- ประกาศตัวnewอยู่ ----
            Dim ArryGet As List(Of String) = New List(Of String)

            ' Each checkbox adds "1" or "0" to ArryGet and, when checked, appends its Tag plus a
            ' comma to strDay. With chk02 and chk05 checked and Tags t2 and t5, ArryGet becomes
            ' 0,1,0,0,1,0,0 and strDay becomes "t2,t5,".
            If chk01.Checked Then
                ArryGet.Add("1")
                strDay &= chk01.Tag & ","
            Else
                ArryGet.Add("0")
            End If
            If chk02.Checked Then
                ArryGet.Add("1")
                strDay &= chk02.Tag & ","
            Else
                ArryGet.Add("0")
            End If
            If chk03.Checked Then
                ArryGet.Add("1")
                strDay &= chk03.Tag & ","
            Else
                ArryGet.Add("0")
            End If
            If chk04.Checked Then
                ArryGet.Add("1")
                strDay &= chk04.Tag & ","
            Else
                ArryGet.Add("0")
            End If
            If chk05.Checked Then
                ArryGet.Add("1")
                strDay &= chk05.Tag & ","
            Else
                ArryGet.Add("0")
            End If
            If chk06.Checked Then
                ArryGet.Add("1")
                strDay &= chk06.Tag & ","
            Else
                ArryGet.Add("0")
            End If
            If chk07.Checked Then
                ArryGet.Add("1")
                strDay &= chk07.Tag & ","
            Else
                ArryGet.Add("0")
            End If

            ' Drops the trailing comma, turning "t2,t5," into "t2,t5"; with no day checked strDay
            ' stays "" and Substring is skipped, since Length - 1 would be negative.
            If strDay.Length > 0 Then
                strDay = strDay.Substring(0, strDay.Length - 1)
            End If


            'Return [OK / NG]
            Dim bolResult As Boolean = True


            Select Case SaveType
                Case 0 'AddNew

                    Dim check_CustomerLocationID As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.AddNew)

                    ' The duplicate check uses the trimmed ID, while SaveData below is given the
                    ' untrimmed text.
                    Dim bolResultIDSame As Boolean = check_CustomerLocationID.isExistID(txtCustomer_Shipping_Location_ID.Text.Trim)

                    ' A duplicate ID stops the save before anything is written.
                    If bolResultIDSame = True Then
                        'Exit All ไม่ให้ Functionอื่น ทำงาน
                        W_Language.W_MSG_Information_ByIndex(45)
                        Return
                    End If

                    '================ Save ms_Customer_Shipping_Location [OK] ================ 

                    bolResult = check_CustomerLocationID.SaveData("", txtCustomer_Shipping_Location_ID.Text, _Customer_Shipping_Index, txtName.Text, txtAddress.Text, District_Index, Province_Index, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtCity.Text, txtProvince.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, Route_Index, cboCountry.SelectedValue.ToString, "", "")


                    Dim objDay As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location_Day

                    ' Writes one day row for every checkbox, checked or not, each with a fresh key
                    ' from Sy_AutoNumber. The same objDay is reused, so all its properties are
                    ' reassigned before each InsertData.
                    For iRow As Integer = 0 To ArrySDay.Count - 1

                        ' -- สร้าง GUID เพื่อใช้ Insert --
                        Dim GetGuid As New Sy_AutoNumber
                        objDay.Customer_Shipping_Location_day_Index = GetGuid.getSys_Value("Customer_Shipping_Location_day_Index")
                        GetGuid = Nothing
                        objDay.ShippingDay_Index = ArrySDay.Item(iRow)
                        objDay.Str1 = ArryGet.Item(iRow)

                        ' The new location's key is read back from the same data-layer object that
                        ' ran SaveData, which ties the day rows to the record just created.
                        objDay.Customer_Shipping_Location_Index = check_CustomerLocationID.Customer_Shipping_Location_Index
                        objDay.InsertData()
                    Next
                    '---- End Save Day ----

                    'นำ Master_Index ไป Generate, Update  
                    If bolResult = True Then
                        ' The update with the checked-day list runs only when SaveData reported
                        ' success.
                        bolResult = objDay.updateCustomer_Shipping_Location_DayIndex(strDay, check_CustomerLocationID.Customer_Shipping_Location_Index)
                    End If

                    '-- สถานะหลังจาก Save แล้ว เปลี่ยนเป็น Edit
                    If bolResult Then
                        ' SaveType is switched to edit before the form closes, so a caller reading
                        ' it afterwards sees 1 after a successful add.
                        SaveType = 1
                        W_Language.W_MSG_Information_ByIndex(1) 'Save ข้อมูลสำเร็จ สามารถนำเข้า Database
                        Me.Close()
                    Else
                        W_Language.W_MSG_Information_ByIndex(2) 'Save ข้อมูลไม่สำเร็จ : กรุณานำเข้า
                        Return
                    End If

                    Return

                Case 1 'Edit

                    ' Unlike the Add path, no duplicate-ID check is made because the ID box is
                    ' locked in edit mode.
                    Dim check_CustomerLocationID As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.Edit)

                    bolResult = check_CustomerLocationID.SaveData(_Customer_Shipping_Location_Index, txtCustomer_Shipping_Location_ID.Text, _Customer_Shipping_Index, txtName.Text, txtAddress.Text, District_Index, Province_Index, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text, txtRemark.Text, txtCity.Text, txtProvince.Text, txtContact_Person1.Text, txtContact_Person2.Text, txtContact_Person3.Text, Route_Index, cboCountry.SelectedValue.ToString, "", "")


                    ' Save ms_Customer_Shipping_Location_Day [OK]  -------------------------------- 

                    Dim objDay As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location_Day

                    ' Both branches insert the same seven day rows; the result of Delete_Master
                    ' only decides whether the existing rows were removed first.
                    If objDay.Delete_Master(_Customer_Shipping_Location_Index) = True Then

                        For iRow As Integer = 0 To ArrySDay.Count - 1

                            ' -- สร้าง GUID เพื่อใช้ Insert --
                            Dim GetGuid As New Sy_AutoNumber
                            objDay.Customer_Shipping_Location_day_Index = GetGuid.getSys_Value("Customer_Shipping_Location_day_Index")
                            GetGuid = Nothing
                            objDay.ShippingDay_Index = ArrySDay.Item(iRow)
                            objDay.Str1 = ArryGet.Item(iRow)

                            objDay.Customer_Shipping_Location_Index = check_CustomerLocationID.Customer_Shipping_Location_Index
                            objDay.InsertData()
                        Next

                    Else

                        For iRow As Integer = 0 To ArrySDay.Count - 1
                            ' -- สร้าง GUID เพื่อใช้ Insert --
                            Dim GetGuid As New Sy_AutoNumber
                            objDay.Customer_Shipping_Location_day_Index = GetGuid.getSys_Value("Customer_Shipping_Location_day_Index")
                            GetGuid = Nothing
                            objDay.ShippingDay_Index = ArrySDay.Item(iRow)
                            objDay.Str1 = ArryGet.Item(iRow)

                            objDay.Customer_Shipping_Location_Index = check_CustomerLocationID.Customer_Shipping_Location_Index
                            objDay.InsertData()
                        Next
                    End If

                    'นำ Master_Index ไป Generate, Update  
                    If bolResult = True Then
                        ' As in the Add path, the checked-day list is applied only when SaveData
                        ' succeeded, and the form closes only when this update also succeeds.
                        bolResult = objDay.updateCustomer_Shipping_Location_DayIndex(strDay, check_CustomerLocationID.Customer_Shipping_Location_Index)
                    End If

                    If bolResult Then
                        W_Language.W_MSG_Information_ByIndex(1) 'Save ข้อมูลสำเร็จ สามารถนำเข้า Database
                        Me.Close()
                    Else
                        W_Language.W_MSG_Information_ByIndex(2) 'Save ข้อมูลไม่สำเร็จ : กรุณานำเข้า
                        Return
                    End If
                    Return
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Binds every country to cboCountry, showing Country_Name and using Country_Index as the
    ''' value. The binding sits inside the row loop, so it is repeated once per row with the same
    ''' table; with zero rows the combo stays unbound.
    ''' </summary>
    Sub AddcbCountry()

        Dim obj As New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.DropDownList)
        Dim dt As New DataTable
        'ms_Country

        Try
            obj.SearchData_Click("", "")

            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                Dim intCount As New Integer
                intCount = 0

                For Each dr As DataRow In dt.Rows
                    cboCountry.DataSource = dt
                    cboCountry.DisplayMember = "Country_Name"
                    cboCountry.ValueMember = "Country_Index"

                    intCount += 1

                Next

            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the local reference does not unbind the combo, which keeps its own
            ' reference to the table.
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

#Region "Datasource for combobox"

    ''' <summary>
    ''' Binds the full province list to cboProvince, with Province as the text and Province_Index as
    ''' the value that edit loading and saving use.
    ''' </summary>
    Sub Set_cbCity()

        Dim objCity As New WMS_STD_Master_Datalayer.ms_Province(WMS_STD_Master_Datalayer.ms_Province.enuOperation_Type.DropDownList)
        Dim dtCity As New DataTable

        Try
            objCity.SearchData_Click("", "")

            dtCity = objCity.DataTable
            If dtCity.Rows.Count > 0 Then
                Dim intCount As Int32 = 0

                For Each dr As DataRow In dtCity.Rows
                    cboProvince.DataSource = dtCity
                    cboProvince.DisplayMember = "Province"
                    cboProvince.ValueMember = "Province_Index"

                    intCount += 1
                Next

            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtCity = Nothing
            objCity = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Binds every district, unfiltered, to cboCity, with District_Index as the value, so any
    ''' stored District_Index can be selected in edit mode.
    ''' </summary>
    Sub Set_SubCity()

        Dim obj As New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.DropDownList)
        Dim dt As New DataTable


        Try
            obj.SearchData_Click("", "")

            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                Dim intCount As Int32 = 0

                For Each dr As DataRow In dt.Rows
                    cboCity.DataSource = dt
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"

                    intCount += 1
                Next

            End If

        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            obj = Nothing
        End Try

    End Sub


#End Region


    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try


            ' The check is on the displayed text, trimmed, rather than on the selected index, so
            ' only an exact "THAILAND" entry brings back the province and district combos.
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
    ''' Rebinds cboCity to the districts returned for the selected province, passing its index as
    ''' the second search argument. When the search returns no rows, the previous district list
    ''' stays bound.
    ''' </summary>
    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objCity As New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.DropDownList)
        Dim dtCity As New DataTable
        Dim Province_Code As String = cboProvince.SelectedValue.ToString
        Try

            objCity.SearchData_Click("", Province_Code)

            dtCity = objCity.DataTable
            If dtCity.Rows.Count > 0 Then
                Dim intCount As Int32 = 0

                For Each dr As DataRow In dtCity.Rows
                    cboCity.DataSource = dtCity
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"

                    intCount += 1
                Next

            End If

        Catch ex As Exception
            Throw ex
        Finally
            dtCity = Nothing
            objCity = Nothing
        End Try
    End Sub

    Private Sub btnSeach_Route_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeach_Route.Click
        Try

            ' The current route is saved first so it can be put back if the popup returns no
            ' selection.
            Dim strDescription As String = txtRoute.Text
            Dim Route_Index As String = txtRoute.Tag

            Dim RoutePopup As New frmRoute_Popup
            RoutePopup.ShowDialog()

            ' An empty or Nothing Route_Index from the popup counts as no selection under VB
            ' string comparison, and the earlier description and key are restored.
            If RoutePopup.Route_Index <> "" Then
                txtRoute.Text = RoutePopup.Description
                txtRoute.Tag = RoutePopup.Route_Index
            Else
                txtRoute.Text = strDescription
                txtRoute.Tag = Route_Index
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its values have been read.
            RoutePopup.Dispose()


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtAmtWH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try
            ' Setting Handled to True stops the TextBox from taking the character, so the
            ' keystroke is dropped whenever NumbericOnly returns True.
            e.Handled = WMS_STD_Formula.CurrencyTextBox.NumbericOnly(sender, e.KeyChar, True)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
