' Loads, validates and saves a customer record on the customer detail form through the
' WMS_STD_Master_Datalayer classes. The AddcbX methods bind the lookup combos first, because the
' two show methods set SelectedValue on those combos, and that only picks an item once they are
' bound. The show methods then fill the fields from the record keyed by _Customer_Index, and the
' grid loaders list receive locations and shipping parties. btnSave_Click checks the fields and
' then calls SaveData, which inserts or updates by SaveType and, with _USE_CUSTOMER_USERPASSWORD
' set, writes the linked login. After an insert, SaveType becomes 1 and _Customer_Index holds the
' new key, so later saves update that record.
Partial Public Class frmCustomer_Des
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the combo values first, using an empty string for any combo with no selection, then
    ''' saves through ms_Customer; numeric boxes go through Val, which reads leading digits and
    ''' gives 0 for none, so "30 days" passes 30 and "" passes 0.
    ''' </summary>
    Sub SaveData()
        Try
            Dim strBillingType As String
            strBillingType = ""
            If Me.cboBilling_Type.SelectedValue IsNot Nothing Then
                strBillingType = Me.cboBilling_Type.SelectedValue
            End If

            Dim strProvince As String
            Dim strCity As String
            strProvince = ""
            strCity = ""
            ' Province and city here come from the combos; the free-text txtCity and txtProvince
            ' are passed separately near the end of the argument list.
            If Me.cboProvince.SelectedValue IsNot Nothing Then
                strProvince = Me.cboProvince.SelectedValue.ToString
            End If
            If Me.cboCity.SelectedValue IsNot Nothing Then
                strCity = Me.cboCity.SelectedValue.ToString
            End If

            ' SaveType 0 inserts a new customer with an empty index, 1 updates the record of
            ' _Customer_Index, and any other value saves nothing.
            Select Case SaveType
                Case 0
                    Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Insert)
                    Dim isResult As Boolean
                    Dim isExistID As Boolean

                    ' The entered ID is checked trimmed; message 45 is shown when the ID already
                    ' exists, and only an OK answer stops the insert, while any other answer goes
                    ' on to save.
                    isExistID = DataLayerObj.isExistID(txtCustomerID.Text.Trim)
                    If isExistID Then
                        If W_Language.W_MSG_Information_ByIndex(45) = System.Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If
                    End If
                    ' The last six arguments are tax ID, branch, country index, free-text city,
                    ' free-text province and second name, the values showCustomer_forEdit reads
                    ' back from str1 to str6.
                    isResult = DataLayerObj.SaveData("", txtCustomerID.Text, cboTitle.Text, txtName.Text, txtBilling_Location.Text, cboCustomerType.SelectedValue.ToString, txtAddress.Text, strCity, strProvince, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text,
                                                                    txtContactName1.Text, txtContactName2.Text, txtContactName3.Text, txtBarcode.Text, strBillingType, Val(txtCredit_Term.Text), Val(txtVat_Inc.Text), Val(txtBilling_Date.Text), txtRemark.Text, Val(txtPrice1.Text), txtPrice_Unit1.Text, Val(txtStatus.Text),
                                                                     txtTaxID.Text, txtBranch.Text, cboCountry.SelectedValue.ToString, txtCity.Text, txtProvince.Text, txtName2.Text)

                    '=================================== Save ID Header ====================================
                    _Customer_Index = DataLayerObj.Customer_Index
                    ' Shows the ID the data layer holds after the insert; _Customer_Index, set
                    ' just above, is what the login save and later updates key on.
                    txtCustomerID.Text = DataLayerObj.Customer_Id
                    '=================================== Save ID Header ====================================

                    If _USE_CUSTOMER_USERPASSWORD Then
                        ' The login is written after the customer so it can link to the new
                        ' _Customer_Index; it runs whatever isResult is.
                        SaveUserNameAndPassWD()
                    End If

                    If isResult Then
                        ' From here on the form is in update mode, so pressing Save again changes
                        ' this record instead of inserting another.
                        SaveType = 1
                        ' Message 1 is shown for a successful save and message 2 when SaveData
                        ' returns False.
                        If W_Language.W_MSG_Information_ByIndex(1) = System.Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If
                    Else
                        If W_Language.W_MSG_Information_ByIndex(2) = System.Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If
                    End If

                Case 1
                    ' The update path has no duplicate-ID check and keys the record on
                    ' _Customer_Index.
                    Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.Update)
                    Dim isResult As Boolean

                    isResult = DataLayerObj.SaveData(_Customer_Index, txtCustomerID.Text, cboTitle.Text, txtName.Text, txtBilling_Location.Text, cboCustomerType.SelectedValue.ToString, txtAddress.Text, strCity, strProvince, txtZipcode.Text, txtTel.Text, txtFax.Text, txtMobile.Text, txtEmail.Text,
                                                                    txtContactName1.Text, txtContactName2.Text, txtContactName3.Text, txtBarcode.Text, strBillingType, Val(txtCredit_Term.Text), Val(txtVat_Inc.Text), Val(txtBilling_Date.Text), txtRemark.Text, Val(txtPrice1.Text), txtPrice_Unit1.Text, Val(txtStatus.Text),
                                                                     txtTaxID.Text, txtBranch.Text, cboCountry.SelectedValue.ToString, txtCity.Text, txtProvince.Text, txtName2.Text)

                    If _USE_CUSTOMER_USERPASSWORD Then
                        SaveUserNameAndPassWD()
                    End If

                    If isResult Then
                        If W_Language.W_MSG_Information_ByIndex(1) = System.Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If
                    Else
                        If W_Language.W_MSG_Information_ByIndex(2) = System.Windows.Forms.DialogResult.OK Then
                            Exit Sub
                        End If
                    End If
            End Select

        Catch ex As Exception
            ' Errors go back to the caller; btnSave_Click shows their message.
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Creates or updates the login linked to _Customer_Index. chkStatus maps to status 0 when
    ''' checked and -1 otherwise, and the password is stored as the value setPassWD_To_MD5 returns.
    ''' </summary>
    Public Sub SaveUserNameAndPassWD()
        Try
            Dim DataLayerObj_User As New WMS_STD_Master_Datalayer.se_User(WMS_STD_Master_Datalayer.se_User.enuOperation_Type.SearchWithCondition)
            DataLayerObj_User.SearchByUserCustomer(_Customer_Index)
            Dim DataTable_User As DataTable = DataLayerObj_User.GetDataTable

            Dim strPasswd2 As String
            Dim strUsername As String
            Dim intStatus As Integer

            strPasswd2 = ""
            strUsername = ""
            intStatus = 0

            ' A trimmed user name that was typed wins; a blank one falls back to the customer ID
            ' as typed.
            If txtUserName.Text.Trim <> "" Then
                strUsername = txtUserName.Text.Trim
            Else
                strUsername = txtCustomerID.Text
            End If

            If chkStatus.Checked Then
                intStatus = 0
            Else
                intStatus = -1
            End If

            ' A new login always stores the hashed entry, even of empty text; an existing login
            ' gets a new hash only when a password was typed.
            If DataTable_User.Rows.Count = 0 Then
                strPasswd2 = setPassWD_To_MD5(txtPasswd.Text.Trim)
            Else
                If txtPasswd.Text.Trim <> "" Then
                    strPasswd2 = setPassWD_To_MD5(txtPasswd.Text.Trim)
                Else
                    ' The stored value is passed through unchanged, so an existing password is
                    ' kept rather than hashed a second time.
                    strPasswd2 = DataTable_User.Rows(0).Item("userPasswd").ToString
                End If
            End If

            If DataTable_User.Rows.Count = 0 Then
                Dim DataLayerObj As New WMS_STD_Master_Datalayer.se_User(WMS_STD_Master_Datalayer.se_User.enuOperation_Type.Insert)
                ' Insert and update pass the same fixed third argument and empty values around it;
                ' only the update passes the existing user_index and user_ID.
                DataLayerObj.SaveData("", "", "0010000000002", strUsername, strPasswd2, txtName.Text, "", _Customer_Index, "", intStatus)
            Else
                Dim DataLayerObj As New WMS_STD_Master_Datalayer.se_User(WMS_STD_Master_Datalayer.se_User.enuOperation_Type.Update)
                DataLayerObj.SaveData(DataTable_User.Rows(0).Item("user_index").ToString, DataTable_User.Rows(0).Item("user_ID").ToString, "0010000000002", strUsername, strPasswd2, txtName.Text, "", _Customer_Index, "", intStatus)
            End If

            ' Showing the chosen name and clearing both password boxes means a later save with the
            ' boxes still empty keeps the stored password.
            txtUserName.Text = strUsername
            txtPasswd.Text = ""
            txtPasswdConfirm.Text = ""
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Binds the ms_Title rows that SearchData_Click returns for two empty arguments; Title_Name is
    ''' shown and Title_Index is the value.
    ''' </summary>
    Public Sub AddcbNameType()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Title(WMS_STD_Master_Datalayer.ms_Title.enuOperation_Type.SearchWithCondition)
        Dim DataTable As New DataTable
        Try
            DataLayerObj.SearchData_Click("", "")
            DataTable = DataLayerObj.DataTable
            cboTitle.DataSource = DataTable
            cboTitle.DisplayMember = "Title_Name"
            cboTitle.ValueMember = "Title_Index"

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the locals leaves the binding intact, since the combo's DataSource still
            ' refers to the table.
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Country names are shown and Country_Index is the value, which SaveData passes and
    ''' showCustomer_forEdit restores from str3.
    ''' </summary>
    Public Sub AddcbCountry()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Country(WMS_STD_Master_Datalayer.ms_Country.enuOperation_Type.SearchWithCondition)
        Dim DataTable As New DataTable
        Try
            DataLayerObj.SearchData_Click("", "")
            DataTable = DataLayerObj.DataTable
            cboCountry.DataSource = DataTable
            cboCountry.DisplayMember = "Country_Name"
            cboCountry.ValueMember = "Country_Index"

        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboProvince from ms_Province; Province is shown and Province_Index is the value.
    ''' </summary>
    Public Sub AddcbCity()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Province(WMS_STD_Master_Datalayer.ms_Province.enuOperation_Type.SearchWithCondition)
        Dim DataTable As New DataTable
        Try
            DataLayerObj.SearchData_Click("", "")
            DataTable = DataLayerObj.DataTable
            cboProvince.DataSource = DataTable
            cboProvince.DisplayMember = "Province"
            cboProvince.ValueMember = "Province_Index"
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboCity from ms_District; District is shown and District_Index is the value.
    ''' </summary>
    Public Sub AddcbAddress2()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_District(WMS_STD_Master_Datalayer.ms_District.enuOperation_Type.SearchWithCondition)
        Dim DataTable As New DataTable
        Try
            DataLayerObj.SearchData_Click("", "")
            DataTable = DataLayerObj.DataTable
            cboCity.DataSource = DataTable
            cboCity.DisplayMember = "District"
            cboCity.ValueMember = "District_Index"
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' CustomerType_Index is the value btnSave_Click requires before saving.
    ''' </summary>
    Public Sub AddcbCustomerType()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_CustomerType(WMS_STD_Master_Datalayer.ms_CustomerType.enuOperation_Type.SearchWithCondition)
        Dim DataTable As New DataTable
        Try
            DataLayerObj.SearchData_Click("", "")
            DataTable = DataLayerObj.DataTable
            cboCustomerType.DataSource = DataTable
            cboCustomerType.DisplayMember = "Description"
            cboCustomerType.ValueMember = "CustomerType_Index"
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' An unselected billing type reaches SaveData as an empty string.
    ''' </summary>
    Public Sub AddcbBillingType()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Billing_Type(WMS_STD_Master_Datalayer.ms_Billing_Type.enuOperation_Type.SearchWithCondition)
        Dim DataTable As New DataTable
        Try
            DataLayerObj.SearchData_Click("", "")
            DataTable = DataLayerObj.DataTable
            cboBilling_Type.DataSource = DataTable
            cboBilling_Type.DisplayMember = "Description"
            cboBilling_Type.ValueMember = "Billing_Type_Index"

        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fields from the ms_Customer record of _Customer_Index; with several rows each one
    ''' overwrites the previous, so the final row wins, and with none the fields keep their values.
    ''' </summary>
    Public Sub showCustomer_forEdit()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SelectDataForEdit)
        Dim DataTable As New DataTable
        Dim DataRow As DataRow
        Try
            DataLayerObj.SelectData_For_Edit(_Customer_Index)
            DataTable = DataLayerObj.DataTable
            If DataTable.Rows.Count > 0 Then
                For Each DataRow In DataTable.Rows
                    txtCustomerID.Text = DataRow.Item("customer_Id").ToString
                    cboTitle.Text = DataRow.Item("title").ToString
                    txtName.Text = DataRow.Item("Customer_Name").ToString
                    cboCustomerType.SelectedValue = DataRow.Item("Customer_Type_Index").ToString

                    txtTel.Text = DataRow.Item("Tel").ToString
                    txtMobile.Text = DataRow.Item("Mobile").ToString
                    txtEmail.Text = DataRow.Item("Email").ToString
                    txtFax.Text = DataRow.Item("Fax").ToString

                    txtContactName1.Text = DataRow.Item("Contact_Person").ToString
                    txtContactName2.Text = DataRow.Item("Contact_Person2").ToString
                    txtContactName3.Text = DataRow.Item("Contact_Person3").ToString

                    txtAddress.Text = DataRow.Item("Address").ToString
                    txtZipcode.Text = DataRow.Item("Postcode").ToString
                    txtBilling_Location.Text = DataRow.Item("Billing_Location").ToString

                    txtBarcode.Text = DataRow.Item("Barcode").ToString
                    cboBilling_Type.SelectedValue = DataRow.Item("Billing_Type_Index").ToString
                    cboCountry.SelectedValue = DataRow.Item("str3").ToString
                    ' A country code other than "TH", an empty one included, shows the free-text
                    ' city and province from str4 and str5 and hides the combos; "TH" shows the
                    ' province and district combos set from their indexes.
                    If DataRow.Item("Country_Code").ToString <> "TH" Then
                        cboCity.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtCity.Text = DataRow.Item("str4").ToString
                        txtProvince.Text = DataRow.Item("str5").ToString
                    Else
                        cboCity.Visible = True
                        cboProvince.Visible = True
                        cboProvince.SelectedValue = DataRow.Item("Province_Index").ToString
                        cboCity.SelectedValue = DataRow.Item("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If
                    txtTaxID.Text = DataRow.Item("str1").ToString
                    txtBranch.Text = DataRow.Item("str2").ToString
                    txtCredit_Term.Text = DataRow.Item("Credit_Term").ToString
                    txtVat_Inc.Text = DataRow.Item("Vat_Inc").ToString
                    txtBilling_Date.Text = DataRow.Item("Billing_Date").ToString

                    txtRemark.Text = DataRow.Item("Remark").ToString
                    txtPrice1.Text = DataRow.Item("Price1").ToString
                    txtPrice_Unit1.Text = DataRow.Item("Price_Unit1").ToString
                    txtStatus.Text = DataRow.Item("Status").ToString

                    txtName2.Text = DataRow.Item("str6").ToString

                    ' The stored password is never shown; both password boxes start empty.
                    txtUserName.Text = DataRow.Item("userName").ToString
                    txtPasswd.Text = ""
                    txtPasswdConfirm.Text = ""
                    ' A UserStatus of 0 checks chkStatus and 1 clears it.
                    Select Case DataRow.Item("UserStatus").ToString
                        Case 0
                            If DataRow.Item("UserStatus").ToString = 0 Then
                                chkStatus.Checked = True
                            Else
                            End If
                        Case 1
                            chkStatus.Checked = False
                    End Select
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads a ms_Supplier record keyed by the same _Customer_Index into the same fields, reading
    ''' Supplier_Id, Supplier_Name and Supplier_Type_Id in place of the customer columns and leaving
    ''' the login fields untouched.
    ''' </summary>
    Public Sub showSupplier_forEdit()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Supplier(WMS_STD_Master_Datalayer.ms_Supplier.enuOperation_Type.SelectDataForEdit)
        Dim DataTable As New DataTable
        Dim DataRow As DataRow
        Try
            DataLayerObj.SelectData_For_Edit(_Customer_Index)
            DataTable = DataLayerObj.DataTable
            If DataTable.Rows.Count > 0 Then
                For Each DataRow In DataTable.Rows
                    txtCustomerID.Text = DataRow.Item("Supplier_Id").ToString
                    cboTitle.Text = DataRow.Item("title").ToString
                    txtName.Text = DataRow.Item("Supplier_Name").ToString
                    cboCustomerType.SelectedValue = DataRow.Item("Supplier_Type_Id").ToString

                    txtTel.Text = DataRow.Item("Tel").ToString
                    txtMobile.Text = DataRow.Item("Mobile").ToString
                    txtEmail.Text = DataRow.Item("Email").ToString
                    txtFax.Text = DataRow.Item("Fax").ToString

                    txtContactName1.Text = DataRow.Item("Contact_Person").ToString
                    txtContactName2.Text = DataRow.Item("Contact_Person2").ToString
                    txtContactName3.Text = DataRow.Item("Contact_Person3").ToString

                    txtAddress.Text = DataRow.Item("Address").ToString
                    txtZipcode.Text = DataRow.Item("Postcode").ToString
                    txtBilling_Location.Text = DataRow.Item("Billing_Location").ToString

                    txtBarcode.Text = DataRow.Item("Barcode").ToString
                    cboBilling_Type.SelectedValue = DataRow.Item("Billing_Type_Index").ToString
                    cboCountry.SelectedValue = DataRow.Item("str3").ToString
                    ' Here the free-text boxes are chosen by the data rather than the country, and
                    ' only when str4 and str5 are both non-empty; with str4 "A" and str5 "" the
                    ' combos are shown instead.
                    If DataRow.Item("str4").ToString <> "" And DataRow.Item("str5").ToString <> "" Then
                        cboCity.Visible = False
                        cboProvince.Visible = False
                        txtCity.Visible = True
                        txtProvince.Visible = True
                        txtCity.Text = DataRow.Item("str4").ToString
                        txtProvince.Text = DataRow.Item("str5").ToString
                    Else
                        cboCity.Visible = True
                        cboProvince.Visible = True
                        cboProvince.SelectedValue = DataRow.Item("Province_Index").ToString
                        cboCity.SelectedValue = DataRow.Item("District_Index").ToString
                        txtCity.Visible = False
                        txtProvince.Visible = False
                    End If
                    txtTaxID.Text = DataRow.Item("str1").ToString
                    txtBranch.Text = DataRow.Item("str2").ToString
                    txtCredit_Term.Text = DataRow.Item("Credit_Term").ToString
                    txtVat_Inc.Text = DataRow.Item("Vat_Inc").ToString
                    txtBilling_Date.Text = DataRow.Item("Billing_Date").ToString

                    txtRemark.Text = DataRow.Item("Remark").ToString
                    txtPrice1.Text = DataRow.Item("Price1").ToString
                    txtPrice_Unit1.Text = DataRow.Item("Price_Unit1").ToString
                    txtStatus.Text = DataRow.Item("Status").ToString

                    txtName2.Text = DataRow.Item("str6").ToString
                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdCustomer with one row per receive location of _Customer_Index; the grid is
    ''' cleared first so intRowIndex, counting from 0, matches the row Rows.Add just appended.
    ''' </summary>
    Public Sub ShowCustomer_Receive_Location()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Customer_Receive_Location(WMS_STD_Master_Datalayer.ms_Customer_Receive_Location.enuOperation_Type.SelectDataForEdit)
        Dim DataTable As New DataTable
        Dim DataRow As DataRow
        Dim intRowIndex As Integer
        Try
            grdCustomer.Rows.Clear()
            DataLayerObj.SelectDataEditToCustomerReceive(_Customer_Index)
            DataTable = DataLayerObj.DataTable
            If DataTable.Rows.Count > 0 Then
                intRowIndex = 0
                For Each DataRow In DataTable.Rows
                    grdCustomer.Rows.Add()
                    grdCustomer.Rows(intRowIndex).Cells("ColumnCustomerID").Value = DataRow.Item("Customer_Receive_Location_Id").ToString
                    ' The location's index is kept both in this cell's Tag and in ColumnIndex.
                    grdCustomer.Rows(intRowIndex).Cells("ColumnCustomerID").Tag = DataRow.Item("Customer_Receive_Location_Index").ToString
                    grdCustomer.Rows(intRowIndex).Cells("ColumnName").Value = DataRow.Item("Receive_Location_Name").ToString
                    grdCustomer.Rows(intRowIndex).Cells("ColumnAddress").Value = DataRow.Item("Address").ToString
                    grdCustomer.Rows(intRowIndex).Cells("ColumnTel").Value = DataRow.Item("Tel").ToString
                    grdCustomer.Rows(intRowIndex).Cells("ColCountry").Value = DataRow.Item("Country_Name").ToString

                    ' A non-blank str4 means a free-text address, so str4 goes to ColumnCity and
                    ' str5 to ColumnThaidefinition; otherwise District and Province fill those two
                    ' columns.
                    If DataRow.Item("str4").ToString.Trim <> "" Then
                        grdCustomer.Rows(intRowIndex).Cells("ColumnCity").Value = DataRow.Item("str4").ToString
                        grdCustomer.Rows(intRowIndex).Cells("ColumnThaidefinition").Value = DataRow.Item("str5").ToString
                    Else
                        grdCustomer.Rows(intRowIndex).Cells("ColumnThaidefinition").Value = DataRow.Item("District").ToString
                        grdCustomer.Rows(intRowIndex).Cells("ColumnCity").Value = DataRow.Item("Province").ToString
                    End If

                    grdCustomer.Rows(intRowIndex).Cells("ColumnMobileTel").Value = DataRow.Item("Mobile").ToString
                    grdCustomer.Rows(intRowIndex).Cells("ColumnIndex").Value = DataRow.Item("Customer_Receive_Location_Index").ToString
                    intRowIndex += 1
                Next
            Else
                grdCustomer.Rows.Clear()
                grdCustomer.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdCustomer_Shipping the same way, from the ms_Customer_Shipping rows of
    ''' Customer_Index.
    ''' </summary>
    Private Sub ShowCustomer_Shipping()
        Dim DataLayerObj = New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.SelectDataForEdit)
        Dim DataTable As New DataTable
        Dim DataRow_Customer As DataRow
        Dim row As Integer
        Dim grdRow As DataGridViewRow
        Try
            grdCustomer_Shipping.Rows.Clear()
            ' The filter is spliced into the SQL text with each quote doubled, so an index such as
            ' A'B becomes 'A''B' inside the literal.
            DataLayerObj.ShowDataForMain("", " AND Customer_Index = '" & Replace(Customer_Index, "'", "''") & "'")
            DataTable = DataLayerObj.DataTable
            If DataTable.Rows.Count > 0 Then
                row = 0
                For Each DataRow_Customer In DataTable.Rows
                    grdCustomer_Shipping.Rows.Add()
                    ' grdRow points at the row just added; row counts from 0 because the grid was
                    ' cleared above.
                    grdRow = grdCustomer_Shipping.Rows(row)

                    grdRow.Cells("ColCustomerID").Value = DataRow_Customer.Item("Str1").ToString
                    grdRow.Cells("ColCustomerID").Tag = DataRow_Customer.Item("Customer_Shipping_Index").ToString
                    grdRow.Cells("col_Title").Value = DataRow_Customer.Item("Title").ToString
                    grdRow.Cells("ColName").Value = DataRow_Customer.Item("Company_Name").ToString
                    grdRow.Cells("Col_Str6").Value = DataRow_Customer.Item("Str6").ToString
                    grdRow.Cells("ColAddress").Value = DataRow_Customer.Item("Address").ToString
                    grdRow.Cells("ColTel").Value = DataRow_Customer.Item("Tel").ToString
                    grdRow.Cells("Col_CusShip_Country").Value = DataRow_Customer.Item("Country_Name").ToString

                    ' The same rule as for receive locations: a non-blank str4 shows str4 and
                    ' str5, otherwise Province and District.
                    If DataRow_Customer.Item("str4").ToString.Trim <> "" Then
                        grdRow.Cells("ColCity").Value = DataRow_Customer.Item("str4").ToString
                        grdRow.Cells("ColThaidefinition").Value = DataRow_Customer.Item("str5").ToString
                    Else
                        grdRow.Cells("ColThaidefinition").Value = DataRow_Customer.Item("District").ToString
                        grdRow.Cells("ColCity").Value = DataRow_Customer.Item("Province").ToString
                    End If

                    grdRow.Cells("ColMobileTel").Value = DataRow_Customer.Item("Mobile").ToString
                    grdRow.Cells("ColIndex").Value = DataRow_Customer.Item("Customer_Shipping_Index").ToString
                    row += 1
                    grdRow = Nothing

                Next
            Else
                grdCustomer_Shipping.Rows.Clear()
                grdCustomer_Shipping.Refresh()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            DataTable = Nothing
            DataLayerObj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first failure shows its message and returns without saving;
    ''' SaveData runs only when all of them pass.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim intPasswordLength As Integer
            Dim intUserNameLength As Integer

            ' A customer ID is required only when _SaveType is Insert.
            If txtCustomerID.Text.Trim = "" And _SaveType = enuSaveType.Insert Then
                W_Language.W_MSG_Information("กรุณาป้อนรหัสลูกค้า")
                Exit Sub
            End If

            ' Message 19 is shown when no customer type is chosen, and message 20 below when the
            ' name is empty.
            If cboCustomerType.SelectedValue = "" Then
                W_Language.W_MSG_Information_ByIndex(19)
                Exit Sub
            End If

            If cboCustomerType.SelectedValue = "" Or txtName.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(20)
                txtName.Focus()
                Exit Sub
            End If

            ' The district check applies only when either free-text box is empty, that is, when
            ' the combos are the ones filled in; an empty cboCity selection stops with message 22.
            If txtCity.Text = "" Or txtProvince.Text = "" Then
                If cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(22)
                    cboCity.Focus()
                    Exit Sub
                End If

                If cboCity.SelectedValue = "" Then
                    W_Language.W_MSG_Information_ByIndex(23)
                    cboCity.Focus()
                    Exit Sub
                End If
            End If

            ' Login checks run only with the login option on and a user name typed; a blank name
            ' skips them, and SaveUserNameAndPassWD later uses the customer ID.
            If _USE_CUSTOMER_USERPASSWORD Then
                intPasswordLength = 0
                intUserNameLength = 0

                If txtUserName.Text.Trim <> "" Then
                    Dim DataLayerObj_User As New WMS_STD_Master_Datalayer.se_User(WMS_STD_Master_Datalayer.se_User.enuOperation_Type.SearchWithCondition)
                    DataLayerObj_User.CheckUserNameByCustomer(txtUserName.Text.Trim, _Customer_Index)
                    Dim DataTable_User As DataTable = DataLayerObj_User.GetDataTable
                    ' Any row CheckUserNameByCustomer returns for this name and _Customer_Index
                    ' counts as a clash and stops the save.
                    If DataTable_User.Rows.Count > 0 Then
                        W_Language.W_MSG_Information("UserName ซ้ำ")
                        Exit Sub
                    End If

                    intUserNameLength = txtUserName.Text.Length
                    ' "abcd" (4 characters) is refused and "abcde" (5) passes.
                    If intUserNameLength < 5 Then
                        W_Language.W_MSG_Information("ความยาว UserName ต้องมีมากกว่า 5 ตัวอักษร")
                        Exit Sub
                    End If

                    ' A password is checked only when one is typed, and a blank one keeps the
                    ' stored password on an existing login; a typed password must be at least 5
                    ' characters and match the confirmation after trimming.
                    If txtPasswd.Text.Trim <> "" Then
                        intPasswordLength = txtPasswd.Text.Length
                        If intPasswordLength < 5 Then
                            W_Language.W_MSG_Information("ความยาว Password ต้องมีมากกว่า 5 ตัวอักษร")
                            Exit Sub
                        End If
                    End If

                    If txtPasswd.Text.Trim <> "" Then
                        If txtPasswd.Text.Trim <> txtPasswdConfirm.Text.Trim Then
                            W_Language.W_MSG_Information("ข้อมูล Password ไม่ถูกต้อง")
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' The six shipping and receive-location buttons are enabled once SaveData returns
            ' without an exception; if it throws, the Catch shows the message and the buttons stay
            ' as they were.
            SaveData()
            btnDeleteCustomer_Shipp.Enabled = True
            BtnEditCustomer_Shipp.Enabled = True
            btnAddCustomer_Shipp.Enabled = True

            btnAdd_CustomerShipping.Enabled = True
            btnUpdate_CustomerShipping.Enabled = True
            btnDelete_CustomerShipping.Enabled = True
        Catch ex As Exception
            ' Errors rethrown by SaveData and SaveUserNameAndPassWD are shown here with
            ' W_MSG_Error.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
