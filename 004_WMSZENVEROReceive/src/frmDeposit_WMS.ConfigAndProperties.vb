' Holds the receive form's caller-set options and stored values, plus private helpers that shape
' the form before use. Config_Order and Config_OrderItem read field-configuration rows, and each
' row names a control group or grid column to hide, move or remove. The other helpers fill combo
' boxes from lookup tables: document types, plan-receive references, report names and customer
' contacts. They return nothing and act directly on controls, so they can run only after
' InitializeComponent has created those controls. The flag and default properties only store
' values and have no side effects in this code.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices

Imports DataRow = System.Data.DataRow

Imports DataColumn = System.Data.DataColumn
Imports DataTable = System.Data.DataTable


Imports CrystalDecisions.CrystalReports.Engine.ReportDocument
Imports CrystalDecisions.CrystalReports.Engine.ReportClass
Imports CrystalDecisions.CrystalReports.Engine
Imports GarteMex
Imports WMS_SM_Formula

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns of the order-item grid. Config_OrderItem finds columns by their Name string, not by
    ''' these field names, so a rename in the designer must also be made in the configuration data.
    ''' </summary>
    Friend WithEvents Col_Tax2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tax3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tax4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tax5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_str6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemDefinition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_ItemDefinition As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cbo_HandlingType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents chk_Mfg_Date As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Mfg_Date As WMS_STD_Master.CalendarColumn
    Friend WithEvents chkExp_date As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Exp_Date As WMS_STD_Master.CalendarColumn
    Friend WithEvents col_Reference As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reference2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Coment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plan_Process As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentPlan_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentPlan_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentPlanItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ratio As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private. They start as False and 0 and are not read or written
    ''' anywhere in this code.
    ''' </summary>
    Dim USE_REPORTPRINTOUT_BOND As Boolean = False
    Dim Counter As Integer = 0

#Region "Member Variable"
    ''' <summary>
    ''' This is the only backing field here with no initializer, so Order_Index returns Nothing
    ''' unless the UPDATE constructor or the property setter has set it. Every other string field
    ''' starts as "".
    ''' </summary>
    Private _order_index As String
    Private _CustomerIndex As String = ""
    Private _strPathName As String = ""
    Private _strFileName As String = ""
    Private _strLongFilePath As String = ""
    Private _SalesOrderIndex As String = ""
    Private _strPlanReceive As String = ""
    ''' <summary>
    ''' A value of 0 means no process id has been assigned yet.
    ''' </summary>
    Private _AutoPlanByProcess_id As Integer = 0
    Private _strDocumentType As String = ""
    Private _ReceiveType As Integer = 0
    Private _tmpLocation_Alias As String = ""
    Private _tmpTotalQty_PutAway As Double = 0
    Private _tmpQty_PutAway As Double = 0
    Private _WithdrawStatus As Boolean = False
    Private _CustomerID As String = ""
    Private _CustomerName As String = ""
    Private _USE_Gen_SystemLOT As Boolean = False
    Private _USE_PACKING_NEW_PRODUCTION As Boolean = False
    Private _USE_RECEIVED_QTY As Boolean = False
    Private _USE_BLOCK_LOT As Boolean = False
    Private _USE_PUTAWAY_BTNCONFIRM As Boolean = False
    Private _USE_BRANCH_ID As Boolean = False
    Private _Auto_Fill_Ref1_To As String = ""
    Private _Auto_Fill_Ref2_To As String = ""
    Private _DEFAULT_ImagePath As String = ""
#End Region

#Region "Config"
    ''' <summary>
    ''' These have no initializers, so they start as 0, Nothing and the enum's zero value until the
    ''' caller sets them through the Config Default properties.
    ''' </summary>
    Private _DEFAULT_QTY As Double
    Private _DEFAULT_ITEMSTATUS As String
    Private _DEFAULT_AUTO_TAG As enmGenTag_Type
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every helper below works on controls it creates.
    ''' objStatus records the operation mode for the rest of the form.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        InitializeComponent()
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' The order index is kept only in UPDATE mode. In any other mode the argument is ignored and
    ''' Order_Index stays Nothing.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Order_Index As String)
        InitializeComponent()
        objStatus = Operation_Type
        If Operation_Type = enuOperation_Type.UPDATE Then
            _order_index = Order_Index
            Me.Order_Index = _order_index
        End If
    End Sub
    Public Property Order_Index() As String
        Get
            Return _order_index
        End Get
        Set(ByVal strOrder_Index As String)
            _order_index = strOrder_Index

        End Set
    End Property
    Public Property OrderItem_Id() As String
        Get
            Return _OrderItem_Id
        End Get
        Set(ByVal strOrderItem_Id As String)
            _OrderItem_Id = strOrderItem_Id
        End Set
    End Property
    Public Property LocationID() As String
        Get
            Return _LocationID
        End Get
        Set(ByVal strLocationID As String)
            _LocationID = strLocationID
        End Set
    End Property

#Region "Private Sub"
    ''' <summary>
    ''' Each row returned by getFieldConfig names one field to suppress. A name that matches no
    ''' branch is skipped without error, and an empty table leaves the layout unchanged. For
    ''' example, a row "Str1" hides lblStr1 and txtStr1, then widens txtRef_No1 to 340 so it fills
    ''' the freed space beside it.
    ''' </summary>
    Private Sub Config_Order()
        Dim objDB As New tb_Order
        Dim objDT As New DataTable
        Dim dr As DataRow
        Try
            ' Both time boxes get the current 24-hour time, for example 14:05. This runs before
            ' the config query, so it still happens if that query fails.
            txtTime.Text = DateTime.Now.ToString("HH:mm")
            txtOrderReturnTime.Text = DateTime.Now.ToString("HH:mm")
            objDT = objDB.getFieldConfig

            If objDT.Rows.Count > 0 Then
                Dim strField_Name As String
                Dim Cout As Integer = 0
                For Each dr In objDT.Rows
                    ' Trim removes surrounding spaces, so a stored name such as "Ref_No1 " still
                    ' matches its branch.
                    strField_Name = Trim(dr("Field_Name")).ToString
                    If strField_Name = "USE_QtyPck" Then
                        txtQtyPck.Visible = False
                        lblQtyPck.Visible = False
                        ' When the quantity-per-pack field is hidden, the comment label and box
                        ' move to fixed coordinates and grow to 340 by 41 to take its place.
                        lblComment.Location = New Point(500, 165)
                        txtComment.Location = New Point(577, 157)
                        txtComment.Size = New Size(340, 41)
                    ElseIf strField_Name = "Ref_No1" Then
                        lblRef_No1.Visible = False
                        txtRef_No1.Visible = False
                    ElseIf strField_Name = "Ref_No2" Then
                        lblRef_No2.Visible = False
                        txtRef_No2.Visible = False
                    ElseIf strField_Name = "Ref_No3" Then
                        lblRef_No3.Visible = False
                        txtRef_No3.Visible = False
                    ElseIf strField_Name = "Ref_No4" Then
                        lblRef_No4.Visible = False
                        txtRef_No4.Visible = False
                    ElseIf strField_Name = "Ref_No5" Then
                        lblRef_No5.Visible = False
                        txtRef_No5.Visible = False
                    ElseIf strField_Name = "Str1" Then
                        lblStr1.Visible = False
                        txtStr1.Visible = False
                        txtRef_No1.Width = 340
                    ElseIf strField_Name = "Str2" Then
                        lblStr2.Visible = False
                        txtStr2.Visible = False
                        txtRef_No2.Width = 340
                    ElseIf strField_Name = "Str3" Then
                        lblStr3.Visible = False
                        txtStr3.Visible = False
                        txtRef_No3.Width = 340
                    ElseIf strField_Name = "Str4" Then
                        lblStr4.Visible = False
                        txtStr4.Visible = False
                        txtRef_No4.Width = 340
                    ElseIf strField_Name = "Str5" Then
                        lblStr5.Visible = False
                        txtStr5.Visible = False
                    ElseIf strField_Name = "ASN_No" Then
                        lblASN_No.Visible = False
                        txtASN_No.Visible = False
                    ElseIf strField_Name = "Invoice_No" Then
                        lblInvoice_No.Visible = False
                        txtInvoice_No.Visible = False
                    ElseIf strField_Name = "Handling_Type" Then
                        lblType.Visible = False
                        cboType.Visible = False
                        ' Hiding the handling-type combo lets txtStr5 widen to 340, following the
                        ' same pattern as the Str1 to Str4 rows above.
                        txtStr5.Width = 340
                    ElseIf strField_Name = "Control_Pallet" Then
                        ' These Control_ rows remove whole tab pages rather than hiding them. The
                        ' page disappears from the tab strip, and nothing in this code adds it
                        ' back.
                        tbcOrder.TabPages.Remove(tbpPallet)
                    ElseIf strField_Name = "Control_Asset" Then
                        tbcOrder.TabPages.Remove(tbpAsset)
                    ElseIf strField_Name = "Control_Delivery" Then
                        tbcOrder.TabPages.Remove(tbpDelivery)
                    ElseIf strField_Name = "Control_Image" Then
                        tbcOrder.TabPages.Remove(tbpImage)
                    ElseIf strField_Name = "Control_ImportExport" Then
                        tabHeader.TabPages.Remove(tabImportExport)
                    ElseIf strField_Name = "ApprovedBy_Name" Then
                        txtApprovede_By.Visible = False
                        lblApprovede_By.Visible = False
                    ElseIf strField_Name = "Checker_Name" Then
                        txtChecker_Name.Visible = False
                        lblChecker_Name.Visible = False
                    ElseIf strField_Name = "Supplier_Index" Then
                        lblSupplier_Index.Visible = False
                        txtSupplier_Id.Visible = False
                        btnSeachSupplier.Visible = False
                        txtSupplier_Name.Visible = False
                    ElseIf strField_Name = "Department_Index" Then
                        lblDepartment.Visible = False
                        txtDepartment_Id.Visible = False
                        btnSeachDepartment.Visible = False
                        txtDepartment_Name.Visible = False
                    ElseIf strField_Name = "ReceiveType" Then
                        chkReceiveType.Visible = False
                    ElseIf strField_Name = "Control_PlanReceive" Then
                        lblPO_No_Head.Visible = False
                        cboPlanReceive.Visible = False
                        btnPopUp_PO.Visible = False
                        txtPlanReceive.Visible = False
                        btnPo_Item.Visible = False
                    ElseIf strField_Name = "btnBarcode" Then
                        btnBarCode.Visible = False
                    ElseIf strField_Name = "Consignee_Index" Then
                        lbConsignee.Visible = False
                        txtConsignee_ID.Visible = False
                        btnConsignee.Visible = False
                        txtConsignee_Name.Visible = False
                        ' With the consignee controls hidden, the panel below them moves up to (1,
                        ' 104) to close the gap.
                        PnlNoConsignee.Location = New Point(1, 104)
                    End If
                    ' Cout counts the rows processed, but nothing reads the value.
                    Cout += 1
                Next
            End If
        Catch ex As Exception
            ' Failures go to the caller. Config_OrderItem handles its errors differently, by
            ' showing a message box.
            Throw ex
        Finally
            objDT = Nothing
            objDB = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Each config row's Controls_Name value is used as a grid column name, and that column is
    ''' hidden. If a name matches no column, the indexer throws and the catch shows the message. Any
    ''' rows after the bad one are then left unprocessed, so their columns stay visible.
    ''' </summary>
    Private Sub Config_OrderItem()
        Dim objDB As New tb_OrderItem
        Dim objDT As New DataTable
        Dim dr As DataRow
        Try
            objDT = objDB.getFieldConfig

            If objDT.Rows.Count > 0 Then
                For Each dr In objDT.Rows
                    grdOrderItem.Columns(dr("Controls_Name").ToString).Visible = False
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objDT = Nothing
            objDB = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboDocumentType to the document types for the given process. The combo shows
    ''' Description and uses DocumentType_Index as the selected value. DisplayMember and ValueMember
    ''' are set before DataSource so that the list is built with them already in place.
    ''' </summary>
    Private Sub getDocumentType(ByVal Process_Id As Integer)
        Dim objDB As New ms_DocumentType(ms_DocumentType.enuOperation_Type.LOADED)
        Dim objDT As New DataTable

        Try
            objDB.getDocumentType(Process_Id)
            objDT = objDB.DataTable
            With cboDocumentType

                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"

                .DataSource = objDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objDB = Nothing
            objDT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds cboPlanReceive to the reference processes for the given process id, using
    ''' Ref_Process_Id as the value.
    ''' </summary>
    Private Sub getProcess_Ref(ByVal Process_Id As Integer)
        Dim objDB As New ms_DocumentType(ms_DocumentType.enuOperation_Type.LOADED)
        Dim objDT As New DataTable

        Try
            objDB.getProcess_Reference(Process_Id)
            objDT = objDB.DataTable
            With cboPlanReceive

                ' The display column follows the current UI language: Thai shows Description_th
                ' and English shows Description_en. Any other language leaves DisplayMember
                ' unchanged.
                Select Case WV_Language.Current_Language
                    Case W_Language.enmLanguage.Thai
                        .DisplayMember = "Description_th"
                    Case W_Language.enmLanguage.English
                        .DisplayMember = "Description_en"
                End Select
                .ValueMember = "Ref_Process_Id"

                .DataSource = objDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objDB = Nothing
            objDT = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboPrint with the reports configured for the process. The combo shows Description, and
    ''' SelectedValue gives the Report_Name of the chosen report.
    ''' </summary>
    Private Sub getReportName(ByVal Process_Id As Integer)
        Dim objDB As New config_Report
        Dim objDT As New DataTable

        Try
            objDB.GetListReportName(Process_Id)
            objDT = objDB.DataTable
            With cboPrint

                .DisplayMember = "Description"
                .ValueMember = "Report_Name"

                .DataSource = objDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            objDB = Nothing
            objDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Only the first returned row is used. Its three contact columns become up to three combo
    ''' items, and blank ones are skipped. For example, if the first and third contacts are filled
    ''' and the second is "", the combo gets two items and the first one is selected.
    ''' </summary>
    Private Sub getCustomerContact(ByVal Cuntomer_Index As String)
        Dim objDB As New ms_Customer(ms_Customer.enuOperation_Type.LOADED)
        Dim objDT As New DataTable
        Try
            objDB.getCustomerContact(Cuntomer_Index)
            objDT = objDB.DataTable
            ' The list is cleared first, so a customer with no contact row leaves the combo empty.
            cboContact_Name.Items.Clear()
            ' Text is cleared as well as Items, so a name typed or chosen for the previous
            ' customer does not carry over.
            cboContact_Name.Text = ""
            If objDT.Rows.Count > 0 Then

                If objDT.Rows(0)("Contact_Person").ToString <> "" Then
                    cboContact_Name.Items.Add(objDT.Rows(0)("Contact_Person").ToString)
                End If
                If objDT.Rows(0)("Contact_Person2").ToString <> "" Then
                    cboContact_Name.Items.Add(objDT.Rows(0)("Contact_Person2").ToString)
                End If
                If objDT.Rows(0)("Contact_Person3").ToString <> "" Then
                    cboContact_Name.Items.Add(objDT.Rows(0)("Contact_Person3").ToString)
                End If
                ' The first item is selected only if at least one contact was added. If all three
                ' are blank, the combo stays empty with Text "".
                If cboContact_Name.Items.Count > 0 Then cboContact_Name.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objDB = Nothing
            objDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The plan-by-process id is stored here for the caller. A value of 0 is its unset state.
    ''' </summary>
    Public Property AutoPlanByProcess_id() As Integer
        Get
            Return _AutoPlanByProcess_id
        End Get
        Set(ByVal intAutoPlanid As Integer)
            _AutoPlanByProcess_id = intAutoPlanid
        End Set
    End Property
    ''' <summary>
    ''' Holds the caller's plan-receive string, which starts as "".
    ''' </summary>
    Public Property strPlanReceive() As String
        Get
            Return _strPlanReceive
        End Get
        Set(ByVal strPlan_Receive As String)
            _strPlanReceive = strPlan_Receive
        End Set
    End Property

    ''' <summary>
    ''' Stores the receive type as an integer code, which starts at 0. The setter only assigns the
    ''' value and applies no range check.
    ''' </summary>
    Public Property ReceiveType() As Integer
        Get
            Return _ReceiveType
        End Get
        Set(ByVal intAutoPlanid As Integer)
            _ReceiveType = intAutoPlanid
        End Set
    End Property
    ''' <summary>
    ''' A plain flag that starts as False. Setting it changes nothing on the form by itself.
    ''' </summary>
    Public Property WithdrawStatus() As Boolean
        Get
            Return _WithdrawStatus
        End Get
        Set(ByVal strReceive As Boolean)
            _WithdrawStatus = strReceive
        End Set
    End Property
    ''' <summary>
    ''' Customer index, ID and name are stored separately and are not kept in sync. Setting one does
    ''' not fill the others or call getCustomerContact.
    ''' </summary>
    Public Property CustomerIndex() As String
        Get
            Return _CustomerIndex
        End Get
        Set(ByVal strCustomerIndex As String)
            _CustomerIndex = strCustomerIndex
        End Set
    End Property


    Public Property SalesOrderIndex() As String
        Get
            Return _SalesOrderIndex
        End Get
        Set(ByVal strSalesOrder As String)
            _SalesOrderIndex = strSalesOrder
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes _Location_Alias, which is separate from the _tmpLocation_Alias field
    ''' declared above.
    ''' </summary>
    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal strLocation_Alias As String)
            _Location_Alias = strLocation_Alias
        End Set
    End Property


    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal strCustomerID As String)
            _CustomerID = strCustomerID
        End Set
    End Property

    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal strCustomerName As String)
            _CustomerName = strCustomerName
        End Set
    End Property

    ''' <summary>
    ''' The USE_ flags are plain switches set by the caller, and each starts as False. Setting one
    ''' does not show, hide or re-lay out any control here; only the code that reads it later acts
    ''' on it.
    ''' </summary>
    Public Property USE_Gen_SystemLOT() As Boolean
        Get
            Return _USE_Gen_SystemLOT
        End Get
        Set(ByVal flg As Boolean)
            _USE_Gen_SystemLOT = flg
        End Set
    End Property

    Public Property USE_PACKING_NEW_PRODUCTION() As Boolean
        Get
            Return _USE_PACKING_NEW_PRODUCTION
        End Get
        Set(ByVal flg As Boolean)
            _USE_PACKING_NEW_PRODUCTION = flg
        End Set
    End Property

    Public Property USE_RECEIVED_QTY() As Boolean
        Get
            Return _USE_RECEIVED_QTY
        End Get
        Set(ByVal flg As Boolean)
            _USE_RECEIVED_QTY = flg
        End Set
    End Property

    Public Property USE_BLOCK_LOT() As Boolean
        Get
            Return _USE_BLOCK_LOT
        End Get
        Set(ByVal flg As Boolean)
            _USE_BLOCK_LOT = flg
        End Set
    End Property

    Public Property USE_PUTAWAY_BTNCONFIRM() As Boolean
        Get
            Return _USE_PUTAWAY_BTNCONFIRM
        End Get
        Set(ByVal flg As Boolean)
            _USE_PUTAWAY_BTNCONFIRM = flg
        End Set
    End Property

    Public Property USE_BRANCH_ID() As Boolean
        Get
            Return _USE_BRANCH_ID
        End Get
        Set(ByVal flg As Boolean)
            _USE_BRANCH_ID = flg
        End Set
    End Property
#End Region

#Region "Config Default"
    ''' <summary>
    ''' The default quantity starts at 0 until the caller supplies one.
    ''' </summary>
    Public Property DEFAULT_QTY() As Double
        Get
            Return _DEFAULT_QTY
        End Get
        Set(ByVal value As Double)
            _DEFAULT_QTY = value
        End Set
    End Property
    ''' <summary>
    ''' The default item status starts as Nothing, because the backing field has no initializer.
    ''' </summary>
    Public Property DEFAULT_ITEMSTATUS() As String
        Get
            Return _DEFAULT_ITEMSTATUS
        End Get
        Set(ByVal value As String)
            _DEFAULT_ITEMSTATUS = value
        End Set
    End Property
    ''' <summary>
    ''' The default auto-tag mode starts at the enum's zero value until it is set.
    ''' </summary>
    Public Property DEFAULT_AUTO_TAG() As enmGenTag_Type
        Get
            Return _DEFAULT_AUTO_TAG
        End Get
        Set(ByVal value As enmGenTag_Type)
            _DEFAULT_AUTO_TAG = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other defaults, the image path starts as "" rather than Nothing.
    ''' </summary>
    Public Property DEFAULT_ImagePath() As String
        Get
            Return _DEFAULT_ImagePath
        End Get
        Set(ByVal value As String)
            _DEFAULT_ImagePath = value
        End Set
    End Property
#End Region

End Class
