' Event handlers for the customer detail form that manage its receive-location, shipping and login
' tabs. Add and edit actions open a child dialog with a save type (0 for new, 1 for edit) and the
' current `_Customer_Index`, then reload the matching grid after the modal dialog closes. Deletes
' read the row key from the grid's index column, ask for confirmation and then refresh. Three
' setup routines read configuration flags and remove a tab page when its feature is off. A helper
' hashes a password to an MD5 hex string.
Imports WMS_STD_Master_Datalayer
Partial Public Class frmCustomer_Des
    Inherits System.Windows.Forms.Form

#Region "Save Package /Update "
    ''' <summary>
    ''' Handles the add button for receive locations. The customer name passed on is title and name
    ''' joined with no separator: "Mr." plus "Smith" gives "Mr.Smith". The name and ID are also
    ''' cached in `_CustomerName` and `_CustomerID`.
    ''' </summary>
    Private Sub btnSave_Package_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCustomer_Shipp.Click
        Try
            Dim oCustomer_Receive_Location As New frmCustomer_Receive_Location
            oCustomer_Receive_Location.Customer_Index = _Customer_Index
            Dim name As String = txtName.Text
            Dim title As String = cboTitle.Text
            _CustomerName = title & name
            _CustomerID = txtCustomerID.Text
            oCustomer_Receive_Location.CustomerID = _CustomerID
            oCustomer_Receive_Location.CustomerName = _CustomerName
            ' Save type 0 opens the child form as a new entry. `BtnUpdate_Click` passes 1 for
            ' editing an existing row.
            oCustomer_Receive_Location.SaveType = 0
            oCustomer_Receive_Location.ShowDialog()
            ' `ShowDialog` is modal, so this reload runs only after the child form closes and
            ' picks up whatever it saved.
            ShowCustomer_Receive_Location()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCustomer_Shipp.Click
        Try
            ' An empty grid has no current row, so reading the key below would fail. The handler
            ' returns early instead.
            If grdCustomer.RowCount <= 0 Then
                Exit Sub
            End If
            Dim oMs_Customer_Receive_Location = New ms_Customer_Receive_Location(ms_Customer_Receive_Location.enuOperation_Type.Delete)
            Dim Customer_Receive_Location_Index As String
            ' The key comes from the hidden "ColumnIndex" cell of the current row, not the
            ' selected rows, so only one location is deleted per click.
            Customer_Receive_Location_Index = grdCustomer.Rows(grdCustomer.CurrentRow.Index).Cells("ColumnIndex").Value.ToString
            ' Nothing is deleted or refreshed unless the user answers Yes to the confirmation
            ' message.
            If W_MSG_Confirm_ByIndex(100002) = Windows.Forms.DialogResult.Yes Then
                oMs_Customer_Receive_Location.Delete_Master(Customer_Receive_Location_Index)
                ShowCustomer_Receive_Location()
                GC.Collect()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub cboNational_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        Try
            ' Only the exact trimmed text "THAILAND" shows the province and city lists. Any other
            ' country, including an empty one, switches to free-text boxes.
            If cboCountry.Text.ToString().Trim() = "THAILAND" Then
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

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditCustomer_Shipp.Click
        Try
            ' This guard also covers the grid double-click, which calls this handler directly.
            If Not grdCustomer.RowCount > 0 Then
                Exit Sub
            End If

            Dim oCustomer_Receive_Location As New frmCustomer_Receive_Location
            oCustomer_Receive_Location.SaveType = 1
            Dim Customer_Index_Tmp As String = _Customer_Index
            ' Editing passes both the customer key and the selected location key so the child form
            ' can load the existing record.
            Dim Customer_Receive_Location_Index_Tmp As String = grdCustomer.Rows(grdCustomer.CurrentRow.Index).Cells("ColumnIndex").Value.ToString()
            oCustomer_Receive_Location.Customer_Index = Customer_Index_Tmp
            oCustomer_Receive_Location.Customer_Receive_Location_Index = Customer_Receive_Location_Index_Tmp
            oCustomer_Receive_Location.ShowDialog()
            ShowCustomer_Receive_Location()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the city list with the districts of the chosen province. `District` is shown and
    ''' `District_Index` is the bound value. When the search returns no rows, the list is cleared so
    ''' districts of the previous province do not remain.
    ''' </summary>
    Private Sub cboProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProvince.SelectedIndexChanged
        Dim oDistrict As New ms_District(ms_District.enuOperation_Type.SearchData_Click)
        Dim oData As DataRow
        Dim oDaTable As New DataTable
        Dim Province_Index As String = cboProvince.SelectedValue.ToString
        Try

            oDistrict.SearchData_Click("", Province_Index)
            oDaTable = oDistrict.DataTable
            If oDaTable.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each oData In oDaTable.Rows
                    cboCity.DataSource = oDaTable
                    cboCity.DisplayMember = "District"
                    cboCity.ValueMember = "District_Index"
                    i += 1
                Next
            Else
                cboCity.DataSource = Nothing
            End If
        Catch ex As Exception
            ' Errors here are rethrown rather than shown, unlike the button handlers.
            Throw ex
        Finally
            oDaTable = Nothing
            oDistrict = Nothing

        End Try
    End Sub

#End Region

    Private Sub btnAdd_CustomerShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_CustomerShipping.Click
        Try
            ' An empty `_Customer_Index` means the customer has not been saved yet. The shipping
            ' form needs that key, so an error message is shown and no dialog opens.
            If _Customer_Index = "" Then
                W_MSG_Error("กรุณาบันทึกข้อมูล ลูกค้าก่อน")
                Exit Sub
            End If
            Dim oForm_Cust_Shipping As New frmCustomer_Shipping_Des
            oForm_Cust_Shipping.Customer_Index = _Customer_Index
            ' The key is set on both properties of the shipping form, `Customer_Index` and
            ' `CustomerIndex`.
            oForm_Cust_Shipping.CustomerIndex = _Customer_Index
            Dim name As String = txtName.Text
            Dim title As String = cboTitle.Text
            _CustomerName = title & name
            _CustomerID = txtCustomerID.Text
            oForm_Cust_Shipping.SaveType = 0
            oForm_Cust_Shipping.ShowDialog()
            ShowCustomer_Shipping()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdate_CustomerShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate_CustomerShipping.Click
        Try
            If Not grdCustomer_Shipping.Rows.Count > 0 Then
                Exit Sub
            End If
            ' Shares the edit path with the grid double-click. `EditCustomer_Shipping` rethrows,
            ' so its errors surface in this handler's message box.
            EditCustomer_Shipping()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_CustomerShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete_CustomerShipping.Click
        Try
            If grdCustomer_Shipping.Rows.Count <= 0 Then
                Exit Sub
            End If
            If W_MSG_Confirm_ByIndex(100001) = Windows.Forms.DialogResult.Yes Then
                Dim Customer_Shipping = New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.Delete)
                ' The record key is the "ColIndex" cell of the current row, passed to the shipping
                ' data layer's delete.
                Customer_Shipping.Delete_Master(grdCustomer_Shipping.Rows(grdCustomer_Shipping.CurrentRow.Index).Cells("ColIndex").Value)
                ShowCustomer_Shipping()
            End If
            ' Selection is cleared whether or not the user confirmed the delete.
            grdCustomer_Shipping.ClearSelection()
        Catch ex As Exception
            W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Reads the "USE_CUSTOMER_RECEIVE_LOCATION" configuration flag into
    ''' `_USE_CUSTOMER_RECEIVE_LOCATION`. When the flag is false, the receive-location tab page is
    ''' removed. This method never adds the tab back, so a later true value leaves it hidden.
    ''' </summary>
    Sub USE_CUSTOMER_RECEIVE_LOCATION()
        Dim oconfig_CustomSetting As New WMS_STD_Formula.config_CustomSetting
        Dim oDatatable As New DataTable
        Dim oDataRow As DataRow
        Try
            Dim iExists As Boolean = oconfig_CustomSetting.getConfig_Key_USE("USE_CUSTOMER_RECEIVE_LOCATION")
            If iExists Then
                _USE_CUSTOMER_RECEIVE_LOCATION = True
            Else
                _USE_CUSTOMER_RECEIVE_LOCATION = False
                tabCustomer_Info.TabPages.Remove(tabCustomer_Receive_Location)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            oDatatable = Nothing
            oconfig_CustomSetting = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for the customer shipping tab, driven by "USE_CUSTOMER_CUSTOMERSHIPPING".
    ''' </summary>
    Sub USE_CUSTOMER_CUSTOMERSHIPPING()
        Dim oconfig_CustomSetting As New WMS_STD_Formula.config_CustomSetting
        Dim oDatatable As New DataTable
        Dim oDataRow As DataRow
        Try
            Dim iExists As Boolean = oconfig_CustomSetting.getConfig_Key_USE("USE_CUSTOMER_CUSTOMERSHIPPING")
            If iExists Then
                _USE_CUSTOMER_CUSTOMERSHIPPING = True
            Else
                _USE_CUSTOMER_CUSTOMERSHIPPING = False
                tabCustomer_Info.TabPages.Remove(tabCustomer_Shipping)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            oDatatable = Nothing
            oconfig_CustomSetting = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the online-login tab, driven by "USE_CUSTOMER_USERPASSWORD".
    ''' </summary>
    Sub USE_CUSTOMER_USERPASSWORD()
        Dim oconfig_CustomSetting As New WMS_STD_Formula.config_CustomSetting
        Dim oDatatable As New DataTable
        Dim oDataRow As DataRow
        Try
            Dim iExists As Boolean = oconfig_CustomSetting.getConfig_Key_USE("USE_CUSTOMER_USERPASSWORD")
            If iExists Then
                _USE_CUSTOMER_USERPASSWORD = True
            Else
                _USE_CUSTOMER_USERPASSWORD = False
                tabCustomer_Info.TabPages.Remove(tabUserOnline)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            oDatatable = Nothing
            oconfig_CustomSetting = Nothing
        End Try
    End Sub
    Private Sub grdCustomer_Shipping_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCustomer_Shipping.CellDoubleClick
        ' A double-click on a header cell or an empty grid gives no current row, so there is
        ' nothing to edit.
        If grdCustomer_Shipping.CurrentRow Is Nothing Then
            Exit Sub
        End If
        EditCustomer_Shipping()
    End Sub
    ''' <summary>
    ''' Opens the shipping form in edit mode (save type 1) for the current row's "ColIndex" key,
    ''' then reloads the shipping grid once the dialog closes.
    ''' </summary>
    Private Sub EditCustomer_Shipping()
        Try
            Dim oform As New frmCustomer_Shipping_Des
            oform.Customer_Index = _Customer_Index
            oform.SaveType = 1
            oform._Customer_Shipping_Index = grdCustomer_Shipping.Rows(grdCustomer_Shipping.CurrentRow.Index).Cells("ColIndex").Value
            oform.ShowDialog()
            ShowCustomer_Shipping()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Encodes the input with the class-level `Encoder`, hashes it with `MD5Hasher`, and formats
    ''' the 16 hash bytes as hex. `BitConverter` yields pairs like "3F-A2-..." and removing the
    ''' dashes leaves a 32-character uppercase hex string. `EncStringBytes` is a shared field
    ''' overwritten on each call.
    ''' </summary>
    Private Function setPassWD_To_MD5(ByVal EncString As String) As String
        Dim StringPassword As String
        Try
            Dim Rng As New Random
            Dim RandomString As String = ""
            EncStringBytes = Encoder.GetBytes(EncString & RandomString)
            EncStringBytes = MD5Hasher.ComputeHash(EncStringBytes)
            StringPassword = BitConverter.ToString(EncStringBytes)
            StringPassword = StringPassword.Replace("-", Nothing)
            Return StringPassword

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub txtPasswdConfirm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPasswdConfirm.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            setPassWD_To_MD5(txtPasswd.Text.Trim())
        End If
    End Sub

    ''' <summary>
    ''' Fills both the password and confirmation boxes with the same default value, so the two boxes
    ''' match after a reset.
    ''' </summary>
    Private Sub btnResetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPassword.Click
        Try
            txtPasswd.Text = "123456"
            txtPasswdConfirm.Text = "123456"
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reuses the edit button's handler, so double-clicking a location row opens it for editing
    ''' under the same empty-grid guard.
    ''' </summary>
    Private Sub grdCustomer_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCustomer.CellDoubleClick
        BtnUpdate_Click(sender, e)
    End Sub
End Class
