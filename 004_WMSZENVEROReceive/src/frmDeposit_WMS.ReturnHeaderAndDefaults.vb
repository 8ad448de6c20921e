' Loads the header of a return order and the form's default settings into the deposit/receive
' form. Header values come from one order-transaction row and go into text boxes, tags and combo
' boxes, while delivery lines found by sales order number are appended to the item grid. The
' Set... methods read configuration rows or app settings into form-level fields, or set the order
' date, and fall back to fixed values when no row is found. Most helpers build a data-access
' object per call, read its DataTable and drop both in Finally; most rethrow errors, but ViewOnly
' and SetDEFAULT_CUSTOMER_INDEX show a message and Setting_PoBySku returns -10.
Imports WMS_SM_Formula
Imports GarteMex
Imports WMS_SM_VR_WareHouse
Imports CaltaZo
Imports cls = WMS_SM_Formula.W_Module


Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cboNOReceive is bound by getProcess_RefReturn; the PO-related grid columns below are filled
    ''' per row by Setting_PoBySku, and btn_SKU_Popup is locked per row by GetDeliveryReceive.
    ''' </summary>
    Friend WithEvents cboNOReceive As System.Windows.Forms.ComboBox
    Friend WithEvents txtOrderReturn As System.Windows.Forms.TextBox
    Friend WithEvents btn_SKU_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColumnPO_Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PO_Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plan_Qty As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Disables customer search and makes the customer id and name read-only before loading, so the
    ''' header read from the stored order cannot be edited here.
    ''' </summary>
    Private Sub getOrderHeaderReturn(ByVal Order_Index As String)
        Me.btnSeachCustomer.Enabled = False
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Name.ReadOnly = True
        Dim _oData As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim _dsData As New DataTable
        Try
            _oData.getOrderHeaderReturn(Me._order_index)
            _dsData = _oData.DataTable()
            ' Only the first row is used; if there is no row, the fields keep their current
            ' values, but the customer and department lookups after the If still run.
            If _dsData.Rows.Count > 0 Then
                Me.txtOrderReturn.Text = _dsData.Rows(0)("Order_No").ToString
                Me.dtOrderReturn.Value = _dsData.Rows(0)("Order_Date").ToShortDateString
                Me.cboDocOrderReturn.SelectedValue = _dsData.Rows(0)("DocumentType_Index").ToString
                ' The index values go into Tag and the display ids into Text; the customer Tag
                ' must be set before getCustomerContact reads it a few lines below.
                Me.txtCusIDOrderReturn.Tag = _dsData.Rows(0)("Customer_Index").ToString
                Me.txtDeIdOrderReturn.Tag = _dsData.Rows(0)("Department_Index").ToString
                Me.txtConIDOrderReturn.Tag = _dsData.Rows(0)("Consignee_Index").ToString
                Me.txtConIDOrderReturn.Text = _dsData.Rows(0)("Customer_ShippingID").ToString
                Me.txtConNameOrderReturn.Text = _dsData.Rows(0)("Company_Name").ToString
                getCustomerContact(txtCusIDOrderReturn.Tag)
                Me.txtDeIdOrderReturn.Tag = _dsData.Rows(0)("Department_Index").ToString
                Me.txtLot.Text = _dsData.Rows(0)("Lot_No").ToString
                Me.txtOrderReturnTime.Text = _dsData.Rows(0)("Order_Time").ToString
                Me.txtWithReturn.Text = _dsData.Rows(0)("Ref_No1").ToString
                Me.txtCheckOrder.Text = _dsData.Rows(0)("Ref_No2").ToString
                Me.txtWarehouse.Text = _dsData.Rows(0)("Ref_No3").ToString
                Me.txtSaleManager.Text = _dsData.Rows(0)("Ref_No4").ToString
                Me.txtRemarkReturn.Text = _dsData.Rows(0)("Comment").ToString

                'ข้อมูลเสริม
                Me.txtNotruck.Text = _dsData.Rows(0)("Str1").ToString
                Me.txtTypeCon.Text = _dsData.Rows(0)("Str2").ToString
                Me.txtSeal.Text = _dsData.Rows(0)("Str3").ToString
                Me.txtContine.Text = _dsData.Rows(0)("Str4").ToString
                Me.txtSaleName.Text = _dsData.Rows(0)("Str5").ToString
                Me.cboContact_NameReturn.ValueMember = _dsData.Rows(0)("Str8").ToString
                Me.cboContact_NameReturn.Text = _dsData.Rows(0)("Str8").ToString
                Me.txtSaleOrderID.Text = _dsData.Rows(0)("PO_No").ToString
                Me.txtInvoice.Text = _dsData.Rows(0)("Invoice_No").ToString
                Me.txtASN.Text = _dsData.Rows(0)("ASN_No").ToString
                Me.txtChecker.Text = _dsData.Rows(0)("Checker_Name").ToString
                Me.txtApprovede.Text = _dsData.Rows(0)("ApprovedBy_Name").ToString
                Me.txtVessel_Name.Text = _dsData.Rows(0)("Vassel_Name").ToString
                Me.txtFlight_No.Text = _dsData.Rows(0)("Flight_No").ToString
                Me.txtTransport_by.Text = _dsData.Rows(0)("Transport_by").ToString
                Me.txtOrigin_Port.Text = _dsData.Rows(0)("Origin_Port_Id").ToString
                Me.txtDestination_Port.Text = _dsData.Rows(0)("Destination_Port_Id").ToString
                Me.txtOrigin_Country.Text = _dsData.Rows(0)("Origin_Country_Id").ToString
                Me.txtDestination_Country.Text = _dsData.Rows(0)("Destination_Country_Id").ToString
                Me.txtTerminal.Text = _dsData.Rows(0)("Terminal_Id").ToString

                ' A DBNull column gives an empty string from ToString, so a missing departure or
                ' arrival date leaves the picker at its current value instead of failing the date
                ' assignment.
                If _dsData.Rows(0)("Departure_Date").ToString <> "" Then
                    Me.dtpDeparture_Date.Value = _dsData.Rows(0)("Departure_Date").ToShortDateString
                End If
                If _dsData.Rows(0)("Arrival_Date").ToString <> "" Then
                    Me.dtpArrival_Date.Value = _dsData.Rows(0)("Arrival_Date").ToShortDateString
                End If

                Me.txtChecker.Text = _dsData.Rows(0)("Checker_Name").ToString
                Me.txtApprovede.Text = _dsData.Rows(0)("ApprovedBy_Name").ToString

                ' An empty handling type selects the first list entry; otherwise the entry is
                ' chosen by its HandlingType_Index value.
                If _dsData.Rows(0)("HandlingType_Index").ToString = "" Then
                    Me.cboHandling.SelectedIndex = 0
                Else
                    Me.cboHandling.SelectedValue = _dsData.Rows(0)("HandlingType_Index").ToString
                End If
            End If
            getCustomerReturn()
            getDepartmentReturn()
        Catch ex As Exception
            Throw ex
        Finally
            _oData = Nothing
            _dsData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the reference processes of the given process id to cboNOReceive, showing the Thai or
    ''' English description for the current language; for any other language DisplayMember is left
    ''' as it was.
    ''' </summary>
    Private Sub getProcess_RefReturn(ByVal Process_Id As Integer)
        Dim _oData As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH_PROCESS)
        Dim _dsData As New DataTable
        Try
            _oData.getProcess_Reference(Process_Id)
            _dsData = _oData.DataTable
            With Me.cboNOReceive

                Select Case W_Module.WV_Language.Current_Language
                    Case W_Language.enmLanguage.Thai
                        .DisplayMember = "Description_th"
                    Case W_Language.enmLanguage.English
                        .DisplayMember = "Description_en"
                End Select

                .ValueMember = "Ref_Process_Id"
                .DataSource = _dsData
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _oData = Nothing
            _dsData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks up delivery lines by the trimmed sales order number and appends one grid row per line
    ''' without clearing rows already in the grid. With no rows, message 300052 is shown and nothing
    ''' else changes.
    ''' </summary>
    Public Sub GetDeliveryReceive()
        Dim _oData As New OrderTransaction(OrderTransaction.enuOperation_Type.SEARCH)
        Dim _dsData As New DataTable
        Dim iRow As Integer

        Try
            _oData.getDeliveryReceive(Me.txtSaleOrderID.Text.Trim)
            _dsData = _oData.DataTable

            If _dsData.Rows.Count < 1 Then
                W_Language.W_MSG_Information_ByIndex(300052)
            End If
            If _dsData.Rows.Count > 0 Then
                For Each dr As DataRow In _dsData.Rows
                    iRow = Me.grdOrderItem.Rows.Add
                    Me.grdOrderItem.Rows(iRow).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                    Me.grdOrderItem.Rows(iRow).Cells("col_Qty").Value = dr("Qty").ToString
                    Me.grdOrderItem.Rows(iRow).Cells("col_Plot").Value = dr("PLot").ToString
                    Me.grdOrderItem.Rows(iRow).Cells("cbo_Receive_Package").Value = dr("Package_Index").ToString

                    ' The header fields are overwritten on every pass of the loop, so after
                    ' several rows they hold the values of the last row.
                    Me.txtCusIDOrderReturn.Tag = dr("Customer_Index").ToString
                    Me.txtCusIDOrderReturn.Text = dr("Customer_Id").ToString
                    Me.txtCusNameOrderReturn.Text = dr("Customer_Name").ToString
                    Me.txtInvoice.Text = dr("Invoice_No").ToString
                    Me.txtWithReturn.Text = dr("Withdraw_No").ToString
                    Me._SalesOrderIndex = dr("SalesOrder_Index").ToString
                    Me.txtConIDOrderReturn.Tag = dr("Customer_Shipping_Index").ToString
                    Me.txtConNameOrderReturn.Text = dr("Customer_ShippingName").ToString
                    Me.txtConIDOrderReturn.Text = dr("Customer_ShippingID").ToString

                    ' Locks lot, SKU and SKU popup cells so the imported lines keep the SKU and
                    ' lot taken from the delivery.
                    Me.grdOrderItem.Rows(iRow).Cells("col_Plot").ReadOnly = True
                    Me.grdOrderItem.Rows(iRow).Cells("col_SKU_Id").ReadOnly = True
                    Me.grdOrderItem.Rows(iRow).Cells("btn_SKU_Popup").ReadOnly = True
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            _oData = Nothing
            _dsData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form in read-only mode: printing stays available while save, delete, copy and clear
    ''' are disabled.
    ''' </summary>
    Public Sub ViewOnly()
        Try

            Me.btnPrintReport.Enabled = True
            Me.grbPrintReport.Enabled = True
            Me.cboPrint.Enabled = True
            Me.btnSave.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnCopy.Enabled = False
            Me.btnClear.Enabled = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads CUTOFF_TIME_OFFSET as minutes and moves the order date back by that amount; for
    ''' example "30" at 10:15 gives 09:45. An empty setting leaves dtOrder unchanged, and a
    ''' non-numeric value fails the conversion and is rethrown.
    ''' </summary>
    Public Sub SETCUTOFF_TIME_OFFSET()
        Dim _oData As New config_CustomSetting
        Dim _dsData As New DataTable

        Try
            Dim _V_Cutoff_Time As Double = 0.0
            Dim _ValueSetting As String = _oData.GetOther_Where("CUTOFF_TIME_OFFSET", "")
            If _ValueSetting <> "" Then
                _V_Cutoff_Time = _ValueSetting
                Me.dtOrder.Value = Now.AddMinutes((_V_Cutoff_Time * -1))
            End If
        Catch ex As Exception
            Throw ex
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first Config_Value of AUTO_GENTAG as an integer tag mode; with no row the mode is
    ''' NotGen.
    ''' </summary>
    Public Sub SetAUTO_GENTAG()
        Dim _oData As New config_CustomSetting
        Dim _dsData As New DataTable

        Try
            _oData.GetConfig_Value("AUTO_GENTAG", "")
            _dsData = _oData.DataTable
            If _dsData.Rows.Count > 0 Then
                _DEFAULT_AUTO_TAG = CInt(_dsData.Rows(0)("Config_Value").ToString)
            Else
                _DEFAULT_AUTO_TAG = enmGenTag_Type.NotGen
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dsData = Nothing
            _oData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' DEFAULT_QTY comes from the first matching config row, or 0 when there is none.
    ''' </summary>
    Public Sub SetDEFAULT_QTY()
        Dim _oData As New config_CustomSetting
        Dim _dsData As New DataTable

        Try
            _oData.getConfig_Key_DEFUALT("DEFAULT_QTY")
            _dsData = _oData.DataTable
            If _dsData.Rows.Count > 0 Then
                DEFAULT_QTY = _dsData.Rows(0)("Config_Value").ToString
            Else
                DEFAULT_QTY = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dsData = Nothing
            _oData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets the default customer index, id and name only when a row exists; otherwise they keep
    ''' their previous values. Errors are shown in a message box instead of being thrown.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim _oData As New config_CustomSetting
        Dim _dsData As New DataTable

        Try
            _oData.GetDEFAULT_CUSTOMER_INDEX()
            _dsData = _oData.DataTable
            If _dsData.Rows.Count > 0 Then
                CustomerIndex = _dsData.Rows(0)("Customer_Index").ToString
                CustomerID = _dsData.Rows(0)("Customer_Id").ToString
                CustomerName = _dsData.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            _dsData = Nothing
            _oData = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' DEFAULT_ITEMSTATUS comes from the first matching config row, or 1 when there is none.
    ''' </summary>
    Public Sub SetDEFAULT_ITEMSTATUS()
        Dim _oData As New config_CustomSetting
        Dim _dsData As New DataTable

        Try
            _oData.getConfig_Key_DEFUALT("DEFAULT_ITEMSTATUS")
            _dsData = _oData.DataTable
            If _dsData.Rows.Count > 0 Then
                DEFAULT_ITEMSTATUS = _dsData.Rows(0)("Config_Value").ToString
            Else
                DEFAULT_ITEMSTATUS = 1
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dsData = Nothing
            _oData = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds grdSerial to the asset location balance rows of one order.
    ''' </summary>
    Private Sub GetAsset(ByVal pOrder_Index As String)
        Dim _oData As New tb_AssetLocationBalance

        Dim _dtData As DataTable
        Try
            ' The filter is passed as an extra AND clause; single quotes in the index are doubled
            ' so the value stays inside the quoted literal, e.g. O'1 becomes 'O''1'.
            _oData.GetAsset(" AND Order_Index = '" & Replace(pOrder_Index, "'", "''") & "'")

            _dtData = _oData.GetDataTable

            With Me.grdSerial
                .DataSource = _dtData
            End With
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Chooses where the order image path comes from. When the UseLocalPath app setting is 0 the
    ''' path is read from the IMAGE_PATH_ORDER app setting; otherwise it is read from the
    ''' DEFAULT_IMAGE_PATH_ORDER config row, or set to an empty string when that row is missing.
    ''' </summary>
    Public Sub SetImage_Path()
        Dim _oData As New config_CustomSetting
        Dim _dsData As New DataTable
        Dim _Setting_PATH_ImageConfig As New System.Configuration.AppSettingsReader()
        Try
            Dim _V_UserLocalPath As String = CType(_Setting_PATH_ImageConfig.GetValue("UseLocalPath", GetType(System.String)), String)
            If _V_UserLocalPath = 0 Then
                _DEFAULT_ImagePath = CType(_Setting_PATH_ImageConfig.GetValue("IMAGE_PATH_ORDER", GetType(System.String)), String)
            Else
                _oData.GetConfig_Value("DEFAULT_IMAGE_PATH_ORDER", "")
                _dsData = _oData.DataTable
                If _dsData.Rows.Count > 0 Then
                    _DEFAULT_ImagePath = _dsData.Rows(0)("Config_Value").ToString
                Else
                    _DEFAULT_ImagePath = ""
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dsData = Nothing
            _oData = Nothing
        End Try
    End Sub



    ''' <summary>
    ''' Times from midnight to 05:59 count as the previous day: at 03:00 on the 10th the order date
    ''' becomes 03:00 on the 9th, with the time of day unchanged.
    ''' </summary>
    Public Sub SetDate_Time()
        Dim _Date = Date.Now
        If Date.Now.Hour >= 0 And Date.Now.Hour <= 5 Then
            _Date = DateAdd(DateInterval.Day, -1, _Date)
        End If
        Me.dtOrder.Value = _Date

    End Sub

    ''' <summary>
    ''' Binds every handling type to cboType; BeginUpdate and EndUpdate hold back repainting while
    ''' the data source is attached.
    ''' </summary>
    Private Sub getCboHandlingType()
        Dim _V_Default As Integer = 0
        Dim _oData As New tb_HandlingType(tb_HandlingType.enuOperation_Type.SEARCH)
        Dim _dtData As New DataTable
        Try
            _oData.GetAllAsDataTable()
            _dtData = _oData.DataTable

            Me.cboType.BeginUpdate()
            With Me.cboType
                .DisplayMember = "Description"
                .ValueMember = "HandlingType_Index"
                .DataSource = _dtData
            End With
            Me.cboType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            _oData = Nothing
            _dtData = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Opens the PO popup as a modal dialog for the SKU and PO number, then copies its PO number,
    ''' total quantity, weight, volume and PO index into the given grid row; both plan quantity and
    ''' quantity receive the total. The values are copied however the dialog was closed. Returns 1
    ''' on success and -10 on any exception, such as a row number outside the grid.
    ''' </summary>
    Public Function Setting_PoBySku(ByVal sku_index As String, ByVal grdRow As Integer, ByVal PO_No As String) As Integer
        Try
            Dim POList As New frmPo_popup(sku_index, PO_No)


            POList.ShowDialog()

            grdOrderItem.Rows(grdRow).Cells("col_PO_Number").Value = POList.strPo_No
            grdOrderItem.Rows(grdRow).Cells("col_Plan_Qty").Value = POList.dbTotalQty
            grdOrderItem.Rows(grdRow).Cells("col_Qty").Value = POList.dbTotalQty
            grdOrderItem.Rows(grdRow).Cells("col_Weight").Value = POList.dblWeight
            grdOrderItem.Rows(grdRow).Cells("col_Volume").Value = POList.dblVolume
            grdOrderItem.Rows(grdRow).Cells("ColumnPO_Item").Value = POList.strPo_Index
            POList.Close()
            POList.Dispose()
            Return 1

        Catch ex As Exception
            Return -10
        End Try

    End Function

End Class
