' Sets up a form for a customer's transport KPI settings, covering delivery, POD, IOD and GR. The
' constructor stores the operation mode and the customer index, and the Load handler acts on both.
' Load fills the customer text boxes and sets the combo defaults, then either fills all four grids
' with routes (Create) or loads the saved KPI (Update). The helper methods rethrow their errors,
' so Load's single catch shows any failure as a message.
Imports WMS_STD_Master_Datalayer
Partial Public Class frmCustomer_TransportKPI
    Inherits System.Windows.Forms.Form

    Private _CustomerTransportKPI_Index As String = ""
    Private _Customer_Index As String = ""

    ''' <summary>
    ''' Operation_Type goes into objStatus, which Load later uses to pick between Create and Update.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Customer_Index As String)
        MyBase.New()
        InitializeComponent()

        objStatus = Operation_Type
        _Customer_Index = Customer_Index
    End Sub
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property



    Private Sub frmCustomer_KPIConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'If Create KPI at OPS
            If _Customer_Index = "" Then
                Exit Sub
            End If
            ' The grids show only their designer-defined columns, so extra columns in a bound
            ' table stay hidden.
            grdTransportDeliveryKPI.AutoGenerateColumns = False
            grdTransportPODKPI.AutoGenerateColumns = False
            grdTransportIODKPI.AutoGenerateColumns = False
            grdTransportGRKPI.AutoGenerateColumns = False

            ' Index 0 selects the first item of each list, which needs at least one item; an empty
            ' list throws, and the catch below reports it.
            cbKPI_Delivery_Unit.SelectedIndex = 0
            cbKPI_POD_Unit.SelectedIndex = 0
            cbKPI_GR_Unit.SelectedIndex = 0
            cbKPI_IOD_Unit.SelectedIndex = 0

            cbKPI_ProductDamage.SelectedIndex = 0
            cbKPI_ProductLost.SelectedIndex = 0
            cbKPI_BillDamage.SelectedIndex = 0
            cbKPI_BillLost.SelectedIndex = 0
            cbKPI_Complaintnt.SelectedIndex = 0

            GetCustomer()
            AddHandlers()
            getHoliday()

            ' Update also locks the customer ID so the loaded KPI stays tied to this customer.
            Select Case objStatus
                Case enuOperation_Type.Create
                    GetRoute_ToDataGridView()
                Case enuOperation_Type.Update
                    GetCustomerTransportKPI()
                    txtCustomerID.Enabled = False

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub GetCustomer()
        Try
            Dim dmCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Read)
            dmCustomer.selectCustomerInfo(_Customer_Index, "")
            Dim dtCustomer As DataTable = dmCustomer.DataTable
            ' If no customer row is found, both text boxes keep their current text.
            If (dtCustomer.Rows.Count > 0) Then
                txtCustomerID.Text = dtCustomer.Rows(0).Item("Customer_Id").ToString
                txtCustomerName.Text = dtCustomer.Rows(0).Item("Customer_Name").ToString
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub GetSubRoute_ToDataGridView()
        Try
            Dim dmMasterData As New ms_SubRoute(ms_SubRoute.enuOperation_Type.Read)
            dmMasterData.GetSubRoute_BystrAnd("")
            Dim dtSubRoute As DataTable = dmMasterData.DataTable
            ' The four grids share one DataTable instance, so a row change made through one grid
            ' shows in the others.
            grdTransportDeliveryKPI.DataSource = dtSubRoute
            grdTransportPODKPI.DataSource = dtSubRoute
            grdTransportIODKPI.DataSource = dtSubRoute
            grdTransportGRKPI.DataSource = dtSubRoute
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Sub GetRoute_ToDataGridView()
        Try
            Dim dmMasterData As New ms_Route(ms_Route.enuOperation_Type.Read)
            ' The rows returned for an empty filter string are bound to all four grids, just as
            ' the sub-route version does.
            dmMasterData.GetRoute_ByStrAnd("")
            Dim dtSubRoute As DataTable = dmMasterData.DataTable
            grdTransportDeliveryKPI.DataSource = dtSubRoute
            grdTransportPODKPI.DataSource = dtSubRoute
            grdTransportIODKPI.DataSource = dtSubRoute
            grdTransportGRKPI.DataSource = dtSubRoute
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
