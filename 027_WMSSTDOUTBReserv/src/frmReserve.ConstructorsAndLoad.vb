' Handles the reservation form's startup and shutdown, plus its customer lookups. Each constructor
' records the operation type, and the UPDATE form also records the reservation index. Load then
' translates the screen, fills lookups for process 17, and either draws a new index (ADD) or loads
' the saved header and locations (UPDATE). It then locks controls according to
' DocumentStatusValue. On closing, each grid row flagged NewItem=1 has its reserved balance
' released through PICKING, followed by a balance check that can end the application.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_OUTB_Reserv_Datalayer
Imports WMS_STD_Formula
Partial Public Class frmReserve
    Inherits System.Windows.Forms.Form

#Region "============================== Declare Variable =============================="
    'เก็บประวัติการทำงาน
    Private _Plan_Process As Integer = -9

    Private _DocumentPlanItem_Index As String = ""
    Private _DocumentPlan_No As String = ""
    Private _Reference As String = ""
    Private _Reference2 As String = ""

    Private _AssetLocationBalance_Index As String = ""
    Private _Asset_No As String = ""
    Private _AssetSerial_No As String = ""
    Private _isSerail As Boolean = False

    ''' <summary>
    ''' Public so a caller can set it before the form is shown. Load reads it after the header load,
    ''' and the default "0" matches no status case, so every control keeps its designer state.
    ''' </summary>
    Public DocumentStatusValue As String = "0"
    ''' <summary>
    ''' Load passes the literal 17 to its lookups rather than this field, so changing this value
    ''' alone does not change which process they use.
    ''' </summary>
    Private _intDefaultProcess_ID As Integer = 17
    'ใช้สำหรับกำหนดค่า default ของ Item_Status
    Private _strDefaultStatus_Index As String = ""
    Private _strDefaultItemStatus As String = ""
    Private _strOrder_Index As String = ""

    Private _Reserve_NO As String
    '-----------------------NewItem-----------------
    Private _NewItem As Integer = 0
#End Region

    Public Property Reserve_index() As String
        Get
            Return _Reserve_index
        End Get
        Set(ByVal value As String)
            _Reserve_index = value
        End Set
    End Property

#Region "============================== Form =============================="
    Sub New(ByVal Operation_Type As enuOperation_Type)
        ' ลบการเรียกส่วนนี้ออกไม่ได้เนื่องจากว่าเป็นส่วนที่ใช้ API
        ' สร้างวัตถุ
        InitializeComponent()
        ' เพิ่มการเริ่มต้นตอน new 
        objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' The index argument is kept only for UPDATE. For any other operation type it is ignored, and
    ''' Load draws a fresh index in the ADD branch.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Reserve_index As String)
        ' ลบการเรียกส่วนนี้ออกไม่ได้เนื่องจากว่าเป็นส่วนที่ใช้ API
        ' สร้างวัตถุ
        InitializeComponent()
        ' สร้างเพิ่ม
        objStatus = Operation_Type
        If objStatus = enuOperation_Type.UPDATE Then
            _Reserve_index = Reserve_index
        End If

    End Sub

    Private Sub frmReserve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' แปลภาษา   
            Dim lc As New W_Language(W_Module.enmLanguage.Eng)
            ' The same id 17 is used for the form captions and for the grid column headers, so
            ' both are translated from one set.
            lc.SwitchLanguage(Me, 17)
            lc.SW_Language_Column(Me, grdReserveItemLocation, 17)
            lc = Nothing

            ' เลือก Transaction Type จาก Process_Id 
            getDocumentType(17)
            ' เลือก CompanyPrint จาก Process_Id
            getReportName(17)

            'Set CUstomer Default 
            SetDEFAULT_CUSTOMER_INDEX()

            'Load ค่าเริ่มต้น Item Status and ItemLocation
            LoadDefalt_ItemStautsAndLocation()
            config_Reserve()
            config_ReserveItem()

            ' Columns are defined by config_ReserveItem, so auto-generation is turned off to stop
            ' the bound table adding its own columns.
            grdReserveItemLocation.AutoGenerateColumns = False

            txtUser.Text = W_Module.WV_UserName

            Select Case objStatus
                Case enuOperation_Type.ADD
                    ' A new reservation takes its key from the system auto-number under
                    ' "Reserve_index" before anything is saved.
                    Dim acc As Sy_Temp_AutoNumber = New Sy_Temp_AutoNumber
                    _Reserve_index = acc.getSys_Value("Reserve_index")
                    acc = Nothing
                Case enuOperation_Type.UPDATE
                    getReserveHeader(_Reserve_index)
                    GetReserveLocation_Edit(_Reserve_index)
                    cboPrint.Enabled = True
                    btnPrint.Enabled = True
            End Select

            ' The status codes are plain strings. "1" keeps Save and Delete available; "-1" and
            ' "3" disable saving and editing; "2" and "4" disable item changes but leave Save
            ' enabled.
            Select Case DocumentStatusValue
                Case "1"
                    txtReserve_No.ReadOnly = True
                    btnSeachCustomer.Enabled = False
                    btnOrderNO.Enabled = False


                Case "-1", "3"
                    txtReserve_No.ReadOnly = True
                    btnSeachCustomer.Enabled = False
                    btnCustomerShipping.Enabled = False
                    btnDelete.Enabled = False
                    btnAddItem.Enabled = False
                    btnSave.Enabled = False

                Case "2", "4"
                    txtReserve_No.ReadOnly = True
                    btnSeachCustomer.Enabled = False
                    btnDelete.Enabled = False
                    btnAddItem.Enabled = False
                    btnSave.Enabled = True


            End Select

        Catch ex As Exception
            ' Errors rethrown by the helpers called above land here and are shown as a message,
            ' leaving the form open with whatever was filled so far.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmReserve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' An empty grid means nothing was reserved in this session, so there is nothing to
            ' release.
            If grdReserveItemLocation.RowCount = 0 Then
                Exit Sub
            End If
            Dim dtAll As New DataTable
            dtAll = grdReserveItemLocation.DataSource
            ' Accepting changes first marks every row as unchanged, so rows already removed from
            ' the grid are dropped and only the remaining NewItem=1 rows are released.
            dtAll.AcceptChanges()
            Dim dr As DataRow()
            dr = dtAll.Select("NewItem=1")

            For Each i As DataRow In dr
                Dim oPickingLayer As New PICKING(PICKING.enmPicking_Type.Add)
                Dim LocationBalance_Index As String
                Dim Qty As Double
                Dim Weight As Double
                Dim Volume As Double
                Dim Package_Qty As Double
                Dim Price_Out As Double

                LocationBalance_Index = i("LocationBalance_Index").ToString
                ' Each cell is read as text and converted to Double implicitly. A blank cell fails
                ' the conversion, jumps to the Catch, and leaves the later rows unreleased.
                Qty = i("Qty").ToString
                Weight = i("WeightOut").ToString
                Volume = i("VolumeOut").ToString
                Package_Qty = i("QtyItemOut").ToString
                Price_Out = i("Price_Out").ToString
                oPickingLayer.DELETE_RESERVLOCATIONBALANCE(LocationBalance_Index, Qty, Weight, Volume, _
                                                 Package_Qty, Price_Out)
                ' Only rows tied to an asset balance get the second release, which is given the
                ' same quantities as the location release.
                If i("AssetLocationBalance_Index").ToString <> "" Then
                    Dim asset As New tb_AssetLocationBalance
                    Dim AssetLocationBalance_Index As String
                    AssetLocationBalance_Index = i("AssetLocationBalance_Index").ToString
                    oPickingLayer.DELETE_RESERV_ASSETLOCATIONBALANCE(AssetLocationBalance_Index, Qty, Weight, Volume, _
                    Package_Qty, Price_Out)

                End If
            Next
            Dim CHK As New W_Function(W_Function.enmChkException.Close)
            ' Runs after all releases. If the check reports an error, the user is told that the
            ' stock totals are wrong and to contact the administrator, and the whole application
            ' exits.
            If CHK.CHK_EXCEPTION_ERROR Then
                W_Language.W_MSG_Information("ยอดสินค้าในระบบผิดพลาด กรุณาติดต่อ Administrator")
                Application.Exit()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim oDocumentTypeLayer As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ' The search fills the layer's DataTable, which is then bound. Setting the members
            ' before DataSource keeps the combo from first showing raw rows.
            oDocumentTypeLayer.getDocumentType(Process_Id)
            dt = oDocumentTypeLayer.DataTable
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the locals does not unbind the list, because cboDocumentType still
            ' references the same table.
            oDocumentTypeLayer = Nothing
            dt = Nothing
        End Try
    End Sub

#End Region

#Region "=============================Control CUSTOMER================================="
    Private Sub getCustomer()
        Dim oCustomerLayer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ' The lookup key is the index held in the Tag, so Tag must be set beforehand; a
            ' Nothing Tag throws here and is rethrown. Only the first returned row is used.
            oCustomerLayer.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            dt = oCustomerLayer.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString

            Else
                ' With no match, all three fields are cleared so a stale index cannot stay paired
                ' with a different Id or name.
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""

            End If
        Catch ex As Exception
            Throw ex

        Finally
            oCustomerLayer = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub getCustomer_SearchID()
        Dim oCustomerLayer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            ' Unlike getCustomer, this searches by the Id the user typed. The text box is then
            ' rewritten with the Id from the first matched row, and the Tag with its index.
            oCustomerLayer.getPopup_Customer("Customer_Id", txtCustomer_Id.Text.ToString)
            dt = oCustomerLayer.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomer_Id.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex

        Finally
            oCustomerLayer = Nothing
            dt = Nothing
        End Try
    End Sub

#End Region
End Class
