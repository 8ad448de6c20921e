' Provides the form for entering and editing the truck arrival record linked to an order: driver,
' gate and loading times, route endpoints, vehicle and container. On load it fills the container
' and vehicle-type combo boxes from master data. It then reads any existing record for the index
' given through OrderTruckIn_Index, so a caller editing a record sets that property before showing
' the form. Saving copies the controls into a tb_OrderTruckIn and inserts or updates it, depending
' on the mode passed to the constructor. The index returned by the save decides which message the
' user sees.
Imports WMS_SM_Formula
Imports CaltaZo
Imports GarteMex
Imports WMS_SM_VR_WareHouse
Imports WMS_OP_Barcode
Public Class frmOrderTruckIn


#Region "Constructor"
    ''' <summary>
    ''' The mode is fixed at construction. Only ADDNEW and UPDATE lead to a database write in
    ''' btnSave_Click; for SEARCH and NULL the record is built but not saved, and
    ''' _OrderTruckIn_Index keeps its previous value.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        SEARCH = 2
        NULL = 3
    End Enum

    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Filled by the caller, then overwritten by getDetail from the stored row and by the value
    ''' SaveData returns. An empty value after saving is what selects the failure message.
    ''' </summary>
    Private _OrderTruckIn_Index As String
    Private _Order_index As String

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        InitializeComponent()
        objStatus = Operation_Type
    End Sub
    Public Property Order_index() As String
        Get
            Return _Order_index
        End Get
        Set(ByVal value As String)
            _Order_index = value
        End Set
    End Property
    Public Property OrderTruckIn_Index() As String
        Get
            Return _OrderTruckIn_Index
        End Get
        Set(ByVal value As String)
            _OrderTruckIn_Index = value
        End Set
    End Property
#End Region
#Region "Form Load"
    Private Sub frmOrderTruckIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form captions are switched through W_Language before any data is bound, so the data
        ' loading below does not depend on it.
        Dim language As New W_Language(W_Language.enmLanguage.TH)
        language.SwitchLanguage(Me)
        Try
            ' Both combo boxes are bound before getDetail runs, so the SelectedValue assignments
            ' there can match items that already exist in the lists.
            Call getCboContainerType()
            Call getCboTruckType()
            getDetail(_OrderTruckIn_Index)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Reads the record for the current _OrderTruckIn_Index and uses only the first row. With no
    ''' rows, the controls and both index fields are left as they were.
    ''' </summary>
    Sub getDetail(ByVal strWithDraw As String)

        Try
            Dim OrderTruckIn_Item As New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.SEARCH)
            Dim dt As New DataTable
            OrderTruckIn_Item.getOrderTruckInItem(_OrderTruckIn_Index)
            dt = OrderTruckIn_Item.GetDataTable
            If (dt.Rows.Count > 0) Then
                ' Both indexes are taken back from the stored row, so a later save sends the order
                ' index held in the database, even if the caller never set Order_index.
                _OrderTruckIn_Index = dt.Rows(0)("OrderTruckIn_Index").ToString()
                _Order_index = dt.Rows(0)("Order_index").ToString()
                txtDriver_Name.Text = dt.Rows(0)("Driver_Name").ToString()
                txtTime_Finish.Text = dt.Rows(0)("Time_FinistLoad").ToString()
                txtTime_Ingate.Text = dt.Rows(0)("Time_InGate").ToString()
                txtTime_Outgate.Text = dt.Rows(0)("Time_OutGate").ToString()
                txtTime_Start.Text = dt.Rows(0)("Time_StartLoad").ToString()
                txtTransport_From.Text = dt.Rows(0)("Transport_From").ToString()
                txtTrasport_To.Text = dt.Rows(0)("Transport_To").ToString()
                txtTruck_No.Text = dt.Rows(0)("Vehicle_No").ToString()
                txtContainer_No.Text = dt.Rows(0)("Container_No").ToString()
                ' Assigning a string selects the item whose ValueMember column equals it. A value
                ' not in the bound list leaves the combo without that item selected.
                cboTruck_Size.SelectedValue = dt.Rows(0)("VehicleType_Index").ToString()
                cboContainer_Size.SelectedValue = dt.Rows(0)("Container_Index").ToString()
            End If
        Catch ex As Exception
            ' Errors are passed up to the caller; on load they reach the handler in
            ' frmOrderTruckIn_Load, which shows the message.
            Throw ex
        End Try
    End Sub
#Region "Procedure And Function"
    Private Sub getCboContainerType()
        Dim objContainerType As ms_Container = New ms_Container(ms_Container.enuOperation_Type.NULL)
        Dim dt As New DataTable
        Try
            ' The old binding is cleared so that DisplayMember and ValueMember are set before the
            ' new table is attached.
            cboContainer_Size.DataSource = Nothing
            objContainerType.GetAllAsDataTable()
            dt = objContainerType.DataTable
            Me.cboContainer_Size.DisplayMember = "Description"
            Me.cboContainer_Size.ValueMember = "Container_Index"
            Me.cboContainer_Size.DataSource = dt
        Catch ex As Exception
            Throw ex
        Finally
            ' Setting the locals to Nothing does not unbind the combo box, because its DataSource
            ' still references the table.
            objContainerType = Nothing
            dt = Nothing
        End Try
    End Sub
    Private Sub getCboTruckType()
        Dim objTruckType As ms_VehicleType = New ms_VehicleType(ms_VehicleType.enuOperation_Type.NULL)
        Dim dt As New DataTable
        Try
            cboTruck_Size.DataSource = Nothing
            objTruckType.SearchData_Click("", "")
            dt = objTruckType.DataTable
            Me.cboTruck_Size.DisplayMember = "Description"
            Me.cboTruck_Size.ValueMember = "VehicleType_Index"
            Me.cboTruck_Size.DataSource = dt
        Catch ex As Exception
            Throw ex
        Finally
            objTruckType = Nothing
            dt = Nothing
        End Try
    End Sub
#End Region
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try


            Dim objOrderTruckIn As New tb_OrderTruckIn

            Dim crOrderTruckIn As New tb_OrderTruckIn

            Dim intReturn As Integer = 0
            objOrderTruckIn.OrderTruckIn_Index = _OrderTruckIn_Index
            objOrderTruckIn.Order_Index = _Order_index
            objOrderTruckIn.Driver_Name = txtDriver_Name.Text
            objOrderTruckIn.Time_FinistLoad = txtTime_Finish.Text
            objOrderTruckIn.Time_InGate = txtTime_Ingate.Text
            objOrderTruckIn.Time_OutGate = txtTime_Outgate.Text
            objOrderTruckIn.Time_StartLoad = txtTime_Start.Text
            objOrderTruckIn.Transport_From = txtTransport_From.Text
            objOrderTruckIn.Transport_To = txtTrasport_To.Text
            objOrderTruckIn.Vehicle_No = txtTruck_No.Text
            objOrderTruckIn.Container_No = txtContainer_No.Text
            ' A combo with nothing selected yields Nothing, which is stored as an empty string
            ' instead of being passed to CStr.
            If cboTruck_Size.SelectedValue IsNot Nothing Then
                objOrderTruckIn.VehicleType_Index = CStr(cboTruck_Size.SelectedValue)
            Else
                objOrderTruckIn.VehicleType_Index = ""
            End If

            If Not cboContainer_Size.SelectedValue Is Nothing Then
                objOrderTruckIn.Container_Index = CStr(cboContainer_Size.SelectedValue)
            Else
                objOrderTruckIn.Container_Index = ""
            End If



            Select Case CInt(objStatus)
                Case enuOperation_Type.ADDNEW
                    Dim objAutoNumber As New Sy_AutoNumber
                    ' A new record gets its index from Sy_AutoNumber under the key
                    ' "OrderTruckIn_Index" before the insert. The value SaveData returns then
                    ' replaces the form's index.
                    objOrderTruckIn.OrderTruckIn_Index = objAutoNumber.getSys_Value("OrderTruckIn_Index")
                    objAutoNumber = Nothing
                    crOrderTruckIn = New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.ADDNEW, objOrderTruckIn)
                    _OrderTruckIn_Index = crOrderTruckIn.SaveData

                Case enuOperation_Type.UPDATE
                    crOrderTruckIn = New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.UPDATE, objOrderTruckIn)
                    _OrderTruckIn_Index = crOrderTruckIn.SaveData
            End Select

            ' After the success message is confirmed, Save is disabled, so a form in ADDNEW mode
            ' cannot insert the same entry a second time. After the failure message the button
            ' stays enabled for another attempt.
            If _OrderTruckIn_Index <> "" Then
                If W_Language.W_MSG_Information_ByIndex(CStr(1)) = Windows.Forms.DialogResult.OK Then
                    btnSave.Enabled = False
                End If
            Else
                If W_Language.W_MSG_Information_ByIndex(CStr(2)) = Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub btnAddContainer_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContainer_Size.Click
        Try
            Dim frmAdd_Container_Size As New frmMainContainer
            frmAdd_Container_Size.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            ' The combo is then rebound so entries added in that dialog appear.
            frmAdd_Container_Size.Dispose()
            Call getCboContainerType()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnAddTruck_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTruck_Size.Click
        Try
            Dim frmAdd_Truck_Size As New frmMainVehicleType
            frmAdd_Truck_Size.ShowDialog()
            frmAdd_Truck_Size.Dispose()
            Call getCboTruckType()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnTrasportFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrasportFrom.Click
        Try
            Dim frmPopupTransport As New frmTransport_Popup
            frmPopupTransport.ShowDialog()
            ' Transport_name is copied whenever the popup closes, whatever result the dialog
            ' returned.
            txtTransport_From.Text = frmPopupTransport.Transport_name
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub TrasportTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrasportTo.Click
        Try
            Dim frmPopupTransport As New frmTransport_Popup
            frmPopupTransport.ShowDialog()
            ' This handler works the same way as the "from" button but fills the destination
            ' field.
            txtTrasport_To.Text = frmPopupTransport.Transport_name
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnShippingLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShippingLocation.Click

    End Sub

End Class
