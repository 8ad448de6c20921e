' Windows form for listing, adding, opening and cancelling a customer's fuel-price transport
' charge records, shown in a grid. The customer comes from the configured default or from the
' customer popup, and it is held in _Customer_Index. GetShowTransportFuelPrice reloads the grid
' from svar_TransportChargeFuel for that customer and colours each row by its status. Each action
' (save, cancel, setup) runs first and the grid is reloaded afterward. The mode chosen with the
' volume and trip radio buttons controls which inputs are enabled and how duplicates are detected
' before a new record is inserted.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Formula
Public Class frmMainServiceTransportFuelPrice
    ''' <summary>
    ''' Customer key that drives everything shown; while it is empty GetShowTransportFuelPrice does
    ''' nothing, so the grid stays as it was.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _Customer_Name As String = ""
    Private _Customer_Id As String = ""
    Private _TransportJobType As String = ""
    Private _CBM_Chk As Boolean = False
    Private _CBM_Values As Double
    Private _Trip_Chk As Boolean = False
    Private _Vehicle_Type As String = ""

    ''' <summary>
    ''' Written only by CheckDataSaveTransportChangeFuel with the configured default transport job
    ''' type it compared against.
    ''' </summary>
    Private _StrTransportJobType_Config As String

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property Customer_Id() As String
        Get
            Return _Customer_Id
        End Get
        Set(ByVal value As String)
            _Customer_Id = value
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
    Public Property TransportJobType() As String
        Get
            Return _TransportJobType
        End Get
        Set(ByVal value As String)
            _TransportJobType = value
        End Set
    End Property
    Public Property CBM_Chk() As Boolean
        Get
            Return _CBM_Chk
        End Get
        Set(ByVal value As Boolean)
            _CBM_Chk = value
        End Set
    End Property
    Public Property CBM_Values() As Double
        Get
            Return _CBM_Values
        End Get
        Set(ByVal value As Double)
            _CBM_Values = value
        End Set
    End Property
    Public Property Trip_Chk() As Boolean
        Get
            Return _Trip_Chk
        End Get
        Set(ByVal value As Boolean)
            _Trip_Chk = value
        End Set
    End Property
    Public Property Vehicle_Type() As String
        Get
            Return _Vehicle_Type
        End Get
        Set(ByVal value As String)
            _Vehicle_Type = value
        End Set
    End Property


    ''' <summary>
    ''' Order matters here: both combos are bound before any duplicate check can read their
    ''' SelectedValue, and the default customer is loaded before the text boxes are filled and the
    ''' grid is queried. If no default customer is configured, the grid stays empty until a customer
    ''' is searched.
    ''' </summary>
    Private Sub frmMainServiceTransportFuelPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdTransportFuelPrice_view.AutoGenerateColumns = False
        ' Setting the volume mode raises its CheckedChanged handler when the value actually
        ' changes, which disables the vehicle type combo for the initial state.
        rdbTransportChargeCBM.Checked = True
        cboTransportJobType.Enabled = True
        getComBoVihecleType()
        getComboTransportJobType()
        SetDEFAULT_CUSTOMER_INDEX()
        txtCustomer_Id.Text = Customer_Id
        txtCustomer_Name.Text = Customer_Name
        GetShowTransportFuelPrice()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            GetShowTransportFuelPrice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as double-clicking a row: opens the setup dialog for the current row, then
    ''' reloads the grid so status colours reflect any change.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        Try
            If grdTransportFuelPrice_view.RowCount = 0 Then Exit Sub
            SetupTransportChargeFuel(grdTransportFuelPrice_view.CurrentRow.Index)
            GetShowTransportFuelPrice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim frm As frmCustmer_Popup
        frm = New frmCustmer_Popup()
        frm.ShowDialog()

        ' An empty index means the popup was closed without a choice, so the current customer is
        ' kept.
        If frm.Customer_Index = "" Then
            Exit Sub
        End If
        Me.Customer_Index = frm.Customer_Index
        getCustomer()

        ' getCustomer clears both text boxes when the lookup finds nothing, so the grid is
        ' reloaded only for a customer that resolved.
        If txtCustomer_Id.Text.Trim <> "" And txtCustomer_Name.Text <> "" Then
            GetShowTransportFuelPrice()
        End If
    End Sub

    Private Sub btnTransportFuelSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportFuelSetup.Click
        Try
            ' The duplicate check runs against the rows currently in the grid, so the grid must
            ' hold the selected customer's records for it to mean anything.
            If CheckDataSaveTransportChangeFuel() = True Then
                W_Language.W_MSG_Information("ประเภทงานขนส่งมีอยู่ในระบบแล้ว  กรุณาเลือกใหม่")
                Exit Sub
            Else
                Save_TransportChargeFuel()
            End If
            GetShowTransportFuelPrice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAddFuelPriceGap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFuelPriceGap.Click
        Dim frm As frmMainTransportFuelPriceGap
        frm = New frmMainTransportFuelPriceGap()
        frm.ShowDialog()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            If grdTransportFuelPrice_view.RowCount = 0 Then Exit Sub

            ' Only the selected row is cancelled, and only after the user confirms in the dialog.
            If W_Language.W_MSG_Confirm("ต้องการยกเลิกรายการใช่หรือไม่") = Windows.Forms.DialogResult.Yes Then
                CancleTransportChagreFuel(grdTransportFuelPrice_view.CurrentRow.Cells("col_TransportChargeFuel_Index").Value)
                GetShowTransportFuelPrice()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The two radio buttons raise CheckedChanged together; each handler acts only for the button
    ''' that became checked, so the one being unchecked changes nothing.
    ''' </summary>
    Private Sub rdbTransportChargeCBM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbTransportChargeCBM.CheckedChanged
        Try
            If rdbTransportChargeCBM.Checked = True Then
                cboVehicleType.Enabled = False
                txtMinRateCBM.Enabled = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub rdbTransportChargeTrip_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbTransportChargeTrip.CheckedChanged
        Try
            If rdbTransportChargeTrip.Checked = True Then
                ' The minimum value is forced to 0 in trip mode, and it stays 0 if the user
                ' switches back to volume mode.
                txtMinRateCBM.Text = 0
                txtMinRateCBM.Enabled = False
                cboVehicleType.Enabled = True
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the three customer properties from the first row of the default-customer setting.
    ''' Errors are shown in a message box rather than rethrown, so form loading continues with an
    ''' empty customer.
    ''' </summary>
    Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim config_app As New config_CustomSetting
        Dim dt As New DataTable
        Try
            config_app.GetDEFAULT_CUSTOMER_INDEX()
            dt = config_app.DataTable

            If dt.Rows.Count > 0 Then
                Customer_Index = dt.Rows(0)("Customer_Index").ToString()
                Customer_Id = dt.Rows(0)("Customer_Id").ToString()
                Customer_Name = dt.Rows(0)("Customer_Name").ToString()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            config_app = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' Returns True when a grid row already has the same job type and vehicle type as the current
    ''' selection. The vehicle key is "" in volume mode and the combo value in trip mode. Example: a
    ''' row with job type A and vehicle "" blocks job type A in volume mode. In trip mode with
    ''' vehicle V1 it is blocked only if a row has A and V1. An empty grid returns False, which
    ''' allows the save.
    ''' </summary>
    Private Function CheckDataSaveTransportChangeFuel() As Boolean
        Dim CheckDupli As Boolean = False
        Try
            If Me.grdTransportFuelPrice_view.Rows.Count = 0 Then Exit Function

            Dim TransportJobType_Id As String = ""
            Dim TransportJobType_DEFUALT As String = ""

            TransportJobType_Id = Me.cboTransportJobType.SelectedValue.ToString

            Dim config_app As New config_CustomSetting
            Dim dt As New DataTable
            TransportJobType_DEFUALT = config_app.getConfig_Key_DEFUALT("DEFAULT_TRANSPORT_JOBTYPE_INDEX")
            _StrTransportJobType_Config = TransportJobType_DEFUALT
            'ถ้าเป็น Default ไม่ต้องเช็ค
            If TransportJobType_Id = TransportJobType_DEFUALT Then
                CheckDupli = False
                Return CheckDupli
            End If

            'เช้ค Dupicate
            For SearchRow As Integer = 0 To Me.grdTransportFuelPrice_view.Rows.Count - 1 Step 1
                ' Grid cells go through the null/DBNull helper, so empty cells compare as strings
                ' instead of failing the comparison.
                If TransportJobType_Id = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Me.grdTransportFuelPrice_view.Rows(SearchRow).Cells("col_TransportJobType_Index").Value, GetType(String)) AndAlso IIf(rdbTransportChargeCBM.Checked, "", Convert.ToString(Me.cboVehicleType.SelectedValue)) = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Me.grdTransportFuelPrice_view.Rows(SearchRow).Cells("col_VehicleType_Index").Value, GetType(String)) Then
                    CheckDupli = True
                    Return CheckDupli
                End If
            Next

            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Cancels the header first and its items second. The success message depends only on the
    ''' header update's result.
    ''' </summary>
    Private Sub CancleTransportChagreFuel(ByVal TransportChargeFuel_Index As String)
        Try

            Dim objData As New svar_TransportChargeFuel
            Dim ret As Boolean = False


            ret = objData.UpdateStatusTransportChargeFuel_Cancle(TransportChargeFuel_Index)
            objData.UpdateStatusTransportChargeFuelItem_Cancle(TransportChargeFuel_Index)
            If ret = True Then
                W_Language.W_MSG_Information("ยกเลิกรายการสำเร็จ")
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen row's keys into the setup dialog and shows it modally. Status 0 maps to
    ''' SaveType 0 and status 1 to SaveType 1; any other status leaves the dialog's SaveType at
    ''' whatever value it starts with.
    ''' </summary>
    Private Sub SetupTransportChargeFuel(ByVal intRow As Integer)
        Try
            Dim frm As New frmSetupTransportFuelPrice()

            If grdTransportFuelPrice_view.Rows(intRow).Cells("col_TranHeaer_Status").Value = 0 Then
                frm.SaveType = 0
            ElseIf grdTransportFuelPrice_view.Rows(intRow).Cells("col_TranHeaer_Status").Value = 1 Then
                frm.SaveType = 1
            End If
            frm.TransportChargeFuel_Index = grdTransportFuelPrice_view.Rows(intRow).Cells("col_TransportChargeFuel_Index").Value
            frm.Customer_Index = grdTransportFuelPrice_view.Rows(intRow).Cells("col_Customer_Index").Value
            frm.Customer_Id = grdTransportFuelPrice_view.Rows(intRow).Cells("col_Customer_Id").Value
            frm.Customer_Name = grdTransportFuelPrice_view.Rows(intRow).Cells("col_Customer_Name").Value
            frm.TransportJobType_Index = grdTransportFuelPrice_view.Rows(intRow).Cells("col_TransportJobType_Index").Value
            ' The charge group text picks the mode. The volume label passes the CBM value and the
            ' trip label passes the vehicle type. A row with neither label sets neither flag.
            If grdTransportFuelPrice_view.Rows(intRow).Cells("col_TransportChargeGroup").Value = "คิดตามปริมาตร" Then
                frm.CBM_Chk = True
                frm.CBM_Values = grdTransportFuelPrice_view.Rows(intRow).Cells("col_CBM").Value
            ElseIf grdTransportFuelPrice_view.Rows(intRow).Cells("col_TransportChargeGroup").Value = "คิดเหมาเที่ยว" Then
                frm.Trip_Chk = True
                frm.Vehicle_Type = grdTransportFuelPrice_view.Rows(intRow).Cells("col_VehicleType_Index").Value
            End If
            frm.ShowDialog()
            ' The dialog is disposed explicitly because a form shown with ShowDialog is not
            ' disposed when it closes.
            frm.Dispose()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Binds the vehicle type combo to every vehicle type (both search filters empty), showing
    ''' Description and returning VehicleType_Index. Begin/EndUpdate hold off redraws while the
    ''' source is set.
    ''' </summary>
    Private Sub getComBoVihecleType()
        Dim config_vihecleType As New WMS_STD_Master_Datalayer.ms_VehicleType(ms_VehicleType.enuOperation_Type.type_Form)
        Dim dt As New DataTable
        Try
            config_vihecleType.SearchData_Click("", "")
            dt = config_vihecleType.DataTable

            Me.cboVehicleType.BeginUpdate()

            With cboVehicleType
                .DisplayMember = "Description"
                .ValueMember = "VehicleType_Index"
                .DataSource = dt
            End With
            Me.cboVehicleType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            config_vihecleType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds the job type combo to all transport job types. Its SelectedValue is what both the
    ''' duplicate check and the save read.
    ''' </summary>
    Private Sub getComboTransportJobType()
        Dim obj_TransportJobType As New WMS_STD_Master_Datalayer.ms_TransportJobType(ms_TransportJobType.enuOperation_Type.type_Form)
        Dim dt As New DataTable
        Try
            obj_TransportJobType.GetAllAsDataTable()
            dt = obj_TransportJobType.DataTable

            Me.cboTransportJobType.BeginUpdate()

            With cboTransportJobType
                .DisplayMember = "Description"
                .ValueMember = "TransportJobType_Index"
                .DataSource = dt
            End With
            Me.cboTransportJobType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            obj_TransportJobType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks up _Customer_Index and writes the found key back, along with the Id and Name text
    ''' boxes. If nothing is found, all three are cleared.
    ''' </summary>
    Private Sub getCustomer()
        Dim objCustomer As New WMS_STD_Master_Datalayer.ms_Customer(ms_Customer.enuOperation_Type.type_Form)
        Dim dt As New DataTable

        Try
            objCustomer.getPopup_Customer("Customer_Index", _Customer_Index.ToString)
            dt = objCustomer.DataTable
            If dt.Rows.Count > 0 Then
                _Customer_Index = dt.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""

            End If
        Catch ex As Exception
            Throw ex
        Finally
            objCustomer = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a new header with a fresh key from the auto-number setting. The minimum is taken
    ''' from the text box and the minimum rate is fixed at 0. Both mode flags are stored from the
    ''' radio buttons.
    ''' </summary>
    Sub Save_TransportChargeFuel()

        Dim objTransportChargeFuel As New svar_TransportChargeFuel
        Dim myAutoNumber As New Sy_AutoNumber
        Dim TransportChargeFuel_Index As String = ""
        Try

            TransportChargeFuel_Index = myAutoNumber.getSys_Value("TransportChargeFuel_Index")

            With objTransportChargeFuel
                .TransportChargeFuel_Index = TransportChargeFuel_Index
                .Customer_Index = _Customer_Index
                .TransportJobType_Index = cboTransportJobType.SelectedValue.ToString
                .TransportChargeCBM = rdbTransportChargeCBM.Checked
                .Minimum_Drop = txtMinRateCBM.Text.Trim
                .Minimum_Rate = 0
                .TransportChargeTrip = rdbTransportChargeTrip.Checked
                ' Vehicle type is taken from the combo whenever it has a selection, in either
                ' mode. It is "" only when nothing is selected.
                If cboVehicleType.SelectedValue Is Nothing Then
                    .VehicleType_Index = ""
                Else
                    .VehicleType_Index = cboVehicleType.SelectedValue.ToString
                End If

            End With

            objTransportChargeFuel.Insert()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Public entry point that rebinds the grid for the current customer and then colours the
    ''' status cell of each row.
    ''' </summary>
    Public Sub GetShowTransportFuelPrice()
        Dim objTransportChargeFuel As New svar_TransportChargeFuel


        Dim dt As New DataTable

        Dim i As Integer
        Try
            If _Customer_Index = "" Then
                Exit Sub
            Else
                objTransportChargeFuel.GetTransportChargeFuel_2(_Customer_Index)
                dt = objTransportChargeFuel.GetDataTable

                ' Assigning a new DataTable replaces all rows, which is why the colouring loop
                ' below must run after every reload.
                grdTransportFuelPrice_view.DataSource = dt
                For i = 0 To Me.grdTransportFuelPrice_view.RowCount - 1
                    ' Status 0 gets white and status 1 gets light green. Any other status keeps
                    ' the default cell style.
                    Select Case grdTransportFuelPrice_view.Rows(i).Cells("col_TranHeaer_Status").Value
                        Case 0
                            grdTransportFuelPrice_view.Rows(i).Cells("col_status_Desc").Style.BackColor = Color.White
                        Case 1
                            grdTransportFuelPrice_view.Rows(i).Cells("col_status_Desc").Style.BackColor = Color.LightGreen

                    End Select
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub grdTransportFuelPrice_view_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTransportFuelPrice_view.DoubleClick
        Try
            If grdTransportFuelPrice_view.RowCount = 0 Then Exit Sub
            SetupTransportChargeFuel(grdTransportFuelPrice_view.CurrentRow.Index)
            GetShowTransportFuelPrice()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the fuel price calendar modally. Unlike setup and cancel, the grid is not reloaded
    ''' when it closes.
    ''' </summary>
    Private Sub btnTransportFuelPriceCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportFuelPriceCalendar.Click
        Try
            Dim frm As New frmMainTransportFuelPriceCalendar()
            frm.ShowDialog()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
