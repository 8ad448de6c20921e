' Partial form logic that prepares an order entry screen for either a new or an existing document.
' On Load it switches captions, removes a tab and fills every lookup combo from master-data search
' objects. It then reads the operation type: create mode draws a new SalesOrder_Index from the
' auto-number store, while modify mode loads the header and detail rows, recomputes the total and
' locks buttons by document status. The customer and status properties must be set by the caller
' before the form is shown, because Load reads them.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-style control fields; WithEvents lets handlers in other parts of this partial class
    ''' attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents lblSubRoute As System.Windows.Forms.Label
    Friend WithEvents cboDistributionCenter As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubRoute As System.Windows.Forms.ComboBox
    Friend WithEvents dtpTime_DocPickup As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime_DocPickup As System.Windows.Forms.Label
    Friend WithEvents lblRoute As System.Windows.Forms.Label
    Friend WithEvents cboRoute As System.Windows.Forms.ComboBox
    Friend WithEvents gbPODAdditionalInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtPODDoc_Copy3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPODDoc_Copy2 As System.Windows.Forms.TextBox
    Friend WithEvents lxlPODDoc_Description1 As System.Windows.Forms.Label
    Friend WithEvents txtPODDoc_Copy1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPODRemark1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPODDoc_Copy3 As System.Windows.Forms.Label
    Friend WithEvents lblPODDoc_Copy2 As System.Windows.Forms.Label
    Friend WithEvents lblPODDoc_Copy1 As System.Windows.Forms.Label
    Friend WithEvents lblPODRemark1 As System.Windows.Forms.Label
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents txtDepartment_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachDepartment As System.Windows.Forms.Button
    Friend WithEvents cboVehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblDistrict As System.Windows.Forms.Label
    Friend WithEvents cboDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents cboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents chkUrgentJob As System.Windows.Forms.CheckBox
    Friend WithEvents cboRegion As System.Windows.Forms.ComboBox
    Friend WithEvents lblRegion As System.Windows.Forms.Label
    Friend WithEvents btnAddPlan As System.Windows.Forms.Button
    Friend WithEvents lblReserve_NO As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Col_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Btn_GetSKU As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Product_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_UOM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Unit_Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_ItemStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_Doc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SOItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TOItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentProcess As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Plain pass-through properties over backing fields; callers fill Customer_*, Status and
    ''' SalesOrder_Index before showing the form, since frmSO_Load copies them into text boxes and
    ''' uses Status and SalesOrder_Index in modify mode.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property Customer_ID() As String
        Get
            Return _Customer_ID
        End Get
        Set(ByVal value As String)
            _Customer_ID = value
        End Set
    End Property
    Public Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
        Set(ByVal value As String)
            _Customer_Name = value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property
    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal value As String)
            _SalesOrder_Index = value
        End Set
    End Property


    ''' <summary>
    ''' The helpers below rethrow their exceptions, so one failing lookup skips every later step in
    ''' this Try and shows only the message box from the Catch.
    ''' </summary>
    Private Sub frmSO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lang As New W_Language(W_Module.enmLanguage.Thai)
            Call lang.SwitchLanguage(Me, -10)
            Call lang.SW_Language_Column(Me, grdSOItem, -10)
            Call lang.SW_Language_Column(Me, grdSORemain, -10)
            ' The withdraw-remain tab is dropped from the tab control for every mode, not just
            ' create or modify.
            tbcSO.TabPages.Remove(tbpWithdraw_Remain)

            '***** Get Combo List *****
            getComboDistrict()
            ' Combos are filled before any header data is loaded, so a later getSOHeader call in
            ' modify mode can select values already in their lists.
            getComboProvince()
            getComboVehicleType()
            getCurrency()
            getDocumentType(25)
            getReportName(25)
            getPaymentType()
            getComboRoute()
            SetDEFAULT_VAT()
            getDistributionCenter()
            getComboRegion()
            SetDEFAULT_CUSTOMER_INDEX()
            _Customer_Index = _Customer_Index
            ' Customer id and name shown here come straight from the properties; create mode below
            ' runs SetDEFAULT_CUSTOMER_INDEX a second time after these assignments.
            txtCustomer_Id.Text = _Customer_ID
            txtCustomer_Name.Text = _Customer_Name
            ' Loads the choices for the item-status column of the item grid (cbo_ItemStatus).
            getDocumentType_Itemstatus(W_Module.enmBoundType.I) '****** For grid item status


            Select Case objStatus
                Case enuOperation_Type.Create
                    ' A new document gets its key from the auto-number table up front, so later
                    ' saves already have a SalesOrder_Index to write under.
                    Dim mModuleRunID As Sy_Temp_AutoNumber = New Sy_Temp_AutoNumber()
                    SalesOrder_Index = mModuleRunID.getSys_Value("SalesOrder_Index")
                    SetDEFAULT_CUSTOMER_INDEX()
                    txtUser.Text = W_Module.WV_UserName
                Case enuOperation_Type.Modify
                    '*** Set Value by Select ID ***
                    _SalesOrder_Index = SalesOrder_Index
                    ' Header first, then detail, both keyed by the same SalesOrder_Index passed in
                    ' by the caller.
                    getSOHeader(SalesOrder_Index, False)
                    getSODetail(SalesOrder_Index, False)
                    ' Runs after getSODetail so the total covers the rows just loaded into the
                    ' grid.
                    txtTotal.Text = CStr(CalcTotal())
                    ' Uses the Status property supplied by the caller, not a status read back from
                    ' the loaded header.
                    Call ManageButtonByDocStatus(Status)
                    ' Adding a plan is blocked whenever an existing document is opened, whatever
                    ' its status.
                    btnAddPlan.Enabled = False
            End Select
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#Region "Get Common"
    ''' <summary>
    ''' Binds cboRegion to every transport region; display and value members are set before
    ''' DataSource so the first bind already uses them.
    ''' </summary>
    Private Sub getComboRegion()
        Dim mRegion As New ms_TransportRegion(ms_TransportRegion.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            Call mRegion.GetAllAsDataTable("")
            dt = mRegion.DataTable
            ' BeginUpdate/EndUpdate suppress repainting while the list is rebound.
            cboRegion.BeginUpdate()
            With cboRegion
                .DisplayMember = "Description"
                .ValueMember = "TransportRegion_Index"
                .DataSource = dt
            End With
            cboRegion.EndUpdate()
            If Not cboRegion.Items.Count = 0 Then
            End If

        Catch ex As Exception
            ' Rethrowing sends the error up to frmSO_Load's handler, which shows it to the user.
            Throw ex
        Finally
            ' Clearing these locals does not free the table: the combo's DataSource still holds
            ' it.
            mRegion = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboVehicleType from all vehicle types plus one extra placeholder row that becomes the
    ''' default choice.
    ''' </summary>
    Private Sub getComboVehicleType()
        Dim mTruck As New ms_VehicleType(ms_VehicleType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        ' Four-slot row array; only slots 0 and 2 are filled and the rest stay Nothing, so it
        ' relies on the table's first and third columns by position.
        Dim drTruck(3) As String
        Try
            mTruck.SearchData_Click("", "")
            dt = mTruck.DataTable
            ' Slot 0 carries the placeholder's index value -11 and slot 2 its display text.
            drTruck(0) = "-11"
            drTruck(2) = "ไม่ระบุ"
            ' Appended after the search results, so the placeholder is always the last row of the
            ' table.
            dt.Rows.Add(drTruck)
            cboVehicleType.BeginUpdate()
            With cboVehicleType
                .DisplayMember = "Description"
                .ValueMember = "VehicleType_Index"
                .DataSource = dt
            End With
            ' Because the placeholder was added last, Count - 1 selects it; e.g. with 5 vehicle
            ' types the list has 6 items and index 5 is chosen.
            cboVehicleType.SelectedIndex = cboVehicleType.Items.Count - 1
            cboVehicleType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            mTruck = Nothing
            dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Public so other code can refill the district list; here DataSource is assigned before the
    ''' display and value members.
    ''' </summary>
    Public Sub getComboDistrict()
        Dim mDistrict As New ms_District(ms_District.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            Call mDistrict.SearchData_Click("", "")
            dt = mDistrict.DataTable
            ' Assigning DataSource before the members means the items first bind with default
            ' text, then rebind when DisplayMember and ValueMember change.
            cboDistrict.DataSource = dt
            cboDistrict.DisplayMember = "District" '**** Get From Header Data Table ***
            cboDistrict.ValueMember = "District_Index"
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            mDistrict = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as districts, but members are set first so the list binds once with the right
    ''' column names.
    ''' </summary>
    Public Sub getComboProvince()
        Dim mProvince As New ms_Province(ms_Province.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            Call mProvince.SearchData_Click("", "")
            dt = mProvince.DataTable
            cboProvince.DisplayMember = "Province" '**** Get From Header Data Table ***
            cboProvince.ValueMember = "Province_Index"
            cboProvince.DataSource = dt
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            mProvince = Nothing
        End Try
    End Sub

#End Region


#Region "Manage Button "
    ''' <summary>
    ''' Maps a document status to button and grid state; every branch sets all four buttons, so the
    ''' result never depends on earlier calls.
    ''' </summary>
    Private Sub ManageButtonByDocStatus(ByVal intDocStatus As Integer)
        Select Case intDocStatus
            Case W_Module.enmDocStatus.Create
                btnSave.Enabled = False
                btnDelete.Enabled = False
                cboPrint.Enabled = True
                btnPrint.Enabled = True
                ' Only this branch and the shipped/posted branch set the grid read-only; other
                ' statuses leave the grid's current ReadOnly value untouched.
                grdSOItem.ReadOnly = True
            Case W_Module.enmDocStatus.Modify
                btnSave.Enabled = True
                btnDelete.Enabled = True
                cboPrint.Enabled = True
                btnPrint.Enabled = True
            ' Reserved and Closed documents can still be printed but not saved or deleted.
            Case W_Module.enmDocStatus.Reserved, W_Module.enmDocStatus.Closed
                btnSave.Enabled = False
                btnDelete.Enabled = False
                cboPrint.Enabled = True
                btnPrint.Enabled = True
            Case W_Module.enmDocStatus.PartialShipped, W_Module.enmDocStatus.FullShipped, W_Module.enmDocStatus.Posted
                btnSave.Enabled = False
                btnDelete.Enabled = False
                cboPrint.Enabled = True
                btnPrint.Enabled = True
                grdSOItem.ReadOnly = True
            ' Any status not listed, including zero, disables saving, deleting and printing alike.
            Case Else
                btnSave.Enabled = False
                btnDelete.Enabled = False
                cboPrint.Enabled = False
                btnPrint.Enabled = False
        End Select
    End Sub

#End Region

End Class
