Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master

''' <summary>
''' Truck load: lists the sales orders waiting for a truck (VIEW_SO_TruckLoad), grouped by customer
''' or by route, and loads the ticked ones onto a new manifest (frmTransportLoadDoc). ADD is opened
''' from the bill-load board for one route and sub-route; TRANSPORT_GROUP from the main menu for all.
''' </summary>
Public Class frmTransportBillLoad
    Inherits System.Windows.Forms.Form

    Public Enum Manifest_Mode
        ADD = 0
        TRANSPORT_GROUP = 1
    End Enum

    Private _Mode As Manifest_Mode
    Public Route_Index As String = ""
    Public SubRoute_Index As String = ""
    Public IsSubManifest As Integer = 0
    ''' <summary>
    ''' Empty lists every process: deliveries (10) and pick-ups of returned goods (27) share a truck.
    ''' </summary>
    Public Process_Id As String = ""

    Friend WithEvents rdbCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRoute As System.Windows.Forms.RadioButton
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents grdSO As System.Windows.Forms.DataGridView
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    Public Sub New(ByVal pMode As Manifest_Mode)
        _Mode = pMode
        InitializeComponent()
    End Sub

    Public ReadOnly Property Mode() As Manifest_Mode
        Get
            Return _Mode
        End Get
    End Property

    Private Sub InitializeComponent()
        Me.rdbCustomer = New RadioButton With {.Name = "rdbCustomer", .Text = "By customer", .Location = New Point(12, 12), .AutoSize = True, .Checked = True}
        Me.rdbRoute = New RadioButton With {.Name = "rdbRoute", .Text = "By route", .Location = New Point(130, 12), .AutoSize = True}
        Me.txtSalesOrder_No = New TextBox With {.Name = "txtSalesOrder_No", .Location = New Point(240, 10), .Width = 180}
        Me.btnSearch = New Button With {.Name = "btnSearch", .Text = "Search", .Location = New Point(426, 8), .Size = New Size(80, 24)}
        Me.grdSO = New DataGridView With {.Name = "grdSO", .Location = New Point(12, 42), .Size = New Size(760, 370), .AllowUserToAddRows = False,
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.btnLoad = New Button With {.Name = "btnLoad", .Text = "Load", .Location = New Point(606, 422), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(692, 422), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.Controls.AddRange(New Control() {rdbCustomer, rdbRoute, txtSalesOrder_No, btnSearch, grdSO, btnLoad, btnExit})
        Me.Name = "frmTransportBillLoad"
        Me.Text = "Truck load"
        Me.ClientSize = New Size(784, 460)
    End Sub

    ''' <summary>
    ''' The filter appended to getSO_Totruck: the preset route and sub-route in ADD mode and the
    ''' typed order-number prefix; sorted by customer or by route as the radio buttons say.
    ''' </summary>
    Public Function GetWhere() As String
        Dim strWhere As String = ""
        If _Mode = Manifest_Mode.ADD Then
            If Route_Index <> "" Then strWhere &= " AND Route_Index = '" & Route_Index.Replace("'", "''") & "' "
            If SubRoute_Index <> "" Then strWhere &= " AND SubRoute_Index = '" & SubRoute_Index.Replace("'", "''") & "' "
        End If
        If txtSalesOrder_No.Text.Trim <> "" Then strWhere &= " AND SalesOrder_No LIKE '" & txtSalesOrder_No.Text.Trim.Replace("'", "''") & "%' "
        If rdbCustomer.Checked Then
            strWhere &= " ORDER BY Customer_Name, SalesOrder_No "
        Else
            strWhere &= " ORDER BY Route_Index, SubRoute_Index, SalesOrder_No "
        End If
        Return strWhere
    End Function

    Private Sub LoadSO()
        Dim oTM As New tb_TransportManifest(tb_TransportManifest.enuOperation_Type.SEARCH)
        oTM.getSO_Totruck(GetWhere(), IsSubManifest, Process_Id, False)
        grdSO.DataSource = oTM.DataTable
        For Each col As DataGridViewColumn In grdSO.Columns
            col.ReadOnly = col.Name <> "chkSelect"
        Next
    End Sub

    Private Sub frmTransportBillLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadSO()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, rdbCustomer.CheckedChanged
        Try
            LoadSO()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new manifest with the ticked orders; the list is read again after it closes.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Try
            grdSO.EndEdit()
            Dim dt As DataTable = CType(grdSO.DataSource, DataTable)
            If dt Is Nothing Then Exit Sub
            ' The current row's tick is committed to its DataRow, so the Select below sees it.
            BindingContext(dt).EndCurrentEdit()
            Dim rows() As DataRow = dt.Select("chkSelect = True")
            If rows.Length = 0 Then
                W_Language.W_MSG_Information_ByIndex(W_Language.W_MSG_INFORMATIONType.MSG_I_NoDataToProcess)
                Exit Sub
            End If
            Dim frm As New frmTransportLoadDoc(frmTransportLoadDoc.Manifest_Mode.ADD)
            frm.dataTable = rows.CopyToDataTable()
            frm.IsSubManifest = IsSubManifest
            If Process_Id <> "" Then frm.Process_Id = CInt(Process_Id)
            frm.ShowDialog()
            LoadSO()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
