' The form fills its lookup combo boxes from master-data list objects, saves the on-screen trip
' header and the sales-order rows in _dataTable as one transport manifest, and reloads a saved
' manifest back into the controls. btnSave_Click copies control values into a
' tb_TransportManifest, builds one tb_TransportManifestItem per row of _dataTable, and passes both
' to ManifestTransaction as an Add or an Update, depending on SaveType. A successful save switches
' SaveType to Edit, so a later save updates the same manifest. LoadVehicleTransportManifest also
' sets SaveType, to Edit or AddNew, from the answer given in checkTruckLiimit. The sub-route list
' depends on the selected route, so getComboRoute fills cboSubRoute once it has bound the routes,
' and the route change event refreshes it after that.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_Formula

Partial Public Class frmTransportLoadDoc
    Inherits System.Windows.Forms.Form

#Region "Combo"

    ''' <summary>
    ''' Binds the container list to cboContainer_Size1, showing Container_No and storing
    ''' Container_Index as the selected value that btnSave_Click later reads.
    ''' </summary>
    Private Sub getComboContainer1()
        Dim oContainer As New ms_Container(ms_Container.enuOperation_Type.GetList)
        Dim dt As New DataTable
        Try
            oContainer.GetAllAsDataTable()
            dt = oContainer.DataTable
            ' BeginUpdate/EndUpdate suspend repainting of the combo while its display, value and
            ' data source are swapped.
            cboContainer_Size1.BeginUpdate()
            With cboContainer_Size1
                .DisplayMember = "Container_No"
                .ValueMember = "Container_Index"
                .DataSource = dt
            End With
            cboContainer_Size1.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the locals only drops these references; the combo still holds the table
            ' through DataSource, so the binding stays intact.
            oContainer = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds transport job types to cboTransportJobType, with Description shown and
    ''' TransportJobType_Index as the value saved on the manifest header.
    ''' </summary>
    Private Sub getComboTransportJobType()
        Dim oTransportJobType As New ms_TransportJobType(ms_TransportJobType.enuOperation_Type.GetList)
        Dim dt As New DataTable
        Try
            oTransportJobType.GetAllAsDataTable()
            dt = oTransportJobType.DataTable
            cboTransportJobType.BeginUpdate()
            With cboTransportJobType
                .DisplayMember = "Description"
                .ValueMember = "TransportJobType_Index"
                .DataSource = dt
            End With
            cboTransportJobType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            oTransportJobType = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds distribution centres to cboDistributionCenter and appends one placeholder entry that
    ''' means no centre was chosen.
    ''' </summary>
    Private Sub getComboDistributionCenter()
        Dim oDistributionCenter As New ms_DistributionCenter(ms_DistributionCenter.enuOperation_Type.GetList)
        Dim dt As New DataTable
        Try
            oDistributionCenter.GetAllAsDataTable("")
            dt = oDistributionCenter.DataTable
            ' The placeholder row is filled by position, so its first column must be
            ' DistributionCenter_Index and its third Description; "-11" is the sentinel that
            ' btnSave_Click rejects when transport to a DC is ticked and otherwise saves as an
            ' empty index.
            Dim row() As String = {"-11", Nothing, "ไม่ระบุ", Nothing}
            dt.Rows.Add(row)

            cboDistributionCenter.BeginUpdate()
            With cboDistributionCenter
                .DisplayMember = "Description"
                .ValueMember = "DistributionCenter_Index"
                .DataSource = dt
            End With
            cboDistributionCenter.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            oDistributionCenter = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds routes to cboRoute and then loads the sub-routes for whichever route is selected after
    ''' binding.
    ''' </summary>
    Private Sub getComboRoute()
        Dim oRoute As New ms_Route(ms_Route.enuOperation_Type.GetList)
        Dim dt As New DataTable
        Try
            oRoute.GetAllAsDataTable()
            dt = oRoute.DataTable
            cboRoute.BeginUpdate()
            With cboRoute
                .DisplayMember = "Description"
                .ValueMember = "Route_Index"
                .DataSource = dt
            End With
            cboRoute.EndUpdate()
            ' With no routes, SelectedValue is Nothing and the ToString call below would throw, so
            ' the sub-route list is left as it is.
            If cboRoute.Items.Count = 0 Then Exit Sub
            getComboSubRoute(cboRoute.SelectedValue.ToString)
        Catch ex As Exception
            Throw ex
        Finally
            oRoute = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads cboSubRoute with only the sub-routes of the route index passed in; it is called from
    ''' getComboRoute and from the route change event.
    ''' </summary>
    Private Sub getComboSubRoute(ByVal vRoute_Index As String)
        Dim SubRoute As New ms_SubRoute(ms_SubRoute.enuOperation_Type.GetList)
        Dim dt As New DataTable
        Try
            SubRoute.GetAllAsDataTable(vRoute_Index)
            dt = SubRoute.DataTable
            cboSubRoute.BeginUpdate()
            With cboSubRoute
                .DisplayMember = "Description"
                .ValueMember = "SubRoute_Index"
                .DataSource = dt
            End With
            cboSubRoute.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            SubRoute = Nothing
            dt = Nothing
        End Try
    End Sub

#End Region

#Region "Event"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the DC choice, assembles the manifest header and its item list from the form and
    ''' _dataTable, then saves through ManifestTransaction; every error ends up in one message box.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Dim DataRow As DataRow
            Dim zProcessCode As Integer

            ' A backhaul trip (transport to DC) needs a real distribution centre, so the "-11"
            ' placeholder stops the save before anything is built.
            If chkTransportToDC.Checked = True Then
                If cboDistributionCenter.SelectedValue = "-11" Then
                    W_Language.W_MSG_Information("กรุณาป้อน : " + lblDistributionCenter.Text)
                    Exit Sub
                End If
            End If

            ' The header is always built with the Insert operation type; whether it is added or
            ' updated is decided later by the ManifestTransaction operation chosen from SaveType.
            Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.Insert)

            ' The same _TransportManifest_Index is written to the header and to every item, which
            ' is what links the items to this manifest.
            oTM.TransportManifest_Index = _TransportManifest_Index
            oTM.TransportManifest_No = txtTransportManifest_No.Text
            ' The date is stored as text in year/month/day order with a 24-hour time.
            oTM.TransportManifest_Date = dtpTransportManifest_Date.Value.ToString("yyyy/MM/dd HH:mm:ss")
            oTM.Trip_Sequence = cboTripSeq.Text
            oTM.Trip_Description = txtTrip_Description.Text
            oTM.IsInternalVehicle = True
            oTM.IsContainerHaulage = chkContainerHaulage.Checked
            oTM.IsMultiDrop = chkMultidrop.Checked
            oTM.IsMilkRun = False
            ' Has_Backhaul follows the same checkbox that makes the distribution centre mandatory
            ' above.
            oTM.Has_Backhaul = chkTransportToDC.Checked
            oTM.Has_PickupReturnItem = chkPickupReturnItem.Checked
            oTM.Vehicle_License_No = txtVehicleNo.Text
            oTM.Tail_License_No = txtlblTailLicense_No.Text
            oTM.Transport_From = txtTransport_From.Text
            oTM.Transport_To = txtTrasport_To.Text
            oTM.Container_No1 = txtContainer_No1.Text
            oTM.Container_No2 = txtContainer_No2.Text
            oTM.ContainerSeal_No1 = txtSeal_No1.Text
            oTM.ContainerSeal_No2 = txtSeal_No2.Text
            oTM.Booking_No = txtTruck_No.Text
            oTM.Comment = txtComment.Text

            ' Each optional combo follows one pattern: the selected value as text, or an empty
            ' string when nothing is selected, so no index field is left Nothing.
            If cboHandlingType.SelectedValue IsNot Nothing Then
                oTM.HandlingType_Index = cboHandlingType.SelectedValue.ToString
            Else : oTM.HandlingType_Index = ""
            End If

            If cboDriver.SelectedValue IsNot Nothing Then
                oTM.Driver_Index = cboDriver.SelectedValue.ToString
            Else : oTM.Driver_Index = ""
            End If

            If cboTruckStaff.SelectedValue IsNot Nothing Then
                oTM.TruckStaff_Index = cboTruckStaff.SelectedValue.ToString
            Else : oTM.TruckStaff_Index = ""
            End If

            If cboHandlingType.SelectedValue IsNot Nothing Then
                oTM.HandlingType_Index = cboHandlingType.SelectedValue.ToString
            Else : oTM.HandlingType_Index = ""
            End If

            ' The vehicle index comes from the Tag of txtVehicleID rather than its text;
            ' LoadVehicleTransportManifest sets both, and clears the Tag to an empty string for a
            ' new trip.
            If txtVehicleID.Tag IsNot Nothing Then
                oTM.Vehicle_Index = txtVehicleID.Tag.ToString
            Else : oTM.Vehicle_Index = ""
            End If

            If cboVehicleType.SelectedValue IsNot Nothing Then
                oTM.VehicleType_Index = cboVehicleType.SelectedValue
            Else : oTM.VehicleType_Index = ""
            End If

            If cboDocumentType.SelectedValue IsNot Nothing Then
                oTM.DocumentType_Index = cboDocumentType.SelectedValue
            Else : oTM.DocumentType_Index = ""
            End If

            If cboTransportJobType.SelectedValue IsNot Nothing Then
                oTM.TransportJobType_Index = cboTransportJobType.SelectedValue.ToString
            Else : oTM.TransportJobType_Index = ""
            End If

            If cboContainer_Size1.SelectedValue IsNot Nothing Then
                oTM.Container_Size_Index1 = cboContainer_Size1.SelectedValue.ToString
            Else : oTM.Container_Size_Index1 = ""
            End If

            If cboContainer_Size2.SelectedValue IsNot Nothing Then
                oTM.Container_Size_Index2 = cboContainer_Size2.SelectedValue.ToString
            Else : oTM.Container_Size_Index2 = ""
            End If

            ' The "-11" placeholder is stored as an empty index, so it never reaches the database
            ' as a centre.
            If cboDistributionCenter.SelectedValue IsNot Nothing Then
                If cboDistributionCenter.SelectedValue = "-11" Then
                    oTM.DistributionCenter_Index = ""
                Else
                    oTM.DistributionCenter_Index = cboDistributionCenter.SelectedValue.ToString
                End If
            Else
                oTM.DistributionCenter_Index = ""
            End If

            If cboRoute.SelectedValue IsNot Nothing Then
                oTM.Route_Index = cboRoute.SelectedValue.ToString
            Else : oTM.Route_Index = ""
            End If

            If cboSubRoute.SelectedValue IsNot Nothing Then
                oTM.SubRoute_Index = cboSubRoute.SelectedValue.ToString
            Else : oTM.SubRoute_Index = ""
            End If

            ' These fields start blank and are replaced below only when the matching text box
            ' carries a Tag.
            oTM.Customer_Receive_Location_Index = ""
            oTM.Customer_Shipping_Index = ""
            oTM.Customer_Shipping_Location_Index = ""
            oTM.Department_Index = ""
            oTM.Carrier_Index = ""


            If txtCustomer_Id.Tag IsNot Nothing Then
                oTM.Customer_Index = txtCustomer_Id.Tag.ToString
            Else : oTM.Customer_Index = ""
            End If

            If txtConsignee_Id.Tag IsNot Nothing Then
                oTM.Customer_Shipping_Index = txtConsignee_Id.Tag
            End If

            If txtShipping_Location_ID.Tag IsNot Nothing Then
                oTM.Customer_Shipping_Location_Index = txtShipping_Location_ID.Tag
            End If

            If txtCarrier_ID.Tag IsNot Nothing Then
                oTM.Carrier_Index = txtCarrier_ID.Tag
            End If

            ' Fuel, gate times and mileage are filled in at later stages of the trip, so a saved
            ' manifest starts with zeros and Nothing here.
            oTM.Trip_Petro_Mile = 0
            oTM.Trip_Petro_Volume = 0
            oTM.Trip_Petro_UnitPrice = 0
            oTM.Trip_Petro_Amount = 0
            oTM.Trip_Gas_Mile = 0
            oTM.Trip_Gas_Volume = 0
            oTM.Trip_Gas_UnitPrice = 0
            oTM.Trip_Gas_Amount = 0

            oTM.Time_OutToPickup = Nothing
            oTM.Time_SourceInGate = Nothing
            oTM.Time_SourceLoadStart = Nothing
            oTM.Time_SourceLoadFinish = Nothing
            oTM.Time_SourceOutGate = Nothing
            oTM.Time_DestinationInGate = Nothing
            oTM.Time_DestinationUnloadStart = Nothing
            oTM.Time_DestinationUnloadFinish = Nothing
            oTM.Time_DestinationOutGate = Nothing
            oTM.Time_ReturnTruckInGate = Nothing
            oTM.Time_ReturnTruckUnloadStart = Nothing
            oTM.Time_ReturnTruckUnloadFinish = Nothing
            oTM.Time_ReturnTruckOutGate = Nothing

            oTM.Mile_OutToPickup = 0
            oTM.Mile_AtSource = 0
            oTM.Mile_AtDestination = 0
            oTM.Mile_Return = 0

            oTM.add_by = ""
            ' Add, update and cancel dates are all stamped with the current time, while the user
            ' and branch fields are left blank or zero.
            oTM.add_date = Now()
            oTM.add_branch = 0
            oTM.update_by = ""
            oTM.update_date = Now()
            oTM.update_branch = 0
            oTM.cancel_by = ""
            oTM.cancel_date = Now()
            oTM.cancel_branch = 0
            oTM.Str1 = ""
            oTM.Str2 = ""
            oTM.Str3 = ""
            oTM.Str4 = ""
            oTM.Str5 = ""
            oTM.Str6 = ""
            oTM.Str7 = ""
            oTM.Str8 = ""
            oTM.Str9 = ""
            oTM.Str10 = ""

            oTM.Worker = txtWorker.Text

            ' The header status is 3 when the USE_TRANSPORT_LOADING_CONFIRM setting is on and 6
            ' when it is off.
            Dim objconfig As New config_CustomSetting
            If objconfig.getConfig_Key_USE("USE_TRANSPORT_LOADING_CONFIRM") = True Then
                oTM.Status = 3
            Else
                oTM.Status = 6
            End If

            ' If no row in _dataTable has Process_Id 10, status 6 is forced whatever the setting
            ' says. For example, with the setting on and every row at Process_Id 20, or with an
            ' empty table, the manifest is saved at 6 rather than 3.
            Dim row() As DataRow = _dataTable.Select("Process_Id=10")
            If row.Length = 0 Then
                oTM.Status = 6
            End If
            oTM.IsSubManifest = _IsSubManifest
            Dim TMIList As New List(Of WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifestItem)
            ' Each row of _dataTable becomes one manifest item; the list is built in full before
            ' anything is saved.
            For Each DataRow In _dataTable.Rows
                Dim oTMI As New tb_TransportManifestItem(tb_TransportManifestItem.enuOperation_Type.Insert)
                Dim oSOT As New tb_SalesOrderTrip(tb_SalesOrderTrip.enuOperation_Type.Insert)


                oTMI.TransportManifest_Index = _TransportManifest_Index

                ' When the new item has no index yet, one is drawn from the system auto-number
                ' keyed "TransportManifestItem_Index", so every item gets its own key before the
                ' transaction runs.
                If oTMI.TransportManifestItem_Index = "" Then
                    Dim oAutoNumber As New Sy_AutoNumber
                    oTMI.TransportManifestItem_Index = oAutoNumber.getSys_Value("TransportManifestItem_Index")
                    oAutoNumber = Nothing
                End If

                ' This default of 10 is replaced further down by the Process_Id taken from the
                ' row.
                oTMI.Process_Id = 10

                ' Shipped figures come from the sales-order row: Str1 supplies the invoice number,
                ' SalesOrder_No the DO number, and Qty, Weight, Volume and Amount the shipped
                ' quantities and value.
                oTMI.SalesOrder_Index = DataRow("SalesOrder_Index").ToString
                oTMI.Withdraw_Index = ""
                oTMI.Order_Index = ""
                oTMI.Invoice_No = DataRow("Str1").ToString
                oTMI.DO_No = DataRow("SalesOrder_No").ToString
                oTMI.Qty_Shipped = DataRow("Qty").ToString
                oTMI.Weight_Shipped = DataRow("Weight")
                oTMI.Volume_Shipped = DataRow("Volume")
                oTMI.Pallet_Shipped = 0
                oTMI.Value_Shipped = DataRow("Amount")

                ' Delivered, returned, lost, damaged and reship figures all start at zero, because
                ' they are only known after delivery.
                oTMI.Qty_Delivered = 0
                oTMI.Weight_Delivered = 0
                oTMI.Volume_Delivered = 0
                oTMI.Pallet_Delivered = 0
                oTMI.Value_Delivered = 0
                oTMI.Qty_Returned = 0
                oTMI.Weight_Returned = 0
                oTMI.Volume_Returned = 0
                oTMI.Pallet_Returned = 0
                oTMI.Value_Returned = 0
                oTMI.Qty_Lost = 0
                oTMI.Weight_Lost = 0
                oTMI.Volume_Lost = 0
                oTMI.Pallet_Lost = 0
                oTMI.Value_Lost = 0
                oTMI.Qty_Damaged = 0
                oTMI.Weight_Damaged = 0
                oTMI.Volume_Damaged = 0
                oTMI.Pallet_Damaged = 0
                oTMI.Value_Damaged = 0
                oTMI.Qty_NeedReShipped = 0
                oTMI.Weight_NeedReShipped = 0
                oTMI.Volume_NeedReShipped = 0
                oTMI.Pallet_NeedReShipped = 0
                oTMI.Value_NeedReShipped = 0
                oTMI.JobProblem_Index = ""
                oTMI.JobProblem_Desc = ""
                oTMI.ResponsibleParty_Index = ""
                oTMI.JobSolution_Index = ""
                oTMI.JobSolution_Desc = ""
                oTMI.Comment = DataRow("Remark").ToString

                oTMI.Customer_Index = DataRow("Customer_Index").ToString

                oTMI.Customer_Receive_Location_Index = DataRow("Customer_Receive_Location_Index").ToString
                oTMI.Customer_Shipping_Index = DataRow("Customer_Shipping_Index").ToString
                oTMI.Customer_Shipping_Location_Index = DataRow("Customer_Shipping_Location_Index").ToString
                oTMI.Department_Index = DataRow("Department_Index").ToString
                oTMI.Appointment_Date = Now()
                oTMI.Appointment_Time = ""
                oTMI.DocumentReturn_Method_Index = ""
                oTMI.Time_ExpectedDocPickup = Nothing
                oTMI.Time_ExpectedDeliveryToDestination = Nothing
                oTMI.Time_ExpectedReturnPickup = Nothing
                oTMI.Time_DocIssued = Nothing
                oTMI.Time_DocPickup = Nothing
                oTMI.Time_ExpectedDocReturnToOwner = Nothing
                oTMI.Time_DocTripConfirmed = Nothing
                oTMI.Time_DeliveryToDestination = Nothing
                oTMI.Time_ReturnPickup = Nothing
                oTMI.Time_DocReturnedToDC = Nothing
                oTMI.Time_DocReturnedToSource = Nothing
                oTMI.Time_DocReturnedToOwner = Nothing
                oTMI.Time_DocConfirmedByOwner = Nothing
                oTMI.Time_NextDeliveryToDestination = Nothing
                oTMI.Time_NextReturnPickup = Nothing
                oTMI.Mile_AtDestination = 0
                oTMI.Ref_No1 = ""
                oTMI.Ref_No2 = ""
                oTMI.Ref_No3 = ""
                oTMI.Ref_No4 = ""
                oTMI.Ref_No5 = ""
                oTMI.Flo1 = 0
                oTMI.Flo2 = 0
                oTMI.Flo3 = 0
                oTMI.Flo4 = 0
                oTMI.Flo5 = 0
                oTMI.Flo6 = 0
                oTMI.Flo7 = 0
                oTMI.Flo8 = 0
                oTMI.Flo9 = 0
                oTMI.Flo10 = 0
                oTMI.Str1 = ""
                oTMI.Str2 = ""
                oTMI.Str3 = ""
                oTMI.Str4 = ""
                oTMI.Str5 = ""
                oTMI.Str6 = ""
                oTMI.Str7 = ""
                oTMI.Str8 = ""
                oTMI.Str9 = ""
                oTMI.Str10 = ""
                oTMI.add_by = ""
                oTMI.add_date = Now()
                oTMI.add_branch = 0
                oTMI.update_by = ""
                oTMI.update_date = Now()
                oTMI.update_branch = 0
                oTMI.cancel_by = ""
                oTMI.cancel_date = ""
                oTMI.cancel_branch = 0
                ' A new item always starts at status 1, whatever status the header gets.
                oTMI.Status = 1

                oTMI.Time_ExpectedDeliveryToDestination_Remark = DataRow("Time_ExpectedDeliveryToDestination_Remark").ToString

                ' The row's own Process_Id and transport paid/charged flags replace the defaults
                ' set above.
                oTMI.Process_Id = DataRow("Process_Id").ToString
                oTMI.IsTransportPaid = DataRow("IsTransportPaid").ToString
                oTMI.IsTransportCharged = DataRow("IsTransportCharged").ToString

                ' The process id is converted to an integer to decide the direction: 10 gives
                ' IsSendOrPickup 1 and any other code gives 2. For example, a row with Process_Id
                ' 10 becomes 1, and one with 20 becomes 2.
                zProcessCode = oTMI.Process_Id
                Select Case zProcessCode
                    Case 10
                        oTMI.IsSendOrPickup = 1
                    Case Else
                        oTMI.IsSendOrPickup = 2
                End Select

                TMIList.Add(oTMI)
            Next

            ' An empty result means the save failed; ManifestTransaction returns a non-empty
            ' string on success.
            Dim strResult As String = ""
            ' AddNew inserts the header and items, and Edit updates them; any other SaveType
            ' leaves the result empty, which shows the failure message.
            Select Case SaveType
                Case enumTripAction.AddNew
                    Dim oManifestTransaction As New ManifestTransaction(ManifestTransaction.enuOperation_Type.Add, oTM, TMIList)
                    strResult = oManifestTransaction.SaveData
                    ' The manifest number is read back after saving, so the text box shows the
                    ' number held by the transaction object.
                    txtTransportManifest_No.Text = oManifestTransaction.TransportManifest_No

                Case enumTripAction.Edit
                    Dim oManifestTransaction As New ManifestTransaction(ManifestTransaction.enuOperation_Type.Update, oTM, TMIList)
                    strResult = oManifestTransaction.SaveData()
                    txtTransportManifest_No.Text = oManifestTransaction.TransportManifest_No
            End Select


            ' On success the form moves to Edit mode with Status 1 and disables Save, so the same
            ' click sequence cannot insert the trip a second time.
            If strResult <> "" Then
                W_Language.W_MSG_Information_ByIndex(1)
                SaveType = enumTripAction.Edit
                Status = 1
                btnSave.Enabled = False
            Else : W_Language.W_MSG_Information_ByIndex(2)
                Exit Sub
            End If

        Catch ex As Exception
            ' Exceptions from building or saving, including failed conversions of row values, are
            ' shown as a message and the form stays open.
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each route change reloads the sub-routes; if no route is selected, ToString throws and the
    ''' error is shown as a message.
    ''' </summary>
    Private Sub cboRoute_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoute.SelectedIndexChanged
        Try
            getComboSubRoute(cboRoute.SelectedValue.ToString)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the manifest summary and, when the user confirms through checkTruckLiimit, fills the
    ''' form from it and switches to Edit; if the user declines, the form is reset to a new trip
    ''' with the temporary number.
    ''' </summary>
    Private Sub LoadVehicleTransportManifest(ByVal TransportManifest_Index As String)
        Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.GetDetail)

        Try
            Dim dt As DataTable
            dt = New DataTable
            Dim StrCriteria As String
            ' The criteria filter on the field _TransportManifest_Index, with each single quote
            ' doubled so the value stays inside its SQL string literal.
            StrCriteria = " AND TransportManifest_Index='" & Replace(_TransportManifest_Index, "'", "''") & "'"
            oTM.getTransportManifest_Summary(StrCriteria, "", 0)
            dt = oTM.DataTable

            ' With no matching summary row the loop body never runs, so the controls and SaveType
            ' keep whatever they held before.
            For Each DataRow As DataRow In dt.Rows()
                ' checkTruckLiimit shows a confirmation dialog, so the user's answer picks which
                ' branch runs for each row.
                If checkTruckLiimit() = True Then
                    ' Weight and volume are shown with four decimals and thousands separators, and
                    ' the bill count as a whole number; for example, 1234.5 shows as "1,234.5000".
                    txtWeight_OnTruck.Text = Format(CDbl(DataRow("Weight").ToString), "#,##0.0000")
                    txtVolume_OnTruck.Text = Format(CDbl(DataRow("Volume").ToString), "#,##0.0000")
                    txtSumDoc_OnTruck.Text = Format(CDbl(DataRow("Bill_Sum").ToString), "#,##0")
                    txtTransportManifest_No.Text = DataRow("TransportManifest_No").ToString
                    txtVehicleID.Text = DataRow("Vehicle_Id").ToString
                    txtVehicleID.Tag = DataRow("Vehicle_Index").ToString
                    txtVehicleNo.Text = DataRow("Vehicle_License_No").ToString

                    cboDriver.SelectedValue = DataRow("Driver_Index").ToString
                    cboTruckStaff.SelectedValue = DataRow("TruckStaff_Index").ToString

                    cboTripSeq.Text = DataRow("Trip_Sequence").ToString
                    dtpTransportManifest_Date.Value = CDate(DataRow("TransportManifest_Date"))
                    cboVehicleType.SelectedValue = DataRow("VehicleType_Index").ToString
                    txtlblTailLicense_No.Text = DataRow("Tail_License_No").ToString
                    cboRoute.SelectedValue = DataRow("Route_Index").ToString
                    cboSubRoute.SelectedValue = DataRow("SubRoute_Index").ToString
                    cboDistributionCenter.SelectedValue = DataRow("DistributionCenter_Index").ToString
                    cboTransportJobType.SelectedValue = DataRow("TransportJobType_Index").ToString
                    ' The checkbox states are set from the row's text, such as "True" or "False",
                    ' by implicit conversion to Boolean.
                    chkMultidrop.Checked = DataRow("IsMultiDrop").ToString
                    chkPickupReturnItem.Checked = DataRow("Has_PickupReturnItem").ToString
                    chkContainerHaulage.Checked = DataRow("IsContainerHaulage").ToString
                    chkTransportToDC.Checked = DataRow("Has_Backhaul").ToString
                    txtTrip_Description.Text = DataRow("Trip_Description").ToString
                    txtContainer_No1.Text = DataRow("Container_No1").ToString
                    cboContainer_Size1.SelectedValue = DataRow("Container_Size_Index1").ToString
                    txtSeal_No1.Text = DataRow("ContainerSeal_No1").ToString
                    txtContainer_No2.Text = DataRow("Container_No2").ToString
                    cboContainer_Size2.SelectedValue = DataRow("Container_Size_Index2").ToString
                    txtSeal_No2.Text = DataRow("ContainerSeal_No2").ToString
                    txtComment.Text = DataRow("Comment").ToString
                    txtCustomer_Id.Text = DataRow("Customer_Id").ToString
                    txtCustomer_Id.Tag = DataRow("Customer_Index").ToString
                    txtCustomer_Name.Text = DataRow("Customer_Name").ToString
                    txtTransport_From.Text = DataRow("Transport_From").ToString
                    txtTrasport_To.Text = DataRow("Transport_To").ToString
                    txtTruck_No.Text = DataRow("Booking_No").ToString
                    cboHandlingType.SelectedValue = DataRow("HandlingType_Index").ToString
                    txtWorker.Text = DataRow("Worker").ToString
                    SaveType = enumTripAction.Edit
                Else
                    ' Declining goes back to the temporary manifest index and number, clears the
                    ' vehicle, and zeroes the limits and on-truck totals, so the next save adds a
                    ' new manifest.
                    _TransportManifest_Index = tmpTransportManifest_Index
                    txtTransportManifest_No.Text = tmpTransportManifest_No
                    txtVehicleID.Text = ""
                    txtVehicleID.Tag = ""
                    txtVehicleNo.Text = ""
                    txtWeight_Limit.Text = "0.0000"
                    txtVolume_Limit.Text = "0.0000"
                    txtWeight_OnTruck.Text = "0.0000"
                    txtVolume_OnTruck.Text = "0.0000"
                    txtSumDoc_OnTruck.Text = "0"
                    SaveType = enumTripAction.AddNew
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Compares on-truck plus planned weight and volume with the truck limits, but the value it
    ''' returns is decided by the confirmation dialog at the end. For example, on-truck 2.5 plus
    ''' planned 1.0 against a limit of 3.0 sets True, and the user's answer then replaces that
    ''' value.
    ''' </summary>
    Private Function checkTruckLiimit() As Boolean
        Try
            checkTruckLiimit = False
            If Val(txtWeight_OnTruck.Text) + Val(txtWeight_Plan.Text) > Val(txtWeight_Limit.Text) Then
                checkTruckLiimit = True
            End If
            If Val(txtVolume_OnTruck.Text) + Val(txtVolume_Plan.Text) > Val(txtVolume_Limit.Text) Then
                checkTruckLiimit = True
            End If

            ' Only the dialog answer counts: Yes returns True and any other answer returns False,
            ' whatever the limit checks found.
            If W_Language.W_MSG_Confirm_ByIndex("100034") = Windows.Forms.DialogResult.Yes Then
                checkTruckLiimit = True
            Else : checkTruckLiimit = False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
