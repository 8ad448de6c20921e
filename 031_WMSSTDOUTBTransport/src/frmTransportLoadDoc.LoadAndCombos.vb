' Prepares the transport loading document form from a table of selected documents that the caller
' supplies. On load it binds the lookup combo boxes and hides the weight or volume controls named
' in the field configuration. For a new save type it takes a fresh manifest index. It then copies
' header values from the first row and totals weight, volume and sales-order count over the rows.
' The combo helpers rethrow their errors, so a failure in getComboBox stops the remaining bindings
' and reaches the handler in Load. The driver helpers fill the same two combos either from the
' full driver master or from the drivers on the current manifest.
Imports WMS_STD_Master.W_Language
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Partial Public Class frmTransportLoadDoc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller sets this before the form loads. Load reads it with no null check, so a Nothing
    ''' table raises an exception there, which is caught and shown as an error message.
    ''' </summary>
    Public Property dataTable() As DataTable
        Get
            Return _dataTable
        End Get
        Set(ByVal value As DataTable)
            _dataTable = value
        End Set
    End Property

    ''' <summary>
    ''' When SaveType is 0, Load overwrites any value set here with a fresh system value. The
    ''' manifest driver combos query with whatever value this holds when they run.
    ''' </summary>
    Public Property TransportManifest_Index() As String
        Get
            Return _TransportManifest_Index
        End Get
        Set(ByVal value As String)
            _TransportManifest_Index = value
        End Set
    End Property

    Public Property IsSubManifest() As Integer
        Get
            Return _IsSubManifest
        End Get
        Set(ByVal value As Integer)
            _IsSubManifest = value
        End Set
    End Property

    ''' <summary>
    ''' This is separate from the Process_Id column that Load filters on.
    ''' </summary>
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal value As Integer)
            _Process_Id = value
        End Set
    End Property

    ''' <summary>
    ''' The combos are bound first so that the Route, SubRoute and DistributionCenter values from
    ''' row 0 can be matched against their lists when SelectedValue is assigned.
    ''' </summary>
    Private Sub frmTransportLoadDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            getComboBox()

            config_Transport()

            ' Case 0 draws a new index from the auto-number source. Case 1 keeps the index the
            ' caller assigned, and any other value does the same.
            Select Case SaveType
                Case 0
                    Dim Temp_Doc_No As New Sy_Temp_AutoNumber
                    _TransportManifest_Index = Temp_Doc_No.getSys_Value("TransportManifest_Index")
                    Temp_Doc_No = Nothing
                Case 1
            End Select
            ' The snapshot is taken after the branch, so it holds the final index whichever case
            ' ran.
            tmpTransportManifest_Index = _TransportManifest_Index
            tmpTransportManifest_No = txtTransportManifest_No.Text

            If _dataTable.Rows.Count > 0 Then
                ' The filter drops negative and null weights, because a comparison with null is
                ' false. For weights 10.5, 2 and -1 the sum is 12.5, shown as "12.5000". If no row
                ' passes the filter, Compute returns DBNull and CDbl throws, which ends in the
                ' Catch below.
                txtWeight_Plan.Text = Format(CDbl(_dataTable.Compute("SUM(Weight)", "Weight >= 0")), "#,##0.0000")
                txtVolume_Plan.Text = Format(CDbl(_dataTable.Compute("SUM(Volume)", "Volume >= 0")), "#,##0.0000")
                ' Counts only rows with a non-empty sales order index. For three rows where one
                ' index is '', the result is "2".
                txtSumDoc_Plan.Text = Format(CDbl(_dataTable.Compute("count(SalesOrder_Index)", "SalesOrder_Index <> ''")), "#,##0")

                ' Header values come from the first row only. An empty index leaves the combo on
                ' whatever getComboBox selected.
                If Not (_dataTable.Rows(0).Item("Route_Index").ToString = "") Then
                    cboRoute.SelectedValue = _dataTable.Rows(0).Item("Route_Index").ToString
                End If

                If Not (_dataTable.Rows(0).Item("SubRoute_Index").ToString = "") Then
                    cboSubRoute.SelectedValue = _dataTable.Rows(0).Item("SubRoute_Index").ToString
                End If

                If Not (_dataTable.Rows(0).Item("DistributionCenter_Index").ToString = "") Then
                    cboDistributionCenter.SelectedValue = _dataTable.Rows(0).Item("DistributionCenter_Index").ToString
                End If

                ' Unlike the combos, these fields are copied without an empty check. Tag keeps the
                ' index and Text shows the code.
                txtCustomer_Id.Tag = _dataTable.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = _dataTable.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = _dataTable.Rows(0).Item("Customer_Name").ToString


                txtConsignee_Id.Tag = _dataTable.Rows(0).Item("Customer_Shipping_Index").ToString
                txtConsignee_Id.Text = _dataTable.Rows(0).Item("Customer_Shipping_Id").ToString
                txtConsignee_Name.Text = _dataTable.Rows(0).Item("Company_Name").ToString


                txtShipping_Location_ID.Tag = _dataTable.Rows(0).Item("Customer_Shipping_Location_Index").ToString
                txtShipping_Location_ID.Text = _dataTable.Rows(0).Item("Customer_Shipping_Location_Id").ToString
                txtShipping_Location_Name.Text = _dataTable.Rows(0).Item("Shipping_Location_Name").ToString

                txtCarrier_ID.Tag = _dataTable.Rows(0).Item("Carrier_Index").ToString
                txtCarrier_ID.Text = _dataTable.Rows(0).Item("Carrier_Id").ToString
                txtCarrier_Name.Text = _dataTable.Rows(0).Item("CarrierDES").ToString

                ' An empty worker value is replaced by "0", so the box is never left blank.
                If Not (_dataTable.Rows(0).Item("worker").ToString = "") Then
                    txtWorker.Text = _dataTable.Rows(0).Item("worker").ToString
                Else
                    txtWorker.Text = "0"
                End If

                ' The destination copies the shipping location name, and calculateValueTruck runs
                ' only after every header field has been filled.
                txtTrasport_To.Text = txtShipping_Location_Name.Text
                calculateValueTruck()
            End If

            ' Two or more rows tick multidrop. Nothing in this method clears the box.
            If _dataTable.Rows.Count > 1 Then
                chkMultidrop.Checked = True
            End If

            ' This selects on the rows' Process_Id column, not the form property. A single
            ' matching row is enough to tick the pickup-return box.
            Dim rowItemArray() As DataRow = _dataTable.Select("Process_Id=27")
            If rowItemArray.Length > 0 Then
                chkPickupReturnItem.Checked = True
            End If
        Catch ex As Exception
            ' Any exception here, including one rethrown from the combo helpers, only produces a
            ' message. The form keeps whatever was filled before the failure.
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the document types returned for the given process id. getComboBox passes 24.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim ms_DocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            ms_DocumentType.getDocumentType(Process_Id)
            dtResult = ms_DocumentType.DataTable

            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dtResult
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_DocumentType = Nothing
            dtResult = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Each configuration row whose trimmed Field_Name matches one of the two keys hides that group
    ''' of six controls. A row with any other name changes nothing.
    ''' </summary>
    Private Sub config_Transport()
        Dim x_Limit_TransportManifest As New tb_TransportManifest
        ' This local shadows the form's _dataTable field, so clearing it in Finally leaves the
        ' caller's table untouched.
        Dim _dataTable As New DataTable
        Try
            _dataTable = x_Limit_TransportManifest.getFieldConfig()
            If _dataTable.Rows.Count > 0 Then
                Dim intRow As Integer = 0
                For Each dRow As DataRow In _dataTable.Rows
                    Dim str As String = Trim(CType(dRow("Field_Name"), String)).ToString
                    If str = "USE_VOLUME_TRANSPORT" Then
                        lblSumVolume.Visible = False
                        txtVolume_Limit.Visible = False
                        txtVolume_OnTruck.Visible = False
                        txtVolume_Percent.Visible = False
                        txtVolume_Plan.Visible = False
                        txtVolume_Sum.Visible = False
                    ElseIf str = "USE_WEIGHT_TRANSPORT" Then
                        lbSumWeight.Visible = False
                        txtWeight_Limit.Visible = False
                        txtWeight_OnTruck.Visible = False
                        txtWeight_Percent.Visible = False
                        txtWeight_Plan.Visible = False
                        txtWeight_Sum.Visible = False
                    End If
                    intRow = intRow + 1
                Next
            End If
        Catch ex As Exception
            ' Errors are shown but not rethrown, so Load goes on with the controls still visible.
            W_MSG_Error(ex.Message)
        Finally
            _dataTable = Nothing
            x_Limit_TransportManifest = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the customer fields from the default customer setting only when it returns a row.
    ''' Otherwise the fields keep their values. Errors appear in a plain MessageBox.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim objConfig As New config_CustomSetting
        Dim dtResult As New DataTable
        Try
            objConfig.GetDEFAULT_CUSTOMER_INDEX()
            dtResult = objConfig.DataTable

            If dtResult.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dtResult.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = dtResult.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = dtResult.Rows(0).Item("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dtResult = Nothing
            objConfig = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The calls run in this order. Because each helper rethrows, the first failure leaves the
    ''' later combos unbound.
    ''' </summary>
    Private Sub getComboBox()
        Try
            getDocumentType(24)

            '-- Trip Sequence --
            cboTripSeq.SelectedIndex = 0

            '-- Route --
            getComboRoute()

            '-- Distribution Center --
            getComboDistributionCenter()

            '-- Transport Job Type --
            getComboTransportJobType()

            '-- Container 1 --
            getComboContainer1()

            '-- Container 2 --
            getComboContainer2()

            '-- Handling Type --
            getComBoHandlingType()

            '-- Vehicle Type --
            getComBoVihecleType()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This binds cboDriver to every driver. getComboDriver binds the same combo to the manifest's
    ''' drivers instead, and whichever runs last determines the list.
    ''' </summary>
    Private Sub getDriverMaster()
        Dim ms_Driver As New ms_Driver(ms_Driver.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            ms_Driver.GetAllAsDataTable()
            dtResult = ms_Driver.DataTable

            ' BeginUpdate and EndUpdate wrap the rebinding so the list is redrawn once.
            cboDriver.BeginUpdate()
            With cboDriver
                .DisplayMember = "Driver_Name"
                .ValueMember = "Driver_Index"
                .DataSource = dtResult
            End With
            cboDriver.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ms_Driver = Nothing
            dtResult = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same driver master as getDriverMaster but binds cboTruckStaff. A new ms_Driver
    ''' object is created, so each combo gets its own table.
    ''' </summary>
    Private Sub getSubDriverMaster()
        Dim ms_Driver As New ms_Driver(ms_Driver.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            ms_Driver.GetAllAsDataTable()
            dtResult = ms_Driver.DataTable

            cboTruckStaff.BeginUpdate()
            With cboTruckStaff
                .DisplayMember = "Driver_Name"
                .ValueMember = "Driver_Index"
                .DataSource = dtResult
            End With
            cboTruckStaff.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ms_Driver = Nothing
            dtResult = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The vehicle type list comes from SearchData_Click called with two empty strings, and is
    ''' bound by Description and VehicleType_Index.
    ''' </summary>
    Private Sub getComBoVihecleType()
        Dim ms_VehicleType As New ms_VehicleType(ms_VehicleType.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            ms_VehicleType.SearchData_Click("", "")
            dtResult = ms_VehicleType.DataTable

            cboVehicleType.BeginUpdate()
            With cboVehicleType
                .DisplayMember = "Description"
                .ValueMember = "VehicleType_Index"
                .DataSource = dtResult
            End With
            cboVehicleType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ms_VehicleType = Nothing
            dtResult = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Binds the handling types from tb_HandlingType, showing Description and storing
    ''' HandlingType_Index.
    ''' </summary>
    Private Sub getComBoHandlingType()
        Dim ms_HandlingType As New tb_HandlingType(tb_HandlingType.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            ms_HandlingType.GetAllAsDataTable()
            dtResult = ms_HandlingType.DataTable

            cboHandlingType.BeginUpdate()
            With cboHandlingType
                .DisplayMember = "Description"
                .ValueMember = "HandlingType_Index"
                .DataSource = dtResult
            End With
            cboHandlingType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ms_HandlingType = Nothing
            dtResult = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Queries the drivers attached to _TransportManifest_Index with flag 0. It must run after the
    ''' index is final, or it lists another manifest's drivers.
    ''' </summary>
    Private Sub getComboDriver()
        Dim x_TransportManifest_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            x_TransportManifest_Driver.getTransportManifest_Driver(_TransportManifest_Index, 0)
            dtResult = x_TransportManifest_Driver.DataTable

            cboDriver.BeginUpdate()
            With cboDriver
                .DisplayMember = "Driver_Name"
                .ValueMember = "Driver_Index"
                .DataSource = dtResult
            End With
            cboDriver.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            x_TransportManifest_Driver = Nothing
            dtResult = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same query as getComboDriver with flag 1, bound to cboTruckStaff. Both combos use
    ''' Driver_Name and Driver_Index.
    ''' </summary>
    Private Sub getComboSubDriver()
        Dim x_TransportManifest_Driver As New x_TransportManifest_Driver(x_TransportManifest_Driver.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            x_TransportManifest_Driver.getTransportManifest_Driver(_TransportManifest_Index, 1)
            dtResult = x_TransportManifest_Driver.DataTable

            cboTruckStaff.BeginUpdate()
            With cboTruckStaff
                .DisplayMember = "Driver_Name"
                .ValueMember = "Driver_Index"
                .DataSource = dtResult
            End With
            cboTruckStaff.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            x_TransportManifest_Driver = Nothing
            dtResult = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists every container by Container_No for the second container combo. The value is
    ''' Container_Index.
    ''' </summary>
    Private Sub getComboContainer2()
        Dim ms_Container As New ms_Container(ms_Container.enuOperation_Type.CheckExitsing_Value)
        Dim dtResult As New DataTable
        Try
            ms_Container.GetAllAsDataTable()
            dtResult = ms_Container.DataTable

            cboContainer_Size2.BeginUpdate()
            With cboContainer_Size2
                .DisplayMember = "Container_No"
                .ValueMember = "Container_Index"
                .DataSource = dtResult
            End With
            cboContainer_Size2.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            ms_Container = Nothing
            dtResult = Nothing
        End Try
    End Sub
End Class
