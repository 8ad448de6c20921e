' Holds the pallet-slip form's settable context, its working state fields, its two constructors,
' and the helpers that fill its lookup combo boxes and print tag labels. Callers set order, SKU,
' plan and quantity properties before using the form; each property simply reads and writes a
' backing field. The lookup loaders each ask a datalayer object for a DataTable and bind it to one
' combo box, with Description as the display text. setTagBarcode pairs a label template with one
' tag view row, fills the named substrings on btFormat, then prints. It calls
' SetDEFAULT_ViewTagBarcode first so the view name it queries is current.
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports WMS_STD_INB_Receive_Datalayer
Imports System.Configuration
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION
Imports CrystalDecisions.CrystalReports.Engine

Imports BarcodeNETCore
Imports System.Windows.Forms
Partial Public Class frmPallet_Slip_OneByOne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents, so handlers can attach to them with Handles clauses.
    ''' </summary>
    Private WithEvents Label27 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents txtUnitWeight As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents txtUnitVolume As System.Windows.Forms.TextBox

    Public Property ConditionSql() As String
        Get
            Return _ConditionSql
        End Get
        Set(ByVal value As String)
            _ConditionSql = value
        End Set
    End Property

    ''' <summary>
    ''' The backing fields declared here start as "" rather than Nothing, so reading one of these
    ''' properties before it is set gives an empty string.
    ''' </summary>
    Private _CustomerIndex As String = ""
    Public Property CustomerIndex() As String
        Get
            Return _CustomerIndex
        End Get
        Set(ByVal value As String)
            _CustomerIndex = value
        End Set
    End Property

    Private _DEFAULT_ITEMSTATUS_INDEX As String = ""
    Public Property DEFAULT_ITEMSTATUS_INDEX() As String
        Get
            Return _DEFAULT_ITEMSTATUS_INDEX
        End Get
        Set(ByVal value As String)
            _DEFAULT_ITEMSTATUS_INDEX = value
        End Set
    End Property
    Private _DEFAULT_ERPLocation As String = ""
    Public Property DEFAULT_ERPLocation() As String
        Get
            Return _DEFAULT_ERPLocation
        End Get
        Set(ByVal value As String)
            _DEFAULT_ERPLocation = value
        End Set
    End Property
    Private _Ref_DOCUMENTTYPE_Index As String = ""
    Public Property Ref_DOCUMENTTYPE_Index() As String
        Get
            Return _Ref_DOCUMENTTYPE_Index
        End Get
        Set(ByVal value As String)
            _Ref_DOCUMENTTYPE_Index = value
        End Set
    End Property
    ''' <summary>
    ''' The properties from here down have no initializer on this page. Each just gets and sets the
    ''' field of the same name with a leading underscore.
    ''' </summary>
    Public Property ProductionOrder_Index() As String
        Get
            Return _ProductionOrder_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrder_Index = value
        End Set
    End Property

    Public Property ProductionOrder_No() As String
        Get
            Return _ProductionOrder_No
        End Get
        Set(ByVal value As String)
            _ProductionOrder_No = value
        End Set
    End Property

    Public Property Sku_Id() As String
        Get
            Return _Sku_Id
        End Get
        Set(ByVal value As String)
            _Sku_Id = value
        End Set
    End Property

    Private _SKU_index As String = ""
    Public Property SKU_index() As String
        Get
            Return _SKU_index
        End Get
        Set(ByVal value As String)
            _SKU_index = value
        End Set
    End Property

    Private _DEFAULT_DOCUMENT_TYPE As String = ""
    Public Property DEFAULT_DOCUMENT_TYPE() As String
        Get
            Return _DEFAULT_DOCUMENT_TYPE
        End Get
        Set(ByVal value As String)
            _DEFAULT_DOCUMENT_TYPE = value
        End Set
    End Property

    Public Property Expected_Delivery_Date() As String
        Get
            Return _Expected_Delivery_Date
        End Get
        Set(ByVal value As String)
            _Expected_Delivery_Date = value
        End Set
    End Property

    Public Property ProductionOrderTAG_Index() As String
        Get
            Return _ProductionOrderTAG_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrderTAG_Index = value
        End Set
    End Property


    Private _Tag_No As String = ""
    ''' <summary>
    ''' This property's own name carries the underscore, and it reads and writes Pallet_No directly
    ''' rather than an underscored field.
    ''' </summary>
    Public Property _Pallet_No() As String
        Get
            Return Pallet_No
        End Get
        Set(ByVal value As String)
            Pallet_No = value
        End Set
    End Property

    Private _TAGItem_Index As String = ""
    Public Property TAGItem_Index() As String
        Get
            Return _TAGItem_Index
        End Get
        Set(ByVal value As String)
            _TAGItem_Index = value
        End Set
    End Property
#Region "SKU_Information"


    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Index = value
        End Set
    End Property

    Public Property DocumentPlan_No() As String
        Get
            Return _DocumentPlan_No
        End Get
        Set(ByVal value As String)
            _DocumentPlan_No = value
        End Set
    End Property


    Public Property DocumentPlan_Date() As String
        Get
            Return _DocumentPlan_Date
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Date = value
        End Set
    End Property

    ''' <summary>
    ''' The quantity properties are Double, so fractional amounts such as 12.5 pass through
    ''' unchanged.
    ''' </summary>
    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Qty = value
        End Set
    End Property

    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal value As Double)
            _Qty = value
        End Set
    End Property

    Public Property Qty_Per_Pallet() As Double
        Get
            Return _Qty_Per_Pallet
        End Get
        Set(ByVal value As Double)
            _Qty_Per_Pallet = value
        End Set
    End Property

    Public Property Received_Qty() As Double
        Get
            Return _Received_Qty
        End Get
        Set(ByVal value As Double)
            _Received_Qty = value
        End Set
    End Property

    Public Property Remain_Qty() As Double
        Get
            Return _Remain_Qty
        End Get
        Set(ByVal value As Double)
            _Remain_Qty = value
        End Set
    End Property

    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal value As String)
            _DocumentType_Index = value
        End Set
    End Property

    Public Property Sku_NameTH() As String
        Get
            Return _Sku_NameTH
        End Get
        Set(ByVal value As String)
            _Sku_NameTH = value
        End Set
    End Property

    Public Property Sku_NameEN() As String
        Get
            Return _Sku_NameEN
        End Get
        Set(ByVal value As String)
            _Sku_NameEN = value
        End Set
    End Property

    Public Property Package_Name() As String
        Get
            Return _Package_Name
        End Get
        Set(ByVal value As String)
            _Package_Name = value
        End Set
    End Property

    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property DocumentPlanItem_Index() As String
        Get
            Return _DocumentPlanItem_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlanItem_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Like its neighbours, this only stores the value; nothing in this region checks it against
    ''' Remain_Qty or Total_Qty.
    ''' </summary>
    Public Property Min_Recive_Qty() As Double
        Get
            Return _Min_Recive_Qty
        End Get
        Set(ByVal value As Double)
            _Min_Recive_Qty = value
        End Set
    End Property

    Public Property QtyBaseUnit() As Double
        Get
            Return _QtyBaseUnit
        End Get
        Set(ByVal value As Double)
            _QtyBaseUnit = value
        End Set
    End Property
#End Region
    Private chkProcessStage As Integer = 0
    Private msg As String = ""
    Private _IS_GARRATO_RM As Boolean = False
    Private _PalletNo As String = ""
    Private _PalletNumber As String = ""
    ''' <summary>
    ''' This is read once, when the form instance is created, from the AppSettings key
    ''' Printer_Barcode_Name. If the key is absent, AppSettings returns Nothing.
    ''' </summary>
    Private _Printer_Barcode_Name As String = ConfigurationManager.AppSettings("Printer_Barcode_Name")
    Dim DEFAULT_ViewTagBarcode As String = ""
    ''' <summary>
    ''' Declared WithEvents so the print document's PrintPage and related events can be handled by
    ''' the form.
    ''' </summary>
    Private WithEvents docToPrint As New System.Drawing.Printing.PrintDocument
    Private serverdate As String = ""
    Private serverdate2 As String = ""
    Private chkEndSub As Boolean = False
    Friend chkQc As Integer = 0
    Private chkMax As Boolean = False
    Private chkPrintSet As Integer = 0
    Private _temp_TagIndex As String = ""
    Private _RatioPackage_index As String = ""
    Private _PackageQty_Index As String = ""
    Private _RatioQty As Double = 1

    ''' <summary>
    ''' InitializeComponent has to run before anything touches the controls. Only the operation type
    ''' is recorded here.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Order_Index is kept only when the operation type is UPDATE. For any other type the argument
    ''' is ignored and _ProductionOrder_Index keeps its prior value.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Order_Index As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type

        Select Case objStatus
            Case enuOperation_Type.UPDATE
                _ProductionOrder_Index = Order_Index
                _ProductionOrder_Index = _ProductionOrder_Index
        End Select
    End Sub

    ''' <summary>
    ''' This writes the string "name,driver,port" under the Device key of the windows section
    ''' through WriteProfileString. For example, ("P1", "winspool", "USB001") writes
    ''' "P1,winspool,USB001".
    ''' </summary>
    Private Sub SetDefaultPrinter(ByVal PrinterName As String, ByVal DriverName As String, ByVal PrinterPort As String)
        Dim DefaultPrinter As String = PrinterName & "," & DriverName & "," & PrinterPort
        WriteProfileString("windows", "Device", DefaultPrinter)
    End Sub

    ''' <summary>
    ''' The result is the Config_Value of the first row for ITEM_BARCODE_TEMPLATE. It is "" when
    ''' there is no row or when the lookup fails. A failure is shown to the user instead of being
    ''' thrown, so callers always get a value back.
    ''' </summary>
    Private Function GetItemBarcode_TemplateFile()
        Dim ConfigCustom As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Dim _TempFileName As String = ""

        Try
            ConfigCustom.GetConfig_Value("ITEM_BARCODE_TEMPLATE", "")
            dt = ConfigCustom.DataTable
            If dt.Rows.Count > 0 Then
                _TempFileName = dt.Rows(0)("Config_Value").ToString
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            dt = Nothing
            ConfigCustom = Nothing
        End Try
        Return _TempFileName
    End Function

    ''' <summary>
    ''' Each template row maps one label substring (Lable_Name) to one or two columns of the tag
    ''' view row. If either the template or the tag view comes back empty, the method returns
    ''' without printing and leaves Label8 untouched.
    ''' </summary>
    Private Sub setTagBarcode(ByVal PTag_No As String, ByVal TempPlate As String)
        Try
            Dim tagBarcodeDL As New config_TagBarcode
            Dim tagDL As New tb_TAG(tb_TAG.enuOperation_Type.Tranction)
            Dim labelName As String = ""
            Dim _fieldName1 As String = ""
            Dim _fieldName2 As String = ""

            tagBarcodeDL.GetAllAsDataTable_Template(TempPlate)
            Dim _dt As DataTable = tagBarcodeDL.GetDataTable
            If _dt.Rows.Count = 0 Then
                Exit Sub
            End If
            ' This must run before getConfig_View, because it sets the view name that the query
            ' below uses.
            Call SetDEFAULT_ViewTagBarcode()
            ' Only the first row of this result is read. Any further rows the view returns for the
            ' tag are ignored.
            tagDL.getConfig_View(DEFAULT_ViewTagBarcode, PTag_No)
            Dim _dtTagView As DataTable = tagDL.GetDataTable
            If _dtTagView.Rows.Count = 0 Then
                Exit Sub
            End If
            With btFormat
                ' Substrings are set in template row order. If two template rows name the same
                ' label, the later row's value is the one that prints.
                For i As Integer = 0 To _dt.Rows.Count - 1
                    labelName = _dt.Rows(i)("Lable_Name").ToString
                    _fieldName1 = _dt.Rows(i)("Field_Name1").ToString
                    _fieldName2 = _dt.Rows(i)("Field_Name2").ToString
                    Select Case _fieldName1
                        Case "Weight"
                            ' This tests the view's column named by _fieldName1. A value that is
                            ' not numeric, or not above zero, prints " - KGS." instead of a weight.
                            If IsNumeric(_dtTagView.Rows(0)(_fieldName1).ToString) Then
                                If _dtTagView.Rows(0)(_fieldName1).ToString > 0 Then
                                    ' A positive weight is formatted with grouping and two
                                    ' decimals, so 1234.5 prints as "1,234.50 KGS.". Like the
                                    ' other branches, this passes labelName as the substring name.
                                    .SetNamedSubStringValue(labelName, CDbl(_dtTagView.Rows(0)(_fieldName1)).ToString("##,##0.00") & " KGS.")
                                Else
                                    .SetNamedSubStringValue(labelName, " - KGS.")
                                End If
                            Else
                                .SetNamedSubStringValue(labelName, " - KGS.")
                            End If
                        Case "Order_Date"
                            ' CDate parses the column text using the current culture. Text it
                            ' cannot parse raises an exception, which reaches the Catch, marks the
                            ' status as Fail, and stops the print.
                            .SetNamedSubStringValue(labelName, CDate(_dtTagView.Rows(0)(_fieldName1).ToString).ToString("dd/MM/yyyy"))
                        Case Else
                            ' With a second field, the two column values are joined by a single
                            ' space, so "A" and "B" print as "A B". With no second field, only the
                            ' first column prints.
                            If _fieldName2 <> "" Then
                                .SetNamedSubStringValue(labelName, _dtTagView.Rows(0)(_fieldName1).ToString & " " & _dtTagView.Rows(0)(_fieldName2).ToString)
                            Else
                                .SetNamedSubStringValue(labelName, _dtTagView.Rows(0)(_fieldName1).ToString)
                            End If
                    End Select
                Next
                ' Printing happens only after every substring is filled, so a failure part-way
                ' through sends nothing to the printer.
                .PrintOut(False, False)
                Label8.Text = "Status : OK "
            End With
        Catch ex As Exception
            Label8.Text = "Status : Fail  "
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This reads the DEFAULT_VIEW_TAGBARCODE setting into DEFAULT_ViewTagBarcode. Any lookup error
    ''' is rethrown, and in setTagBarcode that aborts the print.
    ''' </summary>
    Public Sub SetDEFAULT_ViewTagBarcode()
        Dim configcustom As New config_CustomSetting
        Dim _dt As New DataTable
        Try
            configcustom.GetConfig_Value("DEFAULT_VIEW_TAGBARCODE", "")
            _dt = configcustom.DataTable
            If _dt.Rows.Count > 0 Then
                DEFAULT_ViewTagBarcode = _dt.Rows(0).Item("Config_Value").ToString
            Else
                ' The integer 0 is converted to the string "0" here, so that is the view name
                ' passed on when the setting has no row.
                DEFAULT_ViewTagBarcode = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _dt = Nothing
            configcustom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Process_Id picks which document types are listed. The Description column is shown and
    ''' DocumentTypePrintPallet_Index is the value.
    ''' </summary>
    Private Sub GetDocumentType(Process_Id As Integer)
        Dim _DL As New ms_DocumentType_PrintPallet(ms_DocumentType_PrintPallet.enuOperation_Type.Tranction)
        Dim _dt As New DataTable
        Try
            Dim strWhere As String = ""

            _DL.getDocumentTypePrintPallet(Process_Id)
            _dt = _DL.GetDataTable

            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentTypePrintPallet_Index"
                .DataSource = _dt
            End With

            ' The first row is selected explicitly. With an empty table the combo is bound but
            ' nothing is selected.
            If _dt.Rows.Count > 0 Then
                cboDocumentType.SelectedValue = _dt.Rows(0).Item("DocumentTypePrintPallet_Index").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _DL = Nothing
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The caller's strWhere filter goes straight to cboERP_Location. The table that ends up bound
    ''' is the one _DL exposes through GetDataTable after that call.
    ''' </summary>
    Private Sub GetERP_Locaiton(ByVal strWhere As String)
        Dim _DL As New ml_DocumentType
        Dim _dt As New DataTable

        Try
            _dt = _DL.cboERP_Location(strWhere)
            _dt = _DL.GetDataTable

            With cboERPLocation
                .DisplayMember = "Description"
                .ValueMember = "ERP_Location"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            _DL = Nothing
            _dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' These counters and flags start at zero, empty, or False. The one exception is _Frist_Opent,
    ''' which starts True.
    ''' </summary>
    Private _chkCounter As Integer = 0
    Private _chkNoProduciton As Integer = 0
    Private _DefaultDocumentPlan_Index As String = ""
    Private _Frist_Opent As Boolean = True
    Private _ShowTeamShift As Boolean = False
    ''' <summary>
    ''' An empty filter string is passed, so every production line the datalayer returns is listed.
    ''' </summary>
    Private Sub GetLine()
        Dim _dlProductionline As New ms_ProductionLine(ms_ProductionLine.enuOperation_Type.Tranction)
        Dim _dt As New DataTable
        Try
            _dlProductionline.getAllProductionLine("")
            _dt = _dlProductionline.DataTable
            With cboLine
                .DisplayMember = "Description"
                .ValueMember = "ProductionLine_Index"
                .DataSource = _dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            _dlProductionline = Nothing
            _dt = Nothing
        End Try
    End Sub

    Private _UsePrdLine As Boolean = False

    Private Sub GetPlant()
        Dim _dlPlant As New ms_Plant((ms_Plant.enuOperation_Type.Tranction))
        Dim _dt As New DataTable

        Try
            _dlPlant.SearchData_Click()
            _dt = _dlPlant.DataTable

            ' A placeholder row, with Plant_Index "-11" and a Thai description, is inserted at
            ' position 0 before binding. It therefore heads the list and is the item the combo
            ' shows first.
            Dim _dr As DataRow = _dt.NewRow()
            _dr("Plant_Index") = "-11"
            _dr("Description") = "ไม่ระบุ"
            _dt.Rows.InsertAt(_dr, 0)

            With cboPlant
                .DisplayMember = "Description"
                .ValueMember = "Plant_Index"
                .DataSource = _dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            _dlPlant = Nothing
            _dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other loaders, this one shows a failure to the user instead of rethrowing it. The
    ''' form carries on with cboMachinery left unbound.
    ''' </summary>
    Private Sub GetMachinery()
        Try
            Dim _objDL As New ProductionOrderTransaction_TAG(ProductionOrderTransaction_TAG.enuOperation_Type.Tranction)
            Dim _dt As New DataTable
            _objDL.SearchData_Machinery("")

            _dt = _objDL.GetDataTable

            With cboMachinery
                .ValueMember = "Machinery_Index"
                .DisplayMember = "Description"
                .DataSource = _dt
            End With
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
