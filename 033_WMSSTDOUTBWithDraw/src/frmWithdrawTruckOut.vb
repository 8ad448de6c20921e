' A Windows form that shows, edits and saves the truck dispatch details (driver, truck, container,
' gate and loading times, route, round) tied to a withdraw document. The caller picks add or
' update mode in the constructor and presets the truck-out index through its property before the
' form loads. On load, the container and vehicle-type combos are filled first, then the stored
' record is read into the controls. Save copies every control back into a tb_WithDrawTruckOut
' object and hands it to the data layer in the chosen mode.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_WithDraw_Datalayer

Public Class frmWithdrawTruckOut

    ''' <summary>
    ''' Set once by the constructor and read only by btnSave_Click to choose between insert and
    ''' update.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Private _WithDrawTruckOut_Index As String
    ''' <summary>
    ''' Only ADDNEW and UPDATE lead to a save; with SEARCH or NULL, btnSave_Click writes nothing and
    ''' reports success if the index was already non-empty.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        SEARCH = 2
        NULL = 3
    End Enum

#Region "New"
    'Form NEW
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type
    End Sub

#End Region

#Region "Property"
    ''' <summary>
    ''' Written into every saved record, so for ADDNEW the caller must set it before Save. getDetail
    ''' overwrites it with the value from the stored row.
    ''' </summary>
    Public Property WithDraw_Index() As String
        Get
            Return _WithDraw_index
        End Get
        Set(ByVal Value As String)
            _WithDraw_index = Value
        End Set
    End Property
    Private _WithDraw_index As String

    ''' <summary>
    ''' Read by the Load handler to fetch the record, replaced by getDetail from the row, and
    ''' replaced again by the value SaveData returns.
    ''' </summary>
    Public Property WithDrawTruckOut_Index() As String
        Get
            Return _WithDrawTruckOut_Index
        End Get
        Set(ByVal Value As String)
            _WithDrawTruckOut_Index = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The combos must be bound before getDetail runs, because setting SelectedValue on an unbound
    ''' combo selects nothing. Any exception from the helpers ends up in the message box below.
    ''' </summary>
    Private Sub frmWithDrawTruckOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'โหลดขนาดตู้
            getCboContainerType()

            'โหลดประเภทรถ
            getCboTruckType()


            'แสดงรายละเอียด
            getDetail(_WithDrawTruckOut_Index)

            'Set Language
            Dim oLang As New W_Language(enmLanguage.Thai)
            oLang.SwitchLanguage(Me, -10)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The lookup uses the form's current truck-out index field. The first returned row fills the
    ''' controls and also refreshes both index fields.
    ''' </summary>
    Public Sub getDetail(ByVal strWithDraw As String)
        Try
            Dim objDL As New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.NULL)
            Dim resultDT As DataTable = New DataTable
            objDL.getWithDrawTruckOutItem(_WithDrawTruckOut_Index)
            resultDT = objDL.GetDataTable

            ' With no matching row, the controls keep their designer defaults and both indexes
            ' keep their preset values, which is what a new record starts from.
            If (resultDT.Rows.Count > 0) Then
                _WithDrawTruckOut_Index = resultDT.Rows(0)("WithDrawTruckOut_Index").ToString
                _WithDraw_index = resultDT.Rows(0)("WithDraw_Index").ToString
                txtDriver_Name.Text = resultDT.Rows(0)("Driver_Name").ToString
                txtTime_Finish.Text = resultDT.Rows(0)("Time_FinistLoad").ToString
                txtTime_Ingate.Text = resultDT.Rows(0)("Time_InGate").ToString
                txtTime_Outgate.Text = resultDT.Rows(0)("Time_OutGate").ToString
                txtTime_Start.Text = resultDT.Rows(0)("Time_StartLoad").ToString
                txtTransport_From.Text = resultDT.Rows(0)("Transport_From").ToString
                txtTrasport_To.Text = resultDT.Rows(0)("Transport_To").ToString
                txtTruck_No.Text = resultDT.Rows(0)("Vehicle_No").ToString
                txtContainer_No.Text = resultDT.Rows(0)("Container_No").ToString
                ' This only selects an item if the value matches a Container_Index or
                ' VehicleType_Index in the tables bound by the combo loaders.
                cboTruck_Size.SelectedValue = resultDT.Rows(0)("VehicleType_Index").ToString
                cboContainer_Size.SelectedValue = resultDT.Rows(0)("Container_Index").ToString
                txtRound.Text = resultDT.Rows(0)("Round").ToString
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Get Container Type
    Private Sub getCboContainerType()
        Dim objDB As New ms_Container(ms_Container.enuOperation_Type.NULL)
        Dim dtSource As New DataTable
        Try
            ' Unbinding first and setting DisplayMember and ValueMember before the new DataSource
            ' means the combo binds once, with the right columns.
            cboContainer_Size.DataSource = Nothing
            objDB.GetAllAsDataTable()
            dtSource = objDB.DataTable

            cboContainer_Size.DisplayMember = "Description"
            cboContainer_Size.ValueMember = "Container_Index"
            cboContainer_Size.DataSource = dtSource
        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local references are cleared. The combo keeps the table it was bound to.
            objDB = Nothing
            dtSource = Nothing
        End Try
    End Sub

    'Get Truck Type
    Private Sub getCboTruckType()
        Dim objDB As New ms_VehicleType(ms_VehicleType.enuOperation_Type.NULL)
        Dim dtSource As New DataTable
        Try
            cboTruck_Size.DataSource = Nothing
            objDB.SearchData_Click("", "")
            dtSource = objDB.DataTable

            cboTruck_Size.DisplayMember = "Description"
            cboTruck_Size.ValueMember = "VehicleType_Index"
            cboTruck_Size.DataSource = dtSource
        Catch ex As Exception
            Throw ex
        Finally
            objDB = Nothing
            dtSource = Nothing
        End Try
    End Sub

#Region "Events"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' objUpdate carries only field values. objSave is rebuilt below with the mode and
            ' objUpdate, and its SaveData does the write.
            Dim objUpdate As New tb_WithDrawTruckOut
            Dim objSave As New tb_WithDrawTruckOut
            Dim intResult As Integer = 0

            objUpdate.WithDrawTruckOut_Index = _WithDrawTruckOut_Index
            objUpdate.WithDraw_Index = _WithDraw_index
            objUpdate.Driver_Name = txtDriver_Name.Text
            objUpdate.Time_FinistLoad = txtTime_Finish.Text
            objUpdate.Time_InGate = txtTime_Ingate.Text
            objUpdate.Time_OutGate = txtTime_Outgate.Text
            objUpdate.Time_StartLoad = txtTime_Start.Text
            objUpdate.Transport_From = txtTransport_From.Text
            objUpdate.Transport_To = txtTrasport_To.Text
            objUpdate.Vehicle_No = txtTruck_No.Text
            objUpdate.Container_No = txtContainer_No.Text
            objUpdate.Round = txtRound.Text
            objUpdate.Loading_Date = dtLoading_Date.Value
            ' An empty combo yields Nothing, which is stored as an empty string rather than passed
            ' to CStr.
            If (cboTruck_Size.SelectedValue IsNot Nothing) Then
                objUpdate.VehicleType_Index = CStr(cboTruck_Size.SelectedValue)
            Else
                objUpdate.VehicleType_Index = ""
            End If

            If (cboContainer_Size.SelectedValue IsNot Nothing) Then
                objUpdate.Container_Index = CStr(cboContainer_Size.SelectedValue)
            Else
                objUpdate.Container_Index = ""
            End If

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    Dim objShowITEMIndex As New Sy_AutoNumber
                    ' In add mode, the index typed or loaded earlier is discarded and a fresh
                    ' number is drawn from the auto-number table under the key
                    ' "WithDrawTruckOut_Index".
                    objUpdate.WithDrawTruckOut_Index = objShowITEMIndex.getSys_Value("WithDrawTruckOut_Index")
                    objShowITEMIndex = Nothing

                    objSave = New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.ADDNEW, objUpdate)
                    ' SaveData's return value becomes the form's index, so an empty return marks
                    ' the save as failed in the check below.
                    _WithDrawTruckOut_Index = objSave.SaveData

                Case enuOperation_Type.UPDATE
                    objSave = New tb_WithDrawTruckOut(tb_WithDrawTruckOut.enuOperation_Type.UPDATE, objUpdate)
                    _WithDrawTruckOut_Index = objSave.SaveData

            End Select

            ' Success is judged only by a non-empty index. Message index 1 reports success and
            ' index 2 reports failure.
            If (_WithDrawTruckOut_Index <> "") Then

                If (W_Language.W_MSG_Information_ByIndex(1) = DialogResult.OK) Then
                    ' Save stays disabled after confirmation. In add mode, another click would
                    ' otherwise draw a new number and insert a second record.
                    btnSave.Enabled = False
                End If

            Else

                If W_Language.W_MSG_Information_ByIndex(2) = DialogResult.OK Then
                    Exit Try
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnAddContainer_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContainer_Size.Click
        Try
            ' The master dialog is modal, so the combo is rebound only after it closes, and any
            ' container added there then appears in the list.
            Dim objFrm As New frmMainContainer
            objFrm.ShowDialog()
            objFrm.Dispose()
            getCboContainerType()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnAddTruck_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTruck_Size.Click
        Try
            Dim objFrm As New frmMainVehicleType
            objFrm.ShowDialog()
            objFrm.Dispose()
            getCboTruckType()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnTrasportFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrasportFrom.Click
        Try
            ' Transport_name is copied into the text box after the popup closes, whatever way the
            ' user closed it.
            Dim ofrm As New WMS_STD_Master.frmTransport_Popup
            ofrm.ShowDialog()
            txtTransport_From.Text = ofrm.Transport_name
            ofrm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub TrasportTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrasportTo.Click
        Try
            Dim ofrm As New WMS_STD_Master.frmTransport_Popup
            ofrm.ShowDialog()
            txtTrasport_To.Text = ofrm.Transport_name
            ofrm.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
