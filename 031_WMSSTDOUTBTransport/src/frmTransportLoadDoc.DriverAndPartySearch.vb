' Handles the vehicle, driver and party lookups on the transport load document form. Each search
' button opens a modal popup and reads the chosen key after ShowDialog returns. It stores that key
' in a textbox Tag and the readable values in Text. The driver buttons and the vehicle search
' share _TransportManifest_Index: picking a vehicle switches it to that vehicle's open manifest or
' to the temporary one, so drivers added afterwards attach to whichever manifest the vehicle
' chose. After a vehicle pick, calculateValueTruck recomputes weight, volume and document totals
' from the text boxes.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Partial Public Class frmTransportLoadDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds planned and on-truck figures into the sum boxes, then fills the percent-of-limit boxes.
    ''' Example: plan "1,200.5" plus on-truck "300" gives "1,500.5000"; with a limit of "3,000" the
    ''' weight percent becomes "50.00".
    ''' </summary>
    Private Sub calculateValueTruck()
        Try
            ' Commas are stripped before Val because Val stops at the first non-numeric character,
            ' so "1,200" would read as 1.
            txtWeight_Sum.Text = Format((Val(Replace(txtWeight_Plan.Text, ",", "")) + Val(Replace(txtWeight_OnTruck.Text, ",", ""))), "#,##0.0000")
            txtVolume_Sum.Text = Format((Val(Replace(txtVolume_Plan.Text, ",", "")) + Val(Replace(txtVolume_OnTruck.Text, ",", ""))), "#,##0.0000")
            txtSumDoc_Sum.Text = Format((Val(Replace(txtSumDoc_Plan.Text, ",", "")) + Val(Replace(txtSumDoc_OnTruck.Text, ",", ""))), "#,##0")
            ' The percent is written only when both the limit and the sum are non-zero, which
            ' avoids dividing by zero. Otherwise the percent box keeps its previous text.
            If Val(Replace(txtWeight_Limit.Text, ",", "")) <> 0 And Val(Replace(txtWeight_Sum.Text, ",", "")) <> 0 Then
                txtWeight_Percent.Text = Format(Val(Replace(txtWeight_Sum.Text, ",", "")) / Val(Replace(txtWeight_Limit.Text, ",", "")) * 100, "#,##0.00")
            End If
            If Val(Replace(txtVolume_Limit.Text, ",", "")) <> 0 And Val(Replace(txtVolume_Sum.Text, ",", "")) <> 0 Then
                txtVolume_Percent.Text = Format(Val(Replace(txtVolume_Sum.Text, ",", "")) / Val(Replace(txtVolume_Limit.Text, ",", "")) * 100, "#,##0.00")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Adds the driver chosen in the popup as a main driver (isSubDriver False) of the current
    ''' manifest, then reloads the driver combo.
    ''' </summary>
    Private Sub btnSearchDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDriver.Click
        Try
            Dim frm As New WMS_STD_Master.frmDriver_Popup
            frm.isDriverManifest = True
            frm.TransportManifest_Index = _TransportManifest_Index
            frm.ShowDialog()
            ' An empty Driver_Index means the popup closed without a selection, so nothing is
            ' written.
            If frm.Driver_Index <> "" Then

                Dim transM_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.Add)
                transM_Driver.TransportManifest_Index = _TransportManifest_Index
                transM_Driver.Driver_Index = frm.Driver_Index
                transM_Driver.isSubDriver = False
                ' Seq is the combo's item count before the insert, so the new row takes the next
                ' position: with two drivers listed, Seq is 2.
                transM_Driver.Seq = cboDriver.Items.Count
                transM_Driver.Insert()
                getComboDriver()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the main-driver button, but the row is flagged as a sub driver and the truck
    ''' staff combo is reloaded instead.
    ''' </summary>
    Private Sub btnSearchSubDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchTruckStaff.Click
        Try
            Dim frm As New WMS_STD_Master.frmDriver_Popup
            frm.TransportManifest_Index = _TransportManifest_Index
            frm.isDriverManifest = True
            frm.ShowDialog()
            If frm.Driver_Index <> "" Then

                Dim transM_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.Add)
                transM_Driver.TransportManifest_Index = _TransportManifest_Index
                transM_Driver.Driver_Index = frm.Driver_Index
                transM_Driver.isSubDriver = True
                transM_Driver.Seq = cboDriver.Items.Count
                transM_Driver.Insert()
                getComboSubDriver()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected main driver from the current manifest after the user confirms, then
    ''' reloads the combo.
    ''' </summary>
    Private Sub btnDelDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelDriver.Click
        Try
            If cboDriver.SelectedValue Is Nothing Then
                Exit Sub
            End If
            ' The confirmation text comes from message index 100004, and only a Yes answer
            ' deletes.
            If W_Language.W_MSG_Confirm_ByIndex(100004) = Windows.Forms.DialogResult.Yes Then
                Dim transM_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.Delete)
                transM_Driver.TransportManifest_Index = _TransportManifest_Index
                transM_Driver.Driver_Index = cboDriver.SelectedValue.ToString
                transM_Driver.DeleteDriver()
                getComboDriver()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnDelSubDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTruckStaff.Click
        Try
            If cboTruckStaff.SelectedValue Is Nothing Then
                Exit Sub
            End If
            If W_Language.W_MSG_Confirm_ByIndex(100004) = Windows.Forms.DialogResult.Yes Then
                Dim transM_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.Delete)
                transM_Driver.TransportManifest_Index = _TransportManifest_Index
                transM_Driver.Driver_Index = cboTruckStaff.SelectedValue
                transM_Driver.DeleteDriver()
                getComboSubDriver()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Picks a vehicle, copies its id, type, number and limits into the form, and binds the form to
    ''' a manifest for that vehicle. Picking none clears the vehicle fields and zeroes the limits.
    ''' </summary>
    Private Sub btnSeachSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSupplier.Click
        Try
            Dim frm As New frmVehicle_Popup
            frm.ShowDialog()
            If frm.Vehicle_Index <> "" Then
                Dim obj As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Search)
                Dim dtData As New DataTable
                ' The summary query is keyed by the vehicle index, and only its first row is read.
                obj.getTructManifest_Summary(frm.Vehicle_Index, "")
                dtData = obj.DataTable
                txtVehicleID.Text = dtData.Rows(0)("Vehicle_Id").ToString
                txtVehicleID.Tag = dtData.Rows(0)("Vehicle_Index").ToString
                ' If setting the type changes the combo index, cboVehicleType_SelectedIndexChanged
                ' runs and writes the type's limits. The next lines then overwrite them with this
                ' vehicle's own weight and volume.
                cboVehicleType.SelectedValue = dtData.Rows(0)("VehicleType_Index").ToString
                txtVehicleNo.Text = dtData.Rows(0)("Vehicle_No").ToString
                txtWeight_Limit.Text = Format(CDbl(dtData.Rows(0)("Weight_Vehicle").ToString), "#,##0.0000")
                txtVolume_Limit.Text = Format(CDbl(dtData.Rows(0)("Volume_Vehicle").ToString), "#,##0.0000")
                Dim objManifest As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Search)
                ' An existing manifest for this vehicle is reopened with its loaded figures. An
                ' empty result means none exists, so the temporary manifest number is used.
                _TransportManifest_Index = objManifest.chkVehicle_Manifest(dtData.Rows(0)("Vehicle_Index").ToString)
                If _TransportManifest_Index <> "" Then
                    LoadVehicleTransportManifest(_TransportManifest_Index)
                Else
                    ' For a new manifest the on-truck totals start at zero. Any driver rows
                    ' already on the temporary manifest are deleted before the vehicle's own
                    ' employee is inserted as the first main driver.
                    _TransportManifest_Index = tmpTransportManifest_Index
                    txtTransportManifest_No.Text = tmpTransportManifest_No
                    txtWeight_OnTruck.Text = "0.0000"
                    txtVolume_OnTruck.Text = "0.0000"
                    txtSumDoc_OnTruck.Text = "0"
                    Dim transM_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.Add)
                    transM_Driver.TransportManifest_Index = _TransportManifest_Index
                    transM_Driver.DeleteDriver_Manifest()
                    Dim objVehicle As New ms_Vehicle(ms_Vehicle.enuOperation_Type.Search)
                    objVehicle.SearchData_Click("", " and Vehicle_Index = '" + Replace(frm.Vehicle_Index, "'", "''") + "' ")
                    transM_Driver.TransportManifest_Index = _TransportManifest_Index
                    ' Reads the vehicle record again to get its assigned Employee_Index, which
                    ' becomes the default driver.
                    transM_Driver.Driver_Index = objVehicle.GetDataTable.Rows(0)("Employee_Index").ToString()
                    transM_Driver.isSubDriver = False
                    transM_Driver.Seq = cboDriver.Items.Count
                    transM_Driver.Insert()
                    getComboDriver()
                End If
                getComboDriver()
                getComboSubDriver()
            Else
                txtVehicleID.Text = ""
                txtVehicleID.Tag = ""
                txtVehicleNo.Text = ""
                txtWeight_Limit.Text = "0.0000"
                txtVolume_Limit.Text = "0.0000"
            End If
            frm.Close()
            ' Runs on both branches, so sums and percents always match the limits just set or
            ' cleared.
            calculateValueTruck()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads weight and volume limits for the chosen vehicle type. If documents are already
    ''' planned, it re-checks them against the new limits through checkTruckLiimit.
    ''' </summary>
    Private Sub cboVehicleType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVehicleType.SelectedIndexChanged
        Try
            If cboVehicleType.SelectedValue Is Nothing Then
                Exit Sub
            End If
            Dim obj As New ms_VehicleType(ms_VehicleType.enuOperation_Type.Search)
            obj.SearchVehicleType("", "", cboVehicleType.SelectedValue.ToString)
            ' Each returned row overwrites the limits, so with several rows the last one wins.
            For Each row As DataRow In obj.GetDataTable.Rows
                txtWeight_Limit.Text = Format(CDbl(row("Weight").ToString), "#,##0.0000")
                txtVolume_Limit.Text = Format(CDbl(row("Volume").ToString), "#,##0.0000")
            Next
            ' The check runs only when the planned document count is numeric and above zero. Blank
            ' or zero plans skip it.
            If IsNumeric(txtSumDoc_Plan.Text) Then
                If CDbl(txtSumDoc_Plan.Text) > 0 Then
                    checkTruckLiimit()
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets Handled to CurrencyTextBox.CurrencyOnly's result, so a True return discards the typed
    ''' character.
    ''' </summary>
    Private Sub txtWorker_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWorker.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(sender, e.KeyChar, True)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Stores the chosen customer's index in the Tag and its id and name in the text boxes.
    ''' Cancelling clears all three.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim frm As New WMS_STD_Master.frmCustmer_Popup
            frm.ShowDialog()
            If frm.Customer_Index <> "" Then
                txtCustomer_Id.Text = frm.strCustomer_Name_Id
                txtCustomer_Name.Text = frm.customerName
                txtCustomer_Id.Tag = frm.Customer_Index
            Else
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
                txtCustomer_Id.Tag = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the carrier popup leaves the current carrier unchanged. A selection stores the
    ''' index in the Tag, and getCarrier then fills the id and name.
    ''' </summary>
    Private Sub btnCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarrier.Click
        Try
            Dim frm As New WMS_STD_Master.frmCarrier_PopUp
            frm.ShowDialog()
            Dim strTmp As String = ""
            strTmp = frm.Carrier_Index
            If strTmp = "" Then
                Exit Sub
            Else
                If strTmp <> "" Then
                    txtCarrier_ID.Tag = strTmp
                    getCarrier()
                Else
                    txtCarrier_ID.Tag = ""
                    txtCarrier_ID.Text = ""
                    txtCarrier_Name.Text = ""
                End If
            End If
            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Re-reads the carrier by the index held in txtCarrier_ID.Tag and fills the id and
    ''' description. If no row matches, it clears the Tag and both text boxes.
    ''' </summary>
    Private Sub getCarrier()
        Dim obj As New ms_Carrier(ms_Carrier.enuOperation_Type.Search)
        Dim dt As New DataTable
        Try
            obj.getPopup_Carrier("Carrier_Index", txtCarrier_ID.Tag.ToString)
            dt = obj.DataTable
            If dt.Rows.Count > 0 Then
                txtCarrier_ID.Tag = dt.Rows(0)("Carrier_Index").ToString
                txtCarrier_ID.Text = dt.Rows(0)("Carrier_Id").ToString
                txtCarrier_Name.Text = dt.Rows(0)("Description").ToString
            Else
                txtCarrier_ID.Tag = ""
                txtCarrier_ID.Text = ""
                txtCarrier_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the consignee popup filtered by the current customer index and copies the chosen
    ''' consignee into the form, or clears it on cancel.
    ''' </summary>
    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            Dim config As New config_CustomSetting
            ' When the USE_CUSTOMER_CUSTOMERSHIPPING setting is on, a customer must be picked
            ' first. A Tag that is Nothing shows message 8 and stops.
            If config.getConfig_Key_USE("USE_CUSTOMER_CUSTOMERSHIPPING") = True Then
                If txtCustomer_Id.Tag Is Nothing Then
                    W_Language.W_MSG_Information_ByIndex(8)
                    Exit Sub
                End If
            End If

            Dim frm As New WMS_STD_Master.frmConsignee_Popup
            ' Passes the customer index so the popup can limit consignees to that customer.
            frm.Customer_Index = txtCustomer_Id.Tag
            frm.ShowDialog()
            Dim strTmp As String = ""
            strTmp = frm.Consignee_Index
            If strTmp <> "" Then
                txtConsignee_Id.Tag = strTmp
                txtConsignee_Id.Text = frm.Consignee_ID
                txtConsignee_Name.Text = frm.Consignee_Name
            Else
                txtConsignee_Id.Tag = ""
                txtConsignee_Id.Text = ""
                txtConsignee_Name.Text = ""
            End If
            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shipping location popup. When the USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION
    ''' setting is on, a consignee is required and the list is filtered by it.
    ''' </summary>
    Private Sub btnCustomer_Shipping_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer_Shipping_Location.Click
        Try
            Dim strWhere As String = ""
            Dim config As New config_CustomSetting
            If config.getConfig_Key_USE("USE_CUSTOMERSHIPPING_CUSTOMERSHIPPINGLOCATION") = True Then
                If txtConsignee_Id.Text = "" Then
                    W_Language.W_MSG_Information("กรุณาเลือก" & lblConsignee.Text & "ก่อน")
                    Exit Sub
                Else
                    ' Filters the popup on column Str1 equal to the consignee id, with single
                    ' quotes doubled so the id stays inside the SQL string literal.
                    strWhere = " Where Str1 = '" & Replace(txtConsignee_Id.Text, "'", "''") & "'"
                End If
            Else
                strWhere = ""
            End If

            Dim frm As New WMS_STD_Master.frmCus_Ship_Location_Popup
            frm.strAddStrWhere = strWhere
            frm.ShowDialog()
            Dim strTmp As String = ""

            strTmp = frm.Customer_Shipping_Location_Index
            If strTmp = "" Then
                Exit Sub
            Else
                If strTmp <> "" Then
                    txtShipping_Location_ID.Tag = strTmp
                    getCus_Shipping_Location_Index()
                Else
                    txtShipping_Location_ID.Tag = ""
                    txtShipping_Location_ID.Text = ""
                End If

            End If
            ' Keeps Tag and Text consistent: a location without a name is treated as not chosen.
            If txtShipping_Location_ID.Text = "" Then
                txtShipping_Location_ID.Tag = ""
            End If
            frm.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the shipping location by the index in txtShipping_Location_ID.Tag and shows its
    ''' name. If no row matches, both Tag and Text are cleared.
    ''' </summary>
    Private Sub getCus_Shipping_Location_Index()
        Dim strPostcode As String
        Dim obj As New ms_Customer_Shipping_Location(ms_Customer_Shipping_Location.enuOperation_Type.Search)
        Dim dt As New DataTable
        strPostcode = ""
        Try
            obj.getCus_Ship_Locartion_Search("Customer_Shipping_Location_Index", txtShipping_Location_ID.Tag.ToString)
            dt = obj.GetDataTable
            If dt.Rows.Count > 0 Then
                txtShipping_Location_ID.Tag = dt.Rows(0)("Customer_Shipping_Location_Index").ToString
                txtShipping_Location_ID.Text = dt.Rows(0)("Shipping_Location_Name").ToString
                strPostcode = dt.Rows(0)("Postcode").ToString
            Else
                txtShipping_Location_ID.Tag = ""
                txtShipping_Location_ID.Text = ""
                strPostcode = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub
End Class
