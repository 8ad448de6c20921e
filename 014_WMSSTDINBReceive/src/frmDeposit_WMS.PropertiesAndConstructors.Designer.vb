Partial Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form


    Friend WithEvents Col_DimensionRatio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Net_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemPrice_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_PalletType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Pallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tax1 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents lblRef_No5 As System.Windows.Forms.Label
    Friend WithEvents txtStr9 As System.Windows.Forms.ComboBox
    Friend WithEvents lblStr9 As System.Windows.Forms.Label
    Friend WithEvents btnTag As System.Windows.Forms.Button
    Friend WithEvents btnStoreIn As System.Windows.Forms.Button

    Public Property USE_PUTAWAY_BY_TAG() As Boolean
        Get
            Return _USE_PUTAWAY_BY_TAG
        End Get
        Set(ByVal value As Boolean)
            _USE_PUTAWAY_BY_TAG = value
        End Set
    End Property

    Public Property Plan_Process() As frmDeposit_WMS.Receive_Process_Enum
        Get
            Return Receive_Process
        End Get
        Set(ByVal value As frmDeposit_WMS.Receive_Process_Enum)
            Receive_Process = value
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

    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Index = value
        End Set
    End Property

    Public Property WithdrawStatus() As Boolean
        Get
            Return _WithdrawStatus
        End Get
        Set(ByVal value As Boolean)
            _WithdrawStatus = value
        End Set
    End Property

    Public Property CustomerIndex() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property Location_Alias() As String
        Get
            Return _Location_Alias
        End Get
        Set(ByVal value As String)
            _Location_Alias = value
        End Set
    End Property

    Public Property CustomerID() As String
        Get
            Return _CustomerID
        End Get
        Set(ByVal value As String)
            _CustomerID = value
        End Set
    End Property

    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal value As String)
            _CustomerName = value
        End Set
    End Property

    Public Property status() As String
        Get
            Return _status
        End Get
        Set(ByVal value As String)
            _status = value
        End Set
    End Property

    Public Property USE_Gen_SystemLOT() As Boolean
        Get
            Return _USE_Gen_SystemLOT
        End Get
        Set(ByVal value As Boolean)
            _USE_Gen_SystemLOT = value
        End Set
    End Property

    Public Property USE_PACKING_NEW_PRODUCTION() As Boolean
        Get
            Return _USE_PACKING_NEW_PRODUCTION
        End Get
        Set(ByVal value As Boolean)
            _USE_PACKING_NEW_PRODUCTION = value
        End Set
    End Property

    Public Property USE_RECEIVED_QTY() As Boolean
        Get
            Return _USE_RECEIVED_QTY
        End Get
        Set(ByVal value As Boolean)
            _USE_RECEIVED_QTY = value
        End Set
    End Property

    Public Property USE_BLOCK_LOT() As Boolean
        Get
            Return _USE_BLOCK_LOT
        End Get
        Set(ByVal value As Boolean)
            _USE_BLOCK_LOT = value
        End Set
    End Property

    Public Property USE_PUTAWAY_BTNCONFIRM() As Boolean
        Get
            Return _USE_PUTAWAY_BTNCONFIRM
        End Get
        Set(ByVal value As Boolean)
            _USE_PUTAWAY_BTNCONFIRM = value
        End Set
    End Property

    Public Property USE_BRANCH_ID() As Boolean
        Get
            Return _USE_BRANCH_ID
        End Get
        Set(ByVal value As Boolean)
            _USE_BRANCH_ID = value
        End Set
    End Property

    Public Property DEFAULT_QTY() As Double
        Get
            Return _DEFAULT_QTY
        End Get
        Set(ByVal value As Double)
            _DEFAULT_QTY = value
        End Set
    End Property

    Public Property DEFAULT_ITEMSTATUS() As String
        Get
            Return _DEFAULT_ITEMSTATUS
        End Get
        Set(ByVal value As String)
            _DEFAULT_ITEMSTATUS = value
        End Set
    End Property

    Public Property DEFAULT_AUTO_TAG() As frmDeposit_WMS.enmGenTag_Type
        Get
            Return _DEFAULT_AUTO_TAG
        End Get
        Set(ByVal value As frmDeposit_WMS.enmGenTag_Type)
            _DEFAULT_AUTO_TAG = value
        End Set
    End Property

    Public Property DEFAULT_ImagePath() As String
        Get
            Return _DEFAULT_ImagePath
        End Get
        Set(ByVal value As String)
            _DEFAULT_ImagePath = value
        End Set
    End Property

    Public Sub New(ByVal Operation_Type As frmDeposit_WMS.enuOperation_Type)
        DataGridClick = False
        USE_REPORTPRINTOUT_BOND = False
        Counter = 0
        _Customer_Index = ""
        _strPathName = ""
        _strFileName = ""
        _strLongFilePath = ""
        _SalesOrderIndex = ""
        _strDocumentType = ""
        _ReceiveType = 0
        _tmpLocation_Alias = ""
        _tmpTotalQty_PutAway = 0
        _tmpQty_PutAway = 0
        Receive_Process = frmDeposit_WMS.Receive_Process_Enum.None
        _DocumentPlan_No = ""
        _DocumentPlan_Index = ""
        _USE_PUTAWAY_BY_TAG = False
        _WithdrawStatus = False
        _CustomerID = ""
        _CustomerName = ""
        _status = "0"
        _USE_Gen_SystemLOT = False
        _USE_PACKING_NEW_PRODUCTION = False
        _USE_RECEIVED_QTY = False
        _USE_BLOCK_LOT = False
        _USE_PUTAWAY_BTNCONFIRM = False
        _USE_BRANCH_ID = False
        _Auto_Fill_Ref1_To = ""
        _Auto_Fill_Ref2_To = ""
        _DEFAULT_ImagePath = ""

        InitializeComponent()
        objStatus = Operation_Type
    End Sub

    Public Sub New(ByVal Operation_Type As frmDeposit_WMS.enuOperation_Type, ByVal Order_Index As String)
        DataGridClick = False
        USE_REPORTPRINTOUT_BOND = False
        Counter = 0
        _Customer_Index = ""
        _strPathName = ""
        _strFileName = ""
        _strLongFilePath = ""
        _SalesOrderIndex = ""
        _strDocumentType = ""
        _ReceiveType = 0
        _tmpLocation_Alias = ""
        _tmpTotalQty_PutAway = 0
        _tmpQty_PutAway = 0
        Receive_Process = frmDeposit_WMS.Receive_Process_Enum.None
        _DocumentPlan_No = ""
        _DocumentPlan_Index = ""
        _USE_PUTAWAY_BY_TAG = False
        _WithdrawStatus = False
        _CustomerID = ""
        _CustomerName = ""
        _status = "0"
        _USE_Gen_SystemLOT = False
        _USE_PACKING_NEW_PRODUCTION = False
        _USE_RECEIVED_QTY = False
        _USE_BLOCK_LOT = False
        _USE_PUTAWAY_BTNCONFIRM = False
        _USE_BRANCH_ID = False
        _Auto_Fill_Ref1_To = ""
        _Auto_Fill_Ref2_To = ""
        _DEFAULT_ImagePath = ""

        InitializeComponent()
        objStatus = Operation_Type
        Select Case objStatus
            Case frmDeposit_WMS.enuOperation_Type.UPDATE
                _order_index = Order_Index
                _order_index = _order_index
        End Select
    End Sub


    Public Property OrderItem_Id() As String
        Get
            Return _OrderItem_Id
        End Get
        Set(ByVal value As String)
            _OrderItem_Id = value
        End Set
    End Property

    Public Property LocationID() As String
        Get
            Return _LocationID
        End Get
        Set(ByVal value As String)
            _LocationID = value
        End Set
    End Property

    Private Sub Config_Btn()
        status = _status
        btnDelete.Enabled = False
        btnCopy.Enabled = False
        btnAddPic.Enabled = False
        btnRemovePic.Enabled = False
        btnAdd_TruckIn.Enabled = False
        btnEdit_TruckIn.Enabled = False
        btnDelete_TruckIn.Enabled = False
        Select Case status
            Case "1", "4", "5", "10"
                btnTag.Enabled = True
                btnSave.Enabled = False
                btnEdit.Enabled = True
                btnPrintReport.Enabled = True
                cboPrint.Enabled = True
            Case "-1"
                btnSave.Enabled = False
                btnEdit.Enabled = False
                btnPrintReport.Enabled = False
                cboPrint.Enabled = False
            Case "2"
                btnSave.Enabled = False
                btnEdit.Enabled = False
                btnPrintReport.Enabled = True
                cboPrint.Enabled = True
                btnTag.Enabled = True
        End Select
    End Sub
End Class
