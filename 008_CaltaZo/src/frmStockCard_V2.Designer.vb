Partial Class frmStockCard_V2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockCard_V2))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle106 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle122 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle123 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle124 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle125 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle133 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle134 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle135 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle141 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle142 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle143 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle144 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle145 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle149 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle150 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle151 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle152 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle153 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle154 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbSearchProductCriteria = New System.Windows.Forms.GroupBox()
        Me.txtTag_No = New System.Windows.Forms.TextBox()
        Me.chkTag_no = New System.Windows.Forms.CheckBox()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.chkLocation = New System.Windows.Forms.CheckBox()
        Me.chkRequire_Rework = New System.Windows.Forms.CheckBox()
        Me.chkProductType = New System.Windows.Forms.CheckBox()
        Me.cbProductType = New System.Windows.Forms.ComboBox()
        Me.cboReference = New System.Windows.Forms.ComboBox()
        Me.lblDisplayOption = New System.Windows.Forms.Label()
        Me.ChkAllCus = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkSKU = New System.Windows.Forms.CheckBox()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.txtpallteNo = New System.Windows.Forms.TextBox()
        Me.chkpallte_No = New System.Windows.Forms.CheckBox()
        Me.btnSku_Popup = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.txtLot = New System.Windows.Forms.TextBox()
        Me.chkStatus = New System.Windows.Forms.CheckBox()
        Me.btnCustomer_PopUp = New System.Windows.Forms.Button()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.chkLot = New System.Windows.Forms.CheckBox()
        Me.btnPullSKU = New System.Windows.Forms.Button()
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker()
        Me.txtSKUNameThai = New System.Windows.Forms.TextBox()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.txtSKUID = New System.Windows.Forms.TextBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtProductID = New System.Windows.Forms.TextBox()
        Me.txtPackage = New System.Windows.Forms.TextBox()
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.lblMainPackage = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.lblUnitWeight = New System.Windows.Forms.Label()
        Me.txtProductType = New System.Windows.Forms.TextBox()
        Me.lblUOMTotalQty = New System.Windows.Forms.Label()
        Me.lblUOMUnitWeight = New System.Windows.Forms.Label()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.lblTotalWeight = New System.Windows.Forms.Label()
        Me.lblUOMTotalVolume = New System.Windows.Forms.Label()
        Me.lblUOMTotalWeight = New System.Windows.Forms.Label()
        Me.txtTotalQty = New System.Windows.Forms.TextBox()
        Me.txtUnitWeight = New System.Windows.Forms.TextBox()
        Me.lblTotalVolume = New System.Windows.Forms.Label()
        Me.txtTotalVolume = New System.Windows.Forms.TextBox()
        Me.txtTotalWeight = New System.Windows.Forms.TextBox()
        Me.tabStockCard = New System.Windows.Forms.TabControl()
        Me.TabPageMovement = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtM3_Bal = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtM3_Out = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtM3_In = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGW_Bal = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGW_Out = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGW_In = New System.Windows.Forms.TextBox()
        Me.Grouping = New System.Windows.Forms.Label()
        Me.cbShowMode = New System.Windows.Forms.ComboBox()
        Me.lbCountRows = New System.Windows.Forms.Label()
        Me.lblSum_Bal = New System.Windows.Forms.Label()
        Me.txtSum_Bal = New System.Windows.Forms.TextBox()
        Me.lblSum_Out = New System.Windows.Forms.Label()
        Me.txtSum_Out = New System.Windows.Forms.TextBox()
        Me.lblSum_In = New System.Windows.Forms.Label()
        Me.txtSum_In = New System.Windows.Forms.TextBox()
        Me.lblSumAll_BalSku = New System.Windows.Forms.Label()
        Me.grdTran = New System.Windows.Forms.DataGridView()
        Me.Tran_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tran_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_name_th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_name_en = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_Per_Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty_Bal_Begin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty_out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total_Qtv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderItem_Price_BF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderItem_Price_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderItem_Price_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderItem_Price_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_BF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_BF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Des_From = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Des_To = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TagNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_pallteNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ProGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDocumentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Invoice_No_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No1_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No3_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No4_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company_name_out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No2_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No3_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No4_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Receive_Location_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageOnHand = New System.Windows.Forms.TabPage()
        Me.grdSumStock = New System.Windows.Forms.DataGridView()
        Me.LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Name_Th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPallNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Plot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQtyBegin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NetWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MfgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSupplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReceive_Location_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCompany_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Name_Eng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ProGroup1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Barcode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageNotPutaway = New System.Windows.Forms.TabPage()
        Me.grdOrder = New System.Windows.Forms.DataGridView()
        Me.ColOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOrder_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOrder_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No1_Receive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMfg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPalletNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPalletName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPalletQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ProGroup2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbProductInfo = New System.Windows.Forms.GroupBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.cmdExport_NoLocation = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbSearchProductCriteria.SuspendLayout()
        Me.tabStockCard.SuspendLayout()
        Me.TabPageMovement.SuspendLayout()
        CType(Me.grdTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageOnHand.SuspendLayout()
        CType(Me.grdSumStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageNotPutaway.SuspendLayout()
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbProductInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSearchProductCriteria
        '
        Me.gbSearchProductCriteria.Controls.Add(Me.txtTag_No)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkTag_no)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtLocation)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkLocation)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkRequire_Rework)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkProductType)
        Me.gbSearchProductCriteria.Controls.Add(Me.cbProductType)
        Me.gbSearchProductCriteria.Controls.Add(Me.cboReference)
        Me.gbSearchProductCriteria.Controls.Add(Me.lblDisplayOption)
        Me.gbSearchProductCriteria.Controls.Add(Me.ChkAllCus)
        Me.gbSearchProductCriteria.Controls.Add(Me.Label1)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkSKU)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkDate)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtpallteNo)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkpallte_No)
        Me.gbSearchProductCriteria.Controls.Add(Me.btnSku_Popup)
        Me.gbSearchProductCriteria.Controls.Add(Me.btnSearch)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtCustomerName)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtLot)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkStatus)
        Me.gbSearchProductCriteria.Controls.Add(Me.btnCustomer_PopUp)
        Me.gbSearchProductCriteria.Controls.Add(Me.cboItemStatus)
        Me.gbSearchProductCriteria.Controls.Add(Me.chkLot)
        Me.gbSearchProductCriteria.Controls.Add(Me.btnPullSKU)
        Me.gbSearchProductCriteria.Controls.Add(Me.dtpToDate_M)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtSKUNameThai)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtCustomerID)
        Me.gbSearchProductCriteria.Controls.Add(Me.dtpFromDate_M)
        Me.gbSearchProductCriteria.Controls.Add(Me.lblToDate)
        Me.gbSearchProductCriteria.Controls.Add(Me.txtSKUID)
        Me.gbSearchProductCriteria.Location = New System.Drawing.Point(10, 6)
        Me.gbSearchProductCriteria.Name = "gbSearchProductCriteria"
        Me.gbSearchProductCriteria.Size = New System.Drawing.Size(992, 183)
        Me.gbSearchProductCriteria.TabIndex = 0
        Me.gbSearchProductCriteria.TabStop = False
        Me.gbSearchProductCriteria.Text = "Conditions"
        '
        'txtTag_No
        '
        Me.txtTag_No.Location = New System.Drawing.Point(633, 71)
        Me.txtTag_No.MaxLength = 100
        Me.txtTag_No.Name = "txtTag_No"
        Me.txtTag_No.Size = New System.Drawing.Size(223, 20)
        Me.txtTag_No.TabIndex = 315
        '
        'chkTag_no
        '
        Me.chkTag_no.AutoSize = True
        Me.chkTag_no.Location = New System.Drawing.Point(545, 74)
        Me.chkTag_no.Name = "chkTag_no"
        Me.chkTag_no.Size = New System.Drawing.Size(70, 17)
        Me.chkTag_no.TabIndex = 314
        Me.chkTag_no.Text = "TAG NO."
        Me.chkTag_no.UseVisualStyleBackColor = True
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(633, 45)
        Me.txtLocation.MaxLength = 100
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(223, 20)
        Me.txtLocation.TabIndex = 312
        '
        'chkLocation
        '
        Me.chkLocation.AutoSize = True
        Me.chkLocation.Location = New System.Drawing.Point(545, 48)
        Me.chkLocation.Name = "chkLocation"
        Me.chkLocation.Size = New System.Drawing.Size(67, 17)
        Me.chkLocation.TabIndex = 311
        Me.chkLocation.Text = "Location"
        Me.chkLocation.UseVisualStyleBackColor = True
        '
        'chkRequire_Rework
        '
        Me.chkRequire_Rework.AutoSize = True
        Me.chkRequire_Rework.Location = New System.Drawing.Point(319, 76)
        Me.chkRequire_Rework.Name = "chkRequire_Rework"
        Me.chkRequire_Rework.Size = New System.Drawing.Size(115, 17)
        Me.chkRequire_Rework.TabIndex = 310
        Me.chkRequire_Rework.Text = "Require to Rework"
        Me.chkRequire_Rework.UseVisualStyleBackColor = True
        Me.chkRequire_Rework.Visible = False
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(27, 76)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(89, 17)
        Me.chkProductType.TabIndex = 304
        Me.chkProductType.Text = "ประเภทสินค้า"
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'cbProductType
        '
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(126, 73)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(185, 21)
        Me.cbProductType.TabIndex = 305
        '
        'cboReference
        '
        Me.cboReference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReference.FormattingEnabled = True
        Me.cboReference.Items.AddRange(New Object() {"แสดงทั้งหมด", "แสดงเฉพาะรายการเข้า - ออกเท่านั้น", "แสดงเฉพาะรายการเข้า", "แสดงเฉพาะรายการออก"})
        Me.cboReference.Location = New System.Drawing.Point(633, 96)
        Me.cboReference.Name = "cboReference"
        Me.cboReference.Size = New System.Drawing.Size(223, 21)
        Me.cboReference.TabIndex = 19
        '
        'lblDisplayOption
        '
        Me.lblDisplayOption.Location = New System.Drawing.Point(522, 95)
        Me.lblDisplayOption.Name = "lblDisplayOption"
        Me.lblDisplayOption.Size = New System.Drawing.Size(86, 21)
        Me.lblDisplayOption.TabIndex = 18
        Me.lblDisplayOption.Text = "การแสดงผล"
        Me.lblDisplayOption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkAllCus
        '
        Me.ChkAllCus.AutoSize = True
        Me.ChkAllCus.Location = New System.Drawing.Point(126, 6)
        Me.ChkAllCus.Name = "ChkAllCus"
        Me.ChkAllCus.Size = New System.Drawing.Size(89, 17)
        Me.ChkAllCus.TabIndex = 22
        Me.ChkAllCus.Text = "All Customers"
        Me.ChkAllCus.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 17)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "ลูกค้า"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkSKU
        '
        Me.chkSKU.AutoSize = True
        Me.chkSKU.Location = New System.Drawing.Point(27, 51)
        Me.chkSKU.Name = "chkSKU"
        Me.chkSKU.Size = New System.Drawing.Size(70, 17)
        Me.chkSKU.TabIndex = 4
        Me.chkSKU.Text = "รหัส SKU"
        Me.chkSKU.UseVisualStyleBackColor = True
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(27, 101)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(65, 17)
        Me.chkDate.TabIndex = 8
        Me.chkDate.Text = "จากวันที่"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'txtpallteNo
        '
        Me.txtpallteNo.Location = New System.Drawing.Point(633, 22)
        Me.txtpallteNo.MaxLength = 100
        Me.txtpallteNo.Name = "txtpallteNo"
        Me.txtpallteNo.Size = New System.Drawing.Size(223, 20)
        Me.txtpallteNo.TabIndex = 18
        '
        'chkpallte_No
        '
        Me.chkpallte_No.AutoSize = True
        Me.chkpallte_No.Location = New System.Drawing.Point(545, 25)
        Me.chkpallte_No.Name = "chkpallte_No"
        Me.chkpallte_No.Size = New System.Drawing.Size(72, 17)
        Me.chkpallte_No.TabIndex = 17
        Me.chkpallte_No.Text = "Pallet No."
        Me.chkpallte_No.UseVisualStyleBackColor = True
        '
        'btnSku_Popup
        '
        Me.btnSku_Popup.Location = New System.Drawing.Point(238, 45)
        Me.btnSku_Popup.Name = "btnSku_Popup"
        Me.btnSku_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnSku_Popup.TabIndex = 6
        Me.btnSku_Popup.Text = "..."
        Me.btnSku_Popup.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(362, 126)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 20
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtCustomerName
        '
        Me.txtCustomerName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerName.Location = New System.Drawing.Point(263, 24)
        Me.txtCustomerName.MaxLength = 100
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.ReadOnly = True
        Me.txtCustomerName.Size = New System.Drawing.Size(253, 20)
        Me.txtCustomerName.TabIndex = 3
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(126, 149)
        Me.txtLot.MaxLength = 100
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(185, 20)
        Me.txtLot.TabIndex = 15
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(27, 124)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(83, 17)
        Me.chkStatus.TabIndex = 12
        Me.chkStatus.Text = "สถานะสินค้า"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'btnCustomer_PopUp
        '
        Me.btnCustomer_PopUp.Location = New System.Drawing.Point(238, 22)
        Me.btnCustomer_PopUp.Name = "btnCustomer_PopUp"
        Me.btnCustomer_PopUp.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer_PopUp.TabIndex = 2
        Me.btnCustomer_PopUp.Text = "..."
        Me.btnCustomer_PopUp.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Items.AddRange(New Object() {"Lot ผลิต", "รหัส SKU", "ตำแหน่ง"})
        Me.cboItemStatus.Location = New System.Drawing.Point(126, 123)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(185, 21)
        Me.cboItemStatus.TabIndex = 13
        '
        'chkLot
        '
        Me.chkLot.AutoSize = True
        Me.chkLot.Location = New System.Drawing.Point(27, 151)
        Me.chkLot.Name = "chkLot"
        Me.chkLot.Size = New System.Drawing.Size(74, 17)
        Me.chkLot.TabIndex = 14
        Me.chkLot.Text = "Lot/Batch"
        Me.chkLot.UseVisualStyleBackColor = True
        '
        'btnPullSKU
        '
        Me.btnPullSKU.Image = CType(resources.GetObject("btnPullSKU.Image"), System.Drawing.Image)
        Me.btnPullSKU.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPullSKU.Location = New System.Drawing.Point(481, 98)
        Me.btnPullSKU.Name = "btnPullSKU"
        Me.btnPullSKU.Size = New System.Drawing.Size(26, 24)
        Me.btnPullSKU.TabIndex = 16
        Me.btnPullSKU.UseVisualStyleBackColor = True
        Me.btnPullSKU.Visible = False
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.Checked = False
        Me.dtpToDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_M.Location = New System.Drawing.Point(316, 101)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(152, 20)
        Me.dtpToDate_M.TabIndex = 11
        '
        'txtSKUNameThai
        '
        Me.txtSKUNameThai.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKUNameThai.Location = New System.Drawing.Point(263, 47)
        Me.txtSKUNameThai.MaxLength = 100
        Me.txtSKUNameThai.Name = "txtSKUNameThai"
        Me.txtSKUNameThai.ReadOnly = True
        Me.txtSKUNameThai.Size = New System.Drawing.Size(253, 20)
        Me.txtSKUNameThai.TabIndex = 7
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerID.Location = New System.Drawing.Point(126, 24)
        Me.txtCustomerID.MaxLength = 50
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(111, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.Checked = False
        Me.dtpFromDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_M.Location = New System.Drawing.Point(126, 99)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(115, 20)
        Me.dtpFromDate_M.TabIndex = 9
        '
        'lblToDate
        '
        Me.lblToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(256, 101)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(42, 16)
        Me.lblToDate.TabIndex = 10
        Me.lblToDate.Text = "ถึงวันที่"
        Me.lblToDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSKUID
        '
        Me.txtSKUID.Location = New System.Drawing.Point(126, 47)
        Me.txtSKUID.MaxLength = 50
        Me.txtSKUID.Name = "txtSKUID"
        Me.txtSKUID.Size = New System.Drawing.Size(111, 20)
        Me.txtSKUID.TabIndex = 5
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(784, 638)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint.TabIndex = 24
        Me.btnPrint.Text = "         พิมพ์รายงาน"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtProductID
        '
        Me.txtProductID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProductID.Location = New System.Drawing.Point(95, 45)
        Me.txtProductID.MaxLength = 50
        Me.txtProductID.Name = "txtProductID"
        Me.txtProductID.ReadOnly = True
        Me.txtProductID.Size = New System.Drawing.Size(112, 20)
        Me.txtProductID.TabIndex = 3
        '
        'txtPackage
        '
        Me.txtPackage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPackage.Location = New System.Drawing.Point(95, 97)
        Me.txtPackage.MaxLength = 50
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.ReadOnly = True
        Me.txtPackage.Size = New System.Drawing.Size(111, 20)
        Me.txtPackage.TabIndex = 6
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProductName.Location = New System.Drawing.Point(213, 45)
        Me.txtProductName.MaxLength = 100
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.ReadOnly = True
        Me.txtProductName.Size = New System.Drawing.Size(227, 20)
        Me.txtProductName.TabIndex = 4
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(2, 21)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(90, 18)
        Me.lblProductType.TabIndex = 0
        Me.lblProductType.Text = "Product Group"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMainPackage
        '
        Me.lblMainPackage.AutoSize = True
        Me.lblMainPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMainPackage.Location = New System.Drawing.Point(66, 100)
        Me.lblMainPackage.Name = "lblMainPackage"
        Me.lblMainPackage.Size = New System.Drawing.Size(26, 13)
        Me.lblMainPackage.TabIndex = 5
        Me.lblMainPackage.Text = "Unit"
        Me.lblMainPackage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProduct
        '
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(37, 48)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(55, 17)
        Me.lblProduct.TabIndex = 2
        Me.lblProduct.Text = "Product"
        Me.lblProduct.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUnitWeight
        '
        Me.lblUnitWeight.AutoSize = True
        Me.lblUnitWeight.Location = New System.Drawing.Point(222, 72)
        Me.lblUnitWeight.Name = "lblUnitWeight"
        Me.lblUnitWeight.Size = New System.Drawing.Size(65, 13)
        Me.lblUnitWeight.TabIndex = 7
        Me.lblUnitWeight.Text = "Weight/Unit"
        Me.lblUnitWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProductType
        '
        Me.txtProductType.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProductType.Location = New System.Drawing.Point(95, 19)
        Me.txtProductType.MaxLength = 100
        Me.txtProductType.Name = "txtProductType"
        Me.txtProductType.ReadOnly = True
        Me.txtProductType.Size = New System.Drawing.Size(148, 20)
        Me.txtProductType.TabIndex = 1
        '
        'lblUOMTotalQty
        '
        Me.lblUOMTotalQty.AutoSize = True
        Me.lblUOMTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUOMTotalQty.Location = New System.Drawing.Point(418, 93)
        Me.lblUOMTotalQty.Name = "lblUOMTotalQty"
        Me.lblUOMTotalQty.Size = New System.Drawing.Size(0, 13)
        Me.lblUOMTotalQty.TabIndex = 12
        '
        'lblUOMUnitWeight
        '
        Me.lblUOMUnitWeight.AutoSize = True
        Me.lblUOMUnitWeight.Location = New System.Drawing.Point(418, 72)
        Me.lblUOMUnitWeight.Name = "lblUOMUnitWeight"
        Me.lblUOMUnitWeight.Size = New System.Drawing.Size(23, 13)
        Me.lblUOMUnitWeight.TabIndex = 9
        Me.lblUOMUnitWeight.Text = "Kg."
        '
        'lblTotalQty
        '
        Me.lblTotalQty.Location = New System.Drawing.Point(14, 72)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(75, 17)
        Me.lblTotalQty.TabIndex = 10
        Me.lblTotalQty.Text = "Qty"
        Me.lblTotalQty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalWeight
        '
        Me.lblTotalWeight.Location = New System.Drawing.Point(209, 98)
        Me.lblTotalWeight.Name = "lblTotalWeight"
        Me.lblTotalWeight.Size = New System.Drawing.Size(75, 17)
        Me.lblTotalWeight.TabIndex = 13
        Me.lblTotalWeight.Text = "Grs. Weight"
        Me.lblTotalWeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUOMTotalVolume
        '
        Me.lblUOMTotalVolume.AutoSize = True
        Me.lblUOMTotalVolume.Location = New System.Drawing.Point(419, 125)
        Me.lblUOMTotalVolume.Name = "lblUOMTotalVolume"
        Me.lblUOMTotalVolume.Size = New System.Drawing.Size(22, 13)
        Me.lblUOMTotalVolume.TabIndex = 18
        Me.lblUOMTotalVolume.Text = "M3"
        '
        'lblUOMTotalWeight
        '
        Me.lblUOMTotalWeight.AutoSize = True
        Me.lblUOMTotalWeight.Location = New System.Drawing.Point(420, 99)
        Me.lblUOMTotalWeight.Name = "lblUOMTotalWeight"
        Me.lblUOMTotalWeight.Size = New System.Drawing.Size(23, 13)
        Me.lblUOMTotalWeight.TabIndex = 15
        Me.lblUOMTotalWeight.Text = "Kg."
        '
        'txtTotalQty
        '
        Me.txtTotalQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalQty.Location = New System.Drawing.Point(95, 71)
        Me.txtTotalQty.MaxLength = 20
        Me.txtTotalQty.Name = "txtTotalQty"
        Me.txtTotalQty.ReadOnly = True
        Me.txtTotalQty.Size = New System.Drawing.Size(122, 20)
        Me.txtTotalQty.TabIndex = 11
        Me.txtTotalQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUnitWeight
        '
        Me.txtUnitWeight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtUnitWeight.Location = New System.Drawing.Point(293, 69)
        Me.txtUnitWeight.MaxLength = 13
        Me.txtUnitWeight.Name = "txtUnitWeight"
        Me.txtUnitWeight.ReadOnly = True
        Me.txtUnitWeight.Size = New System.Drawing.Size(122, 20)
        Me.txtUnitWeight.TabIndex = 8
        Me.txtUnitWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalVolume
        '
        Me.lblTotalVolume.Location = New System.Drawing.Point(209, 124)
        Me.lblTotalVolume.Name = "lblTotalVolume"
        Me.lblTotalVolume.Size = New System.Drawing.Size(75, 17)
        Me.lblTotalVolume.TabIndex = 16
        Me.lblTotalVolume.Text = "Cubage"
        Me.lblTotalVolume.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTotalVolume
        '
        Me.txtTotalVolume.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalVolume.Location = New System.Drawing.Point(294, 123)
        Me.txtTotalVolume.MaxLength = 20
        Me.txtTotalVolume.Name = "txtTotalVolume"
        Me.txtTotalVolume.ReadOnly = True
        Me.txtTotalVolume.Size = New System.Drawing.Size(122, 20)
        Me.txtTotalVolume.TabIndex = 17
        Me.txtTotalVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalWeight
        '
        Me.txtTotalWeight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalWeight.Location = New System.Drawing.Point(295, 97)
        Me.txtTotalWeight.MaxLength = 20
        Me.txtTotalWeight.Name = "txtTotalWeight"
        Me.txtTotalWeight.ReadOnly = True
        Me.txtTotalWeight.Size = New System.Drawing.Size(122, 20)
        Me.txtTotalWeight.TabIndex = 14
        Me.txtTotalWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tabStockCard
        '
        Me.tabStockCard.Controls.Add(Me.TabPageMovement)
        Me.tabStockCard.Controls.Add(Me.TabPageOnHand)
        Me.tabStockCard.Controls.Add(Me.TabPageNotPutaway)
        Me.tabStockCard.Location = New System.Drawing.Point(10, 195)
        Me.tabStockCard.Name = "tabStockCard"
        Me.tabStockCard.SelectedIndex = 0
        Me.tabStockCard.Size = New System.Drawing.Size(996, 443)
        Me.tabStockCard.TabIndex = 2
        '
        'TabPageMovement
        '
        Me.TabPageMovement.Controls.Add(Me.Label5)
        Me.TabPageMovement.Controls.Add(Me.txtM3_Bal)
        Me.TabPageMovement.Controls.Add(Me.Label6)
        Me.TabPageMovement.Controls.Add(Me.txtM3_Out)
        Me.TabPageMovement.Controls.Add(Me.Label7)
        Me.TabPageMovement.Controls.Add(Me.txtM3_In)
        Me.TabPageMovement.Controls.Add(Me.Label4)
        Me.TabPageMovement.Controls.Add(Me.txtGW_Bal)
        Me.TabPageMovement.Controls.Add(Me.Label3)
        Me.TabPageMovement.Controls.Add(Me.txtGW_Out)
        Me.TabPageMovement.Controls.Add(Me.Label2)
        Me.TabPageMovement.Controls.Add(Me.txtGW_In)
        Me.TabPageMovement.Controls.Add(Me.Grouping)
        Me.TabPageMovement.Controls.Add(Me.cbShowMode)
        Me.TabPageMovement.Controls.Add(Me.lbCountRows)
        Me.TabPageMovement.Controls.Add(Me.lblSum_Bal)
        Me.TabPageMovement.Controls.Add(Me.txtSum_Bal)
        Me.TabPageMovement.Controls.Add(Me.lblSum_Out)
        Me.TabPageMovement.Controls.Add(Me.txtSum_Out)
        Me.TabPageMovement.Controls.Add(Me.lblSum_In)
        Me.TabPageMovement.Controls.Add(Me.txtSum_In)
        Me.TabPageMovement.Controls.Add(Me.lblSumAll_BalSku)
        Me.TabPageMovement.Controls.Add(Me.grdTran)
        Me.TabPageMovement.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMovement.Name = "TabPageMovement"
        Me.TabPageMovement.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMovement.Size = New System.Drawing.Size(988, 417)
        Me.TabPageMovement.TabIndex = 0
        Me.TabPageMovement.Text = "สรุปความเคลื่อนไหว"
        Me.TabPageMovement.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(629, 379)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "ปริมาตรรวม"
        '
        'txtM3_Bal
        '
        Me.txtM3_Bal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtM3_Bal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtM3_Bal.Location = New System.Drawing.Point(625, 393)
        Me.txtM3_Bal.Name = "txtM3_Bal"
        Me.txtM3_Bal.ReadOnly = True
        Me.txtM3_Bal.Size = New System.Drawing.Size(86, 20)
        Me.txtM3_Bal.TabIndex = 37
        Me.txtM3_Bal.Text = "0"
        Me.txtM3_Bal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(542, 379)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "ปริมาตรออก"
        '
        'txtM3_Out
        '
        Me.txtM3_Out.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtM3_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtM3_Out.Location = New System.Drawing.Point(537, 393)
        Me.txtM3_Out.Name = "txtM3_Out"
        Me.txtM3_Out.ReadOnly = True
        Me.txtM3_Out.Size = New System.Drawing.Size(86, 20)
        Me.txtM3_Out.TabIndex = 35
        Me.txtM3_Out.Text = "0"
        Me.txtM3_Out.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(453, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "ปริมาตรเข้า"
        '
        'txtM3_In
        '
        Me.txtM3_In.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtM3_In.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtM3_In.Location = New System.Drawing.Point(445, 393)
        Me.txtM3_In.Name = "txtM3_In"
        Me.txtM3_In.ReadOnly = True
        Me.txtM3_In.Size = New System.Drawing.Size(89, 20)
        Me.txtM3_In.TabIndex = 33
        Me.txtM3_In.Text = "0"
        Me.txtM3_In.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(350, 379)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "น้ำหนักรวม (Kg)"
        '
        'txtGW_Bal
        '
        Me.txtGW_Bal.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtGW_Bal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGW_Bal.Location = New System.Drawing.Point(349, 393)
        Me.txtGW_Bal.Name = "txtGW_Bal"
        Me.txtGW_Bal.ReadOnly = True
        Me.txtGW_Bal.Size = New System.Drawing.Size(93, 20)
        Me.txtGW_Bal.TabIndex = 31
        Me.txtGW_Bal.Text = "0"
        Me.txtGW_Bal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(252, 379)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "น้ำหนักออก (Kg)"
        '
        'txtGW_Out
        '
        Me.txtGW_Out.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtGW_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGW_Out.Location = New System.Drawing.Point(253, 393)
        Me.txtGW_Out.Name = "txtGW_Out"
        Me.txtGW_Out.ReadOnly = True
        Me.txtGW_Out.Size = New System.Drawing.Size(93, 20)
        Me.txtGW_Out.TabIndex = 29
        Me.txtGW_Out.Text = "0"
        Me.txtGW_Out.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(159, 379)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "น้ำหนักเข้า (Kg)"
        '
        'txtGW_In
        '
        Me.txtGW_In.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtGW_In.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGW_In.Location = New System.Drawing.Point(156, 393)
        Me.txtGW_In.Name = "txtGW_In"
        Me.txtGW_In.ReadOnly = True
        Me.txtGW_In.Size = New System.Drawing.Size(93, 20)
        Me.txtGW_In.TabIndex = 27
        Me.txtGW_In.Text = "0"
        Me.txtGW_In.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Grouping
        '
        Me.Grouping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Grouping.Location = New System.Drawing.Point(11, 9)
        Me.Grouping.Name = "Grouping"
        Me.Grouping.Size = New System.Drawing.Size(73, 13)
        Me.Grouping.TabIndex = 25
        Me.Grouping.Text = "เงื่อนไข"
        Me.Grouping.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbShowMode
        '
        Me.cbShowMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShowMode.Items.AddRange(New Object() {"แสดงทั้งหมด (TAG)", "แสดงรายการรับสินค้า (Order Item)", "แสดงรายการแยกตามเอกสาร(ไม่แสดงรายการยกเลิก)", "แสดงรายการระดับสินค้า(SKU)"})
        Me.cbShowMode.Location = New System.Drawing.Point(88, 6)
        Me.cbShowMode.Name = "cbShowMode"
        Me.cbShowMode.Size = New System.Drawing.Size(250, 21)
        Me.cbShowMode.TabIndex = 26
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(7, 379)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 24
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'lblSum_Bal
        '
        Me.lblSum_Bal.AutoSize = True
        Me.lblSum_Bal.Location = New System.Drawing.Point(893, 379)
        Me.lblSum_Bal.Name = "lblSum_Bal"
        Me.lblSum_Bal.Size = New System.Drawing.Size(59, 13)
        Me.lblSum_Bal.TabIndex = 11
        Me.lblSum_Bal.Text = "จำนวนรวม"
        '
        'txtSum_Bal
        '
        Me.txtSum_Bal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSum_Bal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSum_Bal.Location = New System.Drawing.Point(893, 393)
        Me.txtSum_Bal.Name = "txtSum_Bal"
        Me.txtSum_Bal.ReadOnly = True
        Me.txtSum_Bal.Size = New System.Drawing.Size(87, 20)
        Me.txtSum_Bal.TabIndex = 10
        Me.txtSum_Bal.Text = "0"
        Me.txtSum_Bal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSum_Out
        '
        Me.lblSum_Out.AutoSize = True
        Me.lblSum_Out.Location = New System.Drawing.Point(809, 379)
        Me.lblSum_Out.Name = "lblSum_Out"
        Me.lblSum_Out.Size = New System.Drawing.Size(59, 13)
        Me.lblSum_Out.TabIndex = 9
        Me.lblSum_Out.Text = "จำนวนออก"
        '
        'txtSum_Out
        '
        Me.txtSum_Out.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSum_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSum_Out.Location = New System.Drawing.Point(804, 393)
        Me.txtSum_Out.Name = "txtSum_Out"
        Me.txtSum_Out.ReadOnly = True
        Me.txtSum_Out.Size = New System.Drawing.Size(86, 20)
        Me.txtSum_Out.TabIndex = 8
        Me.txtSum_Out.Text = "0"
        Me.txtSum_Out.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSum_In
        '
        Me.lblSum_In.AutoSize = True
        Me.lblSum_In.Location = New System.Drawing.Point(717, 379)
        Me.lblSum_In.Name = "lblSum_In"
        Me.lblSum_In.Size = New System.Drawing.Size(56, 13)
        Me.lblSum_In.TabIndex = 7
        Me.lblSum_In.Text = "จำนวนเข้า"
        '
        'txtSum_In
        '
        Me.txtSum_In.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSum_In.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSum_In.Location = New System.Drawing.Point(714, 393)
        Me.txtSum_In.Name = "txtSum_In"
        Me.txtSum_In.ReadOnly = True
        Me.txtSum_In.Size = New System.Drawing.Size(87, 20)
        Me.txtSum_In.TabIndex = 6
        Me.txtSum_In.Text = "0"
        Me.txtSum_In.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumAll_BalSku
        '
        Me.lblSumAll_BalSku.AutoSize = True
        Me.lblSumAll_BalSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSumAll_BalSku.Location = New System.Drawing.Point(82, 394)
        Me.lblSumAll_BalSku.Name = "lblSumAll_BalSku"
        Me.lblSumAll_BalSku.Size = New System.Drawing.Size(71, 16)
        Me.lblSumAll_BalSku.TabIndex = 5
        Me.lblSumAll_BalSku.Text = "รวมทั้งหมด"
        '
        'grdTran
        '
        Me.grdTran.AllowUserToAddRows = False
        Me.grdTran.AllowUserToDeleteRows = False
        Me.grdTran.AllowUserToOrderColumns = True
        Me.grdTran.AllowUserToResizeRows = False
        Me.grdTran.BackgroundColor = System.Drawing.Color.White
        Me.grdTran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tran_Date, Me.Tran_Id, Me.col_SKU_Id, Me.col_Sku_name_th, Me.col_Sku_name_en, Me.Pack, Me.Weight_Per_Unit, Me.Volume_Unit, Me.col_Qty_Bal_Begin, Me.Qty_In, Me.Qty_out, Me.total_Qtv, Me.OrderItem_Price_BF, Me.OrderItem_Price_In, Me.OrderItem_Price_Out, Me.OrderItem_Price_Bal, Me.Weight_BF, Me.Weight_In, Me.Weight_Out, Me.Weight_Balance, Me.Volume_BF, Me.Volume_In, Me.Volume_Out, Me.Volume_Balance, Me.Lot, Me.Status, Me.Des_From, Me.Des_To, Me.TagNo, Me.Col_pallteNo, Me.Col_ProGroup, Me.Coldate, Me.ColDocumentType, Me.Company_name, Me.col_Invoice_No_In, Me.col_Ref_No1_In, Me.col_Ref_No3_In, Me.col_Ref_No4_In, Me.Company_name_out, Me.col_Ref_No2_Out, Me.col_Ref_No3_Out, Me.col_Ref_No4_Out, Me.Mfg_Date, Me.Exp_Date, Me.Receive_Location_Name, Me.Remark, Me.Col_Barcode, Me.Col_Customer, Me.Col_CustomerName})
        Me.grdTran.Location = New System.Drawing.Point(3, 35)
        Me.grdTran.Name = "grdTran"
        Me.grdTran.RowHeadersWidth = 25
        Me.grdTran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdTran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdTran.Size = New System.Drawing.Size(982, 341)
        Me.grdTran.TabIndex = 21
        '
        'Tran_Date
        '
        Me.Tran_Date.DataPropertyName = "Transation_Date"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.Tran_Date.DefaultCellStyle = DataGridViewCellStyle1
        Me.Tran_Date.FillWeight = 110.0!
        Me.Tran_Date.Frozen = True
        Me.Tran_Date.HeaderText = "วันที่"
        Me.Tran_Date.Name = "Tran_Date"
        Me.Tran_Date.ReadOnly = True
        Me.Tran_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tran_Date.Width = 80
        '
        'Tran_Id
        '
        Me.Tran_Id.DataPropertyName = "Transaction_Id"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.Tran_Id.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tran_Id.Frozen = True
        Me.Tran_Id.HeaderText = "เลขที่เอกสาร"
        Me.Tran_Id.Name = "Tran_Id"
        Me.Tran_Id.ReadOnly = True
        Me.Tran_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tran_Id.Width = 120
        '
        'col_SKU_Id
        '
        Me.col_SKU_Id.DataPropertyName = "SKU_ID"
        Me.col_SKU_Id.Frozen = True
        Me.col_SKU_Id.HeaderText = "รหัส SKU"
        Me.col_SKU_Id.Name = "col_SKU_Id"
        '
        'col_Sku_name_th
        '
        Me.col_Sku_name_th.DataPropertyName = "Sku_name_th"
        Me.col_Sku_name_th.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.col_Sku_name_th.Name = "col_Sku_name_th"
        Me.col_Sku_name_th.Width = 140
        '
        'col_Sku_name_en
        '
        Me.col_Sku_name_en.DataPropertyName = "Sku_name_en"
        Me.col_Sku_name_en.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.col_Sku_name_en.Name = "col_Sku_name_en"
        Me.col_Sku_name_en.Width = 150
        '
        'Pack
        '
        Me.Pack.DataPropertyName = "package_Name"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.Pack.DefaultCellStyle = DataGridViewCellStyle3
        Me.Pack.HeaderText = "หน่วย"
        Me.Pack.Name = "Pack"
        Me.Pack.ReadOnly = True
        Me.Pack.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weight_Per_Unit
        '
        Me.Weight_Per_Unit.DataPropertyName = "UnitWeight_Index"
        DataGridViewCellStyle4.Format = "N4"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Weight_Per_Unit.DefaultCellStyle = DataGridViewCellStyle4
        Me.Weight_Per_Unit.HeaderText = "น้ำหนัก(หน่วย)"
        Me.Weight_Per_Unit.Name = "Weight_Per_Unit"
        '
        'Volume_Unit
        '
        Me.Volume_Unit.DataPropertyName = "Unit_Volume"
        DataGridViewCellStyle5.Format = "N4"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Volume_Unit.DefaultCellStyle = DataGridViewCellStyle5
        Me.Volume_Unit.HeaderText = "ปริมาตร(หน่วย)"
        Me.Volume_Unit.Name = "Volume_Unit"
        '
        'col_Qty_Bal_Begin
        '
        Me.col_Qty_Bal_Begin.DataPropertyName = "Qty_Bal_Begin"
        DataGridViewCellStyle6.Format = "N4"
        DataGridViewCellStyle6.NullValue = "0"
        Me.col_Qty_Bal_Begin.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Qty_Bal_Begin.HeaderText = "ยอดยกมา"
        Me.col_Qty_Bal_Begin.Name = "col_Qty_Bal_Begin"
        '
        'Qty_In
        '
        Me.Qty_In.DataPropertyName = "Qty_In"
        DataGridViewCellStyle7.Format = "N4"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Qty_In.DefaultCellStyle = DataGridViewCellStyle7
        Me.Qty_In.HeaderText = "จน. เข้า"
        Me.Qty_In.Name = "Qty_In"
        Me.Qty_In.ReadOnly = True
        Me.Qty_In.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Qty_In.Width = 80
        '
        'Qty_out
        '
        Me.Qty_out.DataPropertyName = "Qty_Out"
        DataGridViewCellStyle8.Format = "N4"
        DataGridViewCellStyle8.NullValue = "0"
        Me.Qty_out.DefaultCellStyle = DataGridViewCellStyle8
        Me.Qty_out.HeaderText = "จน. ออก"
        Me.Qty_out.Name = "Qty_out"
        Me.Qty_out.ReadOnly = True
        Me.Qty_out.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Qty_out.Width = 80
        '
        'total_Qtv
        '
        Me.total_Qtv.DataPropertyName = "Qty_Sku_Bal"
        DataGridViewCellStyle9.Format = "N4"
        DataGridViewCellStyle9.NullValue = "0"
        Me.total_Qtv.DefaultCellStyle = DataGridViewCellStyle9
        Me.total_Qtv.HeaderText = "จน. คงเหลือ"
        Me.total_Qtv.Name = "total_Qtv"
        Me.total_Qtv.ReadOnly = True
        Me.total_Qtv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OrderItem_Price_BF
        '
        Me.OrderItem_Price_BF.DataPropertyName = "OrderItem_Price_Bal_Begin"
        DataGridViewCellStyle10.Format = "N4"
        DataGridViewCellStyle10.NullValue = "0"
        Me.OrderItem_Price_BF.DefaultCellStyle = DataGridViewCellStyle10
        Me.OrderItem_Price_BF.HeaderText = "มูลค่ายกมา"
        Me.OrderItem_Price_BF.Name = "OrderItem_Price_BF"
        Me.OrderItem_Price_BF.Width = 110
        '
        'OrderItem_Price_In
        '
        Me.OrderItem_Price_In.DataPropertyName = "OrderItem_Price_In"
        DataGridViewCellStyle11.Format = "N4"
        DataGridViewCellStyle11.NullValue = "0"
        Me.OrderItem_Price_In.DefaultCellStyle = DataGridViewCellStyle11
        Me.OrderItem_Price_In.HeaderText = "มูลค่า. เข้า"
        Me.OrderItem_Price_In.Name = "OrderItem_Price_In"
        Me.OrderItem_Price_In.Width = 110
        '
        'OrderItem_Price_Out
        '
        Me.OrderItem_Price_Out.DataPropertyName = "OrderItem_Price_Out"
        DataGridViewCellStyle12.Format = "N4"
        DataGridViewCellStyle12.NullValue = "0"
        Me.OrderItem_Price_Out.DefaultCellStyle = DataGridViewCellStyle12
        Me.OrderItem_Price_Out.HeaderText = "มูลค่า. ออก"
        Me.OrderItem_Price_Out.Name = "OrderItem_Price_Out"
        Me.OrderItem_Price_Out.Width = 110
        '
        'OrderItem_Price_Bal
        '
        Me.OrderItem_Price_Bal.DataPropertyName = "OrderItem_Price_Bal"
        DataGridViewCellStyle13.Format = "N4"
        DataGridViewCellStyle13.NullValue = "0"
        Me.OrderItem_Price_Bal.DefaultCellStyle = DataGridViewCellStyle13
        Me.OrderItem_Price_Bal.HeaderText = "มูลค่า. คงเหลือ"
        Me.OrderItem_Price_Bal.Name = "OrderItem_Price_Bal"
        Me.OrderItem_Price_Bal.Width = 150
        '
        'Weight_BF
        '
        Me.Weight_BF.DataPropertyName = "Weight_Bal_Begin"
        DataGridViewCellStyle14.Format = "N4"
        DataGridViewCellStyle14.NullValue = "0"
        Me.Weight_BF.DefaultCellStyle = DataGridViewCellStyle14
        Me.Weight_BF.HeaderText = "น้ำหนักยกมา"
        Me.Weight_BF.Name = "Weight_BF"
        '
        'Weight_In
        '
        Me.Weight_In.DataPropertyName = "Weight_In"
        DataGridViewCellStyle15.Format = "N4"
        DataGridViewCellStyle15.NullValue = "0"
        Me.Weight_In.DefaultCellStyle = DataGridViewCellStyle15
        Me.Weight_In.HeaderText = "น้ำหนัก. เข้า"
        Me.Weight_In.Name = "Weight_In"
        '
        'Weight_Out
        '
        Me.Weight_Out.DataPropertyName = "Weight_Out"
        DataGridViewCellStyle16.Format = "N4"
        DataGridViewCellStyle16.NullValue = "0"
        Me.Weight_Out.DefaultCellStyle = DataGridViewCellStyle16
        Me.Weight_Out.HeaderText = "น้ำหนัก. ออก"
        Me.Weight_Out.Name = "Weight_Out"
        '
        'Weight_Balance
        '
        Me.Weight_Balance.DataPropertyName = "Weight_Sku_Bal"
        DataGridViewCellStyle17.Format = "N4"
        DataGridViewCellStyle17.NullValue = "0"
        Me.Weight_Balance.DefaultCellStyle = DataGridViewCellStyle17
        Me.Weight_Balance.HeaderText = "น้ำหนัก. คงเหลือ"
        Me.Weight_Balance.Name = "Weight_Balance"
        '
        'Volume_BF
        '
        Me.Volume_BF.DataPropertyName = "Volume_Bal_Begin"
        DataGridViewCellStyle18.Format = "N4"
        DataGridViewCellStyle18.NullValue = "0"
        Me.Volume_BF.DefaultCellStyle = DataGridViewCellStyle18
        Me.Volume_BF.HeaderText = "ปริมาตรยกมา"
        Me.Volume_BF.Name = "Volume_BF"
        '
        'Volume_In
        '
        Me.Volume_In.DataPropertyName = "Volume_In"
        DataGridViewCellStyle19.Format = "N4"
        DataGridViewCellStyle19.NullValue = "0"
        Me.Volume_In.DefaultCellStyle = DataGridViewCellStyle19
        Me.Volume_In.HeaderText = "ปริมาตร. เข้า"
        Me.Volume_In.Name = "Volume_In"
        '
        'Volume_Out
        '
        Me.Volume_Out.DataPropertyName = "Volume_Out"
        DataGridViewCellStyle20.Format = "N4"
        DataGridViewCellStyle20.NullValue = "0"
        Me.Volume_Out.DefaultCellStyle = DataGridViewCellStyle20
        Me.Volume_Out.HeaderText = "ปริมาตร. ออก"
        Me.Volume_Out.Name = "Volume_Out"
        '
        'Volume_Balance
        '
        Me.Volume_Balance.DataPropertyName = "Volume_Sku_Bal"
        DataGridViewCellStyle21.Format = "N4"
        DataGridViewCellStyle21.NullValue = "0"
        Me.Volume_Balance.DefaultCellStyle = DataGridViewCellStyle21
        Me.Volume_Balance.HeaderText = "ปริมาตร. คงเหลือ"
        Me.Volume_Balance.Name = "Volume_Balance"
        '
        'Lot
        '
        Me.Lot.DataPropertyName = "PLot"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        Me.Lot.DefaultCellStyle = DataGridViewCellStyle22
        Me.Lot.FillWeight = 120.0!
        Me.Lot.HeaderText = "Lot / Batch"
        Me.Lot.Name = "Lot"
        Me.Lot.ReadOnly = True
        Me.Lot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Lot.Width = 120
        '
        'Status
        '
        Me.Status.DataPropertyName = "StatusName"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        Me.Status.DefaultCellStyle = DataGridViewCellStyle23
        Me.Status.HeaderText = "สถานะสินค้า"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Des_From
        '
        Me.Des_From.DataPropertyName = "From_Location"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        Me.Des_From.DefaultCellStyle = DataGridViewCellStyle24
        Me.Des_From.HeaderText = "ต้นทาง"
        Me.Des_From.Name = "Des_From"
        Me.Des_From.ReadOnly = True
        Me.Des_From.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Des_To
        '
        Me.Des_To.DataPropertyName = "To_Location"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        Me.Des_To.DefaultCellStyle = DataGridViewCellStyle25
        Me.Des_To.HeaderText = "ปลายทาง"
        Me.Des_To.Name = "Des_To"
        Me.Des_To.ReadOnly = True
        Me.Des_To.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Des_To.Width = 150
        '
        'TagNo
        '
        Me.TagNo.DataPropertyName = "Tag_No"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        Me.TagNo.DefaultCellStyle = DataGridViewCellStyle26
        Me.TagNo.FillWeight = 120.0!
        Me.TagNo.HeaderText = "TAG NO."
        Me.TagNo.Name = "TagNo"
        Me.TagNo.ReadOnly = True
        '
        'Col_pallteNo
        '
        Me.Col_pallteNo.DataPropertyName = "Pallet_No"
        Me.Col_pallteNo.HeaderText = "Pallet NO."
        Me.Col_pallteNo.Name = "Col_pallteNo"
        Me.Col_pallteNo.Width = 120
        '
        'Col_ProGroup
        '
        Me.Col_ProGroup.DataPropertyName = "ProductType_ID"
        Me.Col_ProGroup.HeaderText = "ประเภทสินค้า"
        Me.Col_ProGroup.Name = "Col_ProGroup"
        Me.Col_ProGroup.Width = 120
        '
        'Coldate
        '
        Me.Coldate.DataPropertyName = "add_Date"
        Me.Coldate.FillWeight = 120.0!
        Me.Coldate.HeaderText = "Time"
        Me.Coldate.Name = "Coldate"
        Me.Coldate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Coldate.Visible = False
        Me.Coldate.Width = 120
        '
        'ColDocumentType
        '
        Me.ColDocumentType.DataPropertyName = "DocuDes"
        Me.ColDocumentType.FillWeight = 130.0!
        Me.ColDocumentType.HeaderText = "ประเภทเอกสาร"
        Me.ColDocumentType.Name = "ColDocumentType"
        Me.ColDocumentType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDocumentType.Width = 130
        '
        'Company_name
        '
        Me.Company_name.DataPropertyName = "Company_name"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Company_name.DefaultCellStyle = DataGridViewCellStyle27
        Me.Company_name.HeaderText = "Consignee (In)"
        Me.Company_name.Name = "Company_name"
        '
        'col_Invoice_No_In
        '
        Me.col_Invoice_No_In.DataPropertyName = "Invoice_In"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_Invoice_No_In.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_Invoice_No_In.HeaderText = "Invoice. เข้า"
        Me.col_Invoice_No_In.Name = "col_Invoice_No_In"
        Me.col_Invoice_No_In.Width = 150
        '
        'col_Ref_No1_In
        '
        Me.col_Ref_No1_In.DataPropertyName = "Ref_No1"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_Ref_No1_In.DefaultCellStyle = DataGridViewCellStyle29
        Me.col_Ref_No1_In.HeaderText = "อ้างอิง 1 (เข้า)"
        Me.col_Ref_No1_In.Name = "col_Ref_No1_In"
        Me.col_Ref_No1_In.Width = 150
        '
        'col_Ref_No3_In
        '
        Me.col_Ref_No3_In.DataPropertyName = "Ref_No3"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_Ref_No3_In.DefaultCellStyle = DataGridViewCellStyle30
        Me.col_Ref_No3_In.HeaderText = "อ้างอิง 3 (เข้า)"
        Me.col_Ref_No3_In.Name = "col_Ref_No3_In"
        Me.col_Ref_No3_In.Width = 150
        '
        'col_Ref_No4_In
        '
        Me.col_Ref_No4_In.DataPropertyName = "Ref_No4"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_Ref_No4_In.DefaultCellStyle = DataGridViewCellStyle31
        Me.col_Ref_No4_In.HeaderText = "อ้างอิง 4 (เข้า)"
        Me.col_Ref_No4_In.Name = "col_Ref_No4_In"
        Me.col_Ref_No4_In.Width = 150
        '
        'Company_name_out
        '
        Me.Company_name_out.DataPropertyName = "Company_name_out"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Company_name_out.DefaultCellStyle = DataGridViewCellStyle32
        Me.Company_name_out.HeaderText = "Consignee  (Out)"
        Me.Company_name_out.Name = "Company_name_out"
        '
        'col_Ref_No2_Out
        '
        Me.col_Ref_No2_Out.DataPropertyName = "Ref_No2_Out"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.col_Ref_No2_Out.DefaultCellStyle = DataGridViewCellStyle33
        Me.col_Ref_No2_Out.HeaderText = "อ้างอิง 2 (ออก)"
        Me.col_Ref_No2_Out.Name = "col_Ref_No2_Out"
        Me.col_Ref_No2_Out.Width = 170
        '
        'col_Ref_No3_Out
        '
        Me.col_Ref_No3_Out.DataPropertyName = "Ref_No3_Out"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.col_Ref_No3_Out.DefaultCellStyle = DataGridViewCellStyle34
        Me.col_Ref_No3_Out.HeaderText = "อ้างอิง 3 (ออก)"
        Me.col_Ref_No3_Out.Name = "col_Ref_No3_Out"
        Me.col_Ref_No3_Out.Width = 150
        '
        'col_Ref_No4_Out
        '
        Me.col_Ref_No4_Out.DataPropertyName = "Ref_No4_Out"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.col_Ref_No4_Out.DefaultCellStyle = DataGridViewCellStyle35
        Me.col_Ref_No4_Out.HeaderText = "อ้างอิง 4 (ออก)"
        Me.col_Ref_No4_Out.Name = "col_Ref_No4_Out"
        Me.col_Ref_No4_Out.Width = 150
        '
        'Mfg_Date
        '
        Me.Mfg_Date.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle36.Format = "d"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.Mfg_Date.DefaultCellStyle = DataGridViewCellStyle36
        Me.Mfg_Date.HeaderText = "วันผลิต"
        Me.Mfg_Date.Name = "Mfg_Date"
        '
        'Exp_Date
        '
        Me.Exp_Date.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle37.Format = "d"
        Me.Exp_Date.DefaultCellStyle = DataGridViewCellStyle37
        Me.Exp_Date.HeaderText = "วันหมดอายุ"
        Me.Exp_Date.Name = "Exp_Date"
        '
        'Receive_Location_Name
        '
        Me.Receive_Location_Name.DataPropertyName = "Receive_Location_Name"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Receive_Location_Name.DefaultCellStyle = DataGridViewCellStyle38
        Me.Receive_Location_Name.HeaderText = "Source (In)"
        Me.Receive_Location_Name.Name = "Receive_Location_Name"
        Me.Receive_Location_Name.Visible = False
        '
        'Remark
        '
        Me.Remark.DataPropertyName = "Remark"
        Me.Remark.HeaderText = "หมายเหตุ"
        Me.Remark.Name = "Remark"
        '
        'Col_Barcode
        '
        Me.Col_Barcode.DataPropertyName = "Barcode1"
        Me.Col_Barcode.HeaderText = "Barcode"
        Me.Col_Barcode.Name = "Col_Barcode"
        '
        'Col_Customer
        '
        Me.Col_Customer.DataPropertyName = "Customer_ID"
        Me.Col_Customer.HeaderText = "รหัสลูกค้า"
        Me.Col_Customer.Name = "Col_Customer"
        '
        'Col_CustomerName
        '
        Me.Col_CustomerName.DataPropertyName = "Customer_Name"
        Me.Col_CustomerName.HeaderText = "ชื่อลูกค้า"
        Me.Col_CustomerName.Name = "Col_CustomerName"
        Me.Col_CustomerName.Width = 160
        '
        'TabPageOnHand
        '
        Me.TabPageOnHand.Controls.Add(Me.grdSumStock)
        Me.TabPageOnHand.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOnHand.Name = "TabPageOnHand"
        Me.TabPageOnHand.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOnHand.Size = New System.Drawing.Size(988, 417)
        Me.TabPageOnHand.TabIndex = 2
        Me.TabPageOnHand.Text = "สรุปสินค้าตามตำแหน่งจัดเก็บ"
        Me.TabPageOnHand.UseVisualStyleBackColor = True
        '
        'grdSumStock
        '
        Me.grdSumStock.AllowUserToAddRows = False
        Me.grdSumStock.AllowUserToDeleteRows = False
        Me.grdSumStock.AllowUserToOrderColumns = True
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdSumStock.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle39
        Me.grdSumStock.BackgroundColor = System.Drawing.Color.White
        Me.grdSumStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSumStock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LocationBalance_Index, Me.Tag_No, Me.Sku_Id, Me.Sku_Name_Th, Me.Location_Index, Me.ColPallNo, Me.ColOrderNo, Me.Order_Index, Me.Order_Date, Me.Plot, Me.ItemStatus_Index, Me.ColQtyBegin, Me.Qty_Bal, Me.Sku_Package, Me.ExpDate, Me.col_NetWeight, Me.Weight_Bal, Me.Volume_Bal, Me.MfgDate, Me.Pallet_Name, Me.Pallet_Qty, Me.ColSupplier, Me.ColReceive_Location_Name, Me.ColCompany_name, Me.Sku_Name_Eng, Me.Col_ProGroup1, Me.Col_Barcode1})
        Me.grdSumStock.Location = New System.Drawing.Point(3, 3)
        Me.grdSumStock.Name = "grdSumStock"
        Me.grdSumStock.RowHeadersWidth = 55
        Me.grdSumStock.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdSumStock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdSumStock.Size = New System.Drawing.Size(982, 409)
        Me.grdSumStock.TabIndex = 22
        '
        'LocationBalance_Index
        '
        Me.LocationBalance_Index.Frozen = True
        Me.LocationBalance_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.LocationBalance_Index.Name = "LocationBalance_Index"
        Me.LocationBalance_Index.ReadOnly = True
        Me.LocationBalance_Index.Visible = False
        '
        'Tag_No
        '
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.White
        Me.Tag_No.DefaultCellStyle = DataGridViewCellStyle40
        Me.Tag_No.Frozen = True
        Me.Tag_No.HeaderText = "TAG NO."
        Me.Tag_No.Name = "Tag_No"
        Me.Tag_No.ReadOnly = True
        '
        'Sku_Id
        '
        Me.Sku_Id.Frozen = True
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        '
        'Sku_Name_Th
        '
        Me.Sku_Name_Th.Frozen = True
        Me.Sku_Name_Th.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.Sku_Name_Th.Name = "Sku_Name_Th"
        '
        'Location_Index
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        Me.Location_Index.DefaultCellStyle = DataGridViewCellStyle41
        Me.Location_Index.FillWeight = 110.0!
        Me.Location_Index.HeaderText = "ตำแหน่ง"
        Me.Location_Index.Name = "Location_Index"
        Me.Location_Index.ReadOnly = True
        Me.Location_Index.Width = 110
        '
        'ColPallNo
        '
        Me.ColPallNo.HeaderText = "Pallet NO."
        Me.ColPallNo.Name = "ColPallNo"
        '
        'ColOrderNo
        '
        Me.ColOrderNo.HeaderText = "เลขที่ใบรับ"
        Me.ColOrderNo.Name = "ColOrderNo"
        Me.ColOrderNo.Width = 120
        '
        'Order_Index
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Order_Index.DefaultCellStyle = DataGridViewCellStyle42
        Me.Order_Index.HeaderText = "เลขที่รับสินค้า"
        Me.Order_Index.Name = "Order_Index"
        Me.Order_Index.ReadOnly = True
        Me.Order_Index.Visible = False
        '
        'Order_Date
        '
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle43.Format = "dd/MM/yyyy"
        Me.Order_Date.DefaultCellStyle = DataGridViewCellStyle43
        Me.Order_Date.FillWeight = 110.0!
        Me.Order_Date.HeaderText = "วันที่ใบรับสินค้า"
        Me.Order_Date.Name = "Order_Date"
        Me.Order_Date.ReadOnly = True
        Me.Order_Date.Width = 110
        '
        'Plot
        '
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        Me.Plot.DefaultCellStyle = DataGridViewCellStyle44
        Me.Plot.FillWeight = 110.0!
        Me.Plot.HeaderText = "Lot / Batch"
        Me.Plot.Name = "Plot"
        Me.Plot.ReadOnly = True
        Me.Plot.Width = 110
        '
        'ItemStatus_Index
        '
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.White
        Me.ItemStatus_Index.DefaultCellStyle = DataGridViewCellStyle45
        Me.ItemStatus_Index.HeaderText = "สถานะสินค้า"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.ReadOnly = True
        Me.ItemStatus_Index.Width = 130
        '
        'ColQtyBegin
        '
        DataGridViewCellStyle46.Format = "N4"
        DataGridViewCellStyle46.NullValue = "0"
        Me.ColQtyBegin.DefaultCellStyle = DataGridViewCellStyle46
        Me.ColQtyBegin.HeaderText = "จำนวนสินค้าเริ่มต้น"
        Me.ColQtyBegin.Name = "ColQtyBegin"
        Me.ColQtyBegin.Width = 130
        '
        'Qty_Bal
        '
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle47.Format = "N4"
        DataGridViewCellStyle47.NullValue = "0"
        Me.Qty_Bal.DefaultCellStyle = DataGridViewCellStyle47
        Me.Qty_Bal.HeaderText = "จน. คงเหลือ"
        Me.Qty_Bal.Name = "Qty_Bal"
        Me.Qty_Bal.ReadOnly = True
        Me.Qty_Bal.Width = 120
        '
        'Sku_Package
        '
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.White
        Me.Sku_Package.DefaultCellStyle = DataGridViewCellStyle48
        Me.Sku_Package.HeaderText = "หน่วย"
        Me.Sku_Package.Name = "Sku_Package"
        Me.Sku_Package.ReadOnly = True
        '
        'ExpDate
        '
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle49.Format = "d"
        DataGridViewCellStyle49.NullValue = Nothing
        Me.ExpDate.DefaultCellStyle = DataGridViewCellStyle49
        Me.ExpDate.HeaderText = "วันหมดอายุ"
        Me.ExpDate.Name = "ExpDate"
        Me.ExpDate.ReadOnly = True
        '
        'col_NetWeight
        '
        DataGridViewCellStyle50.Format = "N4"
        DataGridViewCellStyle50.NullValue = Nothing
        Me.col_NetWeight.DefaultCellStyle = DataGridViewCellStyle50
        Me.col_NetWeight.HeaderText = "น้ำหนักยกมา (Kg.)"
        Me.col_NetWeight.Name = "col_NetWeight"
        Me.col_NetWeight.ReadOnly = True
        Me.col_NetWeight.Width = 160
        '
        'Weight_Bal
        '
        DataGridViewCellStyle51.Format = "N4"
        Me.Weight_Bal.DefaultCellStyle = DataGridViewCellStyle51
        Me.Weight_Bal.FillWeight = 120.0!
        Me.Weight_Bal.HeaderText = "น้ำหนักคงเหลือ (kg.)"
        Me.Weight_Bal.Name = "Weight_Bal"
        Me.Weight_Bal.ReadOnly = True
        Me.Weight_Bal.Width = 160
        '
        'Volume_Bal
        '
        DataGridViewCellStyle52.Format = "N4"
        Me.Volume_Bal.DefaultCellStyle = DataGridViewCellStyle52
        Me.Volume_Bal.FillWeight = 120.0!
        Me.Volume_Bal.HeaderText = "ปริมาตรคงเหลือ (m3)"
        Me.Volume_Bal.Name = "Volume_Bal"
        Me.Volume_Bal.ReadOnly = True
        Me.Volume_Bal.Width = 160
        '
        'MfgDate
        '
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle53.Format = "d"
        Me.MfgDate.DefaultCellStyle = DataGridViewCellStyle53
        Me.MfgDate.HeaderText = "วันที่ผลิต"
        Me.MfgDate.Name = "MfgDate"
        Me.MfgDate.ReadOnly = True
        '
        'Pallet_Name
        '
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.White
        Me.Pallet_Name.DefaultCellStyle = DataGridViewCellStyle54
        Me.Pallet_Name.HeaderText = "ชื่อพาเลท"
        Me.Pallet_Name.Name = "Pallet_Name"
        Me.Pallet_Name.ReadOnly = True
        Me.Pallet_Name.Visible = False
        '
        'Pallet_Qty
        '
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.White
        Me.Pallet_Qty.DefaultCellStyle = DataGridViewCellStyle55
        Me.Pallet_Qty.HeaderText = "จำนวนพาเลท"
        Me.Pallet_Qty.Name = "Pallet_Qty"
        Me.Pallet_Qty.ReadOnly = True
        Me.Pallet_Qty.Visible = False
        '
        'ColSupplier
        '
        Me.ColSupplier.FillWeight = 130.0!
        Me.ColSupplier.HeaderText = "ผู้ขาย"
        Me.ColSupplier.Name = "ColSupplier"
        Me.ColSupplier.Visible = False
        Me.ColSupplier.Width = 130
        '
        'ColReceive_Location_Name
        '
        Me.ColReceive_Location_Name.HeaderText = "Source (In)"
        Me.ColReceive_Location_Name.Name = "ColReceive_Location_Name"
        Me.ColReceive_Location_Name.Visible = False
        '
        'ColCompany_name
        '
        Me.ColCompany_name.HeaderText = "Consignee (In)"
        Me.ColCompany_name.Name = "ColCompany_name"
        '
        'Sku_Name_Eng
        '
        Me.Sku_Name_Eng.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.Sku_Name_Eng.Name = "Sku_Name_Eng"
        Me.Sku_Name_Eng.Width = 150
        '
        'Col_ProGroup1
        '
        Me.Col_ProGroup1.DataPropertyName = "ProductType_ID"
        Me.Col_ProGroup1.HeaderText = "Product Group"
        Me.Col_ProGroup1.Name = "Col_ProGroup1"
        Me.Col_ProGroup1.Visible = False
        Me.Col_ProGroup1.Width = 120
        '
        'Col_Barcode1
        '
        Me.Col_Barcode1.DataPropertyName = "Barcode1"
        Me.Col_Barcode1.HeaderText = "Barcode"
        Me.Col_Barcode1.Name = "Col_Barcode1"
        '
        'TabPageNotPutaway
        '
        Me.TabPageNotPutaway.Controls.Add(Me.grdOrder)
        Me.TabPageNotPutaway.Location = New System.Drawing.Point(4, 22)
        Me.TabPageNotPutaway.Name = "TabPageNotPutaway"
        Me.TabPageNotPutaway.Size = New System.Drawing.Size(988, 417)
        Me.TabPageNotPutaway.TabIndex = 3
        Me.TabPageNotPutaway.Text = "สรุปสินค้าที่ยังไม่จัดเก็บ"
        Me.TabPageNotPutaway.UseVisualStyleBackColor = True
        '
        'grdOrder
        '
        Me.grdOrder.AllowUserToAddRows = False
        Me.grdOrder.AllowUserToDeleteRows = False
        Me.grdOrder.AllowUserToOrderColumns = True
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdOrder.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle56
        Me.grdOrder.BackgroundColor = System.Drawing.Color.White
        Me.grdOrder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrder.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOrder_Index, Me.ColSKU_ID, Me.ColDes, Me.ColOrder_No, Me.ColOrder_Date, Me.col_Ref_No1_Receive, Me.ColLot, Me.ColStatus, Me.ColQty, Me.ColUnit, Me.ColExp, Me.ColMfg, Me.ColPalletNo, Me.ColPalletName, Me.ColPalletQty, Me.Col_ProGroup2})
        Me.grdOrder.Location = New System.Drawing.Point(3, 3)
        Me.grdOrder.Name = "grdOrder"
        Me.grdOrder.RowHeadersWidth = 55
        Me.grdOrder.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdOrder.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdOrder.Size = New System.Drawing.Size(980, 411)
        Me.grdOrder.TabIndex = 23
        '
        'ColOrder_Index
        '
        Me.ColOrder_Index.Frozen = True
        Me.ColOrder_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.ColOrder_Index.Name = "ColOrder_Index"
        Me.ColOrder_Index.ReadOnly = True
        Me.ColOrder_Index.Visible = False
        '
        'ColSKU_ID
        '
        Me.ColSKU_ID.Frozen = True
        Me.ColSKU_ID.HeaderText = "รหัสสินค้า"
        Me.ColSKU_ID.Name = "ColSKU_ID"
        Me.ColSKU_ID.Width = 130
        '
        'ColDes
        '
        Me.ColDes.Frozen = True
        Me.ColDes.HeaderText = "ชื่อสินค้า (ไทย)"
        Me.ColDes.Name = "ColDes"
        '
        'ColOrder_No
        '
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.White
        Me.ColOrder_No.DefaultCellStyle = DataGridViewCellStyle57
        Me.ColOrder_No.HeaderText = "เลขที่เอกสาร"
        Me.ColOrder_No.Name = "ColOrder_No"
        Me.ColOrder_No.ReadOnly = True
        '
        'ColOrder_Date
        '
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.White
        Me.ColOrder_Date.DefaultCellStyle = DataGridViewCellStyle58
        Me.ColOrder_Date.HeaderText = "วันที่รับสินค้า"
        Me.ColOrder_Date.Name = "ColOrder_Date"
        Me.ColOrder_Date.ReadOnly = True
        Me.ColOrder_Date.Width = 130
        '
        'col_Ref_No1_Receive
        '
        Me.col_Ref_No1_Receive.HeaderText = "อ้างอิง 1 (เข้า)"
        Me.col_Ref_No1_Receive.Name = "col_Ref_No1_Receive"
        Me.col_Ref_No1_Receive.Width = 150
        '
        'ColLot
        '
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        Me.ColLot.DefaultCellStyle = DataGridViewCellStyle59
        Me.ColLot.HeaderText = "Lot / Batch"
        Me.ColLot.Name = "ColLot"
        Me.ColLot.ReadOnly = True
        '
        'ColStatus
        '
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        Me.ColStatus.DefaultCellStyle = DataGridViewCellStyle60
        Me.ColStatus.HeaderText = "สถานะสินค้า"
        Me.ColStatus.Name = "ColStatus"
        Me.ColStatus.ReadOnly = True
        Me.ColStatus.Width = 130
        '
        'ColQty
        '
        DataGridViewCellStyle61.Format = "N4"
        DataGridViewCellStyle61.NullValue = "0"
        Me.ColQty.DefaultCellStyle = DataGridViewCellStyle61
        Me.ColQty.HeaderText = "จำนวน"
        Me.ColQty.Name = "ColQty"
        Me.ColQty.Width = 130
        '
        'ColUnit
        '
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.White
        Me.ColUnit.DefaultCellStyle = DataGridViewCellStyle62
        Me.ColUnit.HeaderText = "หน่วย"
        Me.ColUnit.Name = "ColUnit"
        Me.ColUnit.ReadOnly = True
        '
        'ColExp
        '
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.White
        Me.ColExp.DefaultCellStyle = DataGridViewCellStyle63
        Me.ColExp.HeaderText = "วันหมดอายุ"
        Me.ColExp.Name = "ColExp"
        '
        'ColMfg
        '
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.White
        Me.ColMfg.DefaultCellStyle = DataGridViewCellStyle64
        Me.ColMfg.HeaderText = "วันผลิต"
        Me.ColMfg.Name = "ColMfg"
        '
        'ColPalletNo
        '
        Me.ColPalletNo.FillWeight = 140.0!
        Me.ColPalletNo.HeaderText = "หมายเลขพาเลท"
        Me.ColPalletNo.Name = "ColPalletNo"
        Me.ColPalletNo.Visible = False
        Me.ColPalletNo.Width = 140
        '
        'ColPalletName
        '
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.White
        Me.ColPalletName.DefaultCellStyle = DataGridViewCellStyle65
        Me.ColPalletName.HeaderText = "พาเลท"
        Me.ColPalletName.Name = "ColPalletName"
        Me.ColPalletName.ReadOnly = True
        Me.ColPalletName.Visible = False
        '
        'ColPalletQty
        '
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.White
        Me.ColPalletQty.DefaultCellStyle = DataGridViewCellStyle66
        Me.ColPalletQty.HeaderText = "จำนวนพาเลท"
        Me.ColPalletQty.Name = "ColPalletQty"
        Me.ColPalletQty.ReadOnly = True
        Me.ColPalletQty.Visible = False
        '
        'Col_ProGroup2
        '
        Me.Col_ProGroup2.DataPropertyName = "ProductType_ID"
        Me.Col_ProGroup2.HeaderText = "Product Group"
        Me.Col_ProGroup2.Name = "Col_ProGroup2"
        Me.Col_ProGroup2.Visible = False
        Me.Col_ProGroup2.Width = 120
        '
        'gbProductInfo
        '
        Me.gbProductInfo.Controls.Add(Me.txtProductType)
        Me.gbProductInfo.Controls.Add(Me.txtProductID)
        Me.gbProductInfo.Controls.Add(Me.txtUnitWeight)
        Me.gbProductInfo.Controls.Add(Me.txtProductName)
        Me.gbProductInfo.Controls.Add(Me.lblUOMUnitWeight)
        Me.gbProductInfo.Controls.Add(Me.lblProduct)
        Me.gbProductInfo.Controls.Add(Me.lblUnitWeight)
        Me.gbProductInfo.Controls.Add(Me.txtPackage)
        Me.gbProductInfo.Controls.Add(Me.lblMainPackage)
        Me.gbProductInfo.Controls.Add(Me.lblTotalQty)
        Me.gbProductInfo.Controls.Add(Me.txtTotalWeight)
        Me.gbProductInfo.Controls.Add(Me.txtTotalVolume)
        Me.gbProductInfo.Controls.Add(Me.lblProductType)
        Me.gbProductInfo.Controls.Add(Me.lblTotalVolume)
        Me.gbProductInfo.Controls.Add(Me.lblUOMTotalWeight)
        Me.gbProductInfo.Controls.Add(Me.lblUOMTotalVolume)
        Me.gbProductInfo.Controls.Add(Me.lblTotalWeight)
        Me.gbProductInfo.Controls.Add(Me.txtTotalQty)
        Me.gbProductInfo.Controls.Add(Me.lblUOMTotalQty)
        Me.gbProductInfo.Location = New System.Drawing.Point(298, 675)
        Me.gbProductInfo.Name = "gbProductInfo"
        Me.gbProductInfo.Size = New System.Drawing.Size(447, 148)
        Me.gbProductInfo.TabIndex = 1
        Me.gbProductInfo.TabStop = False
        Me.gbProductInfo.Text = "Product Detail (ซ่อน)"
        Me.gbProductInfo.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(897, 638)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 25
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'cmdExport_NoLocation
        '
        Me.cmdExport_NoLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExport_NoLocation.Image = CType(resources.GetObject("cmdExport_NoLocation.Image"), System.Drawing.Image)
        Me.cmdExport_NoLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExport_NoLocation.Location = New System.Drawing.Point(10, 637)
        Me.cmdExport_NoLocation.Name = "cmdExport_NoLocation"
        Me.cmdExport_NoLocation.Size = New System.Drawing.Size(107, 40)
        Me.cmdExport_NoLocation.TabIndex = 214
        Me.cmdExport_NoLocation.Text = "Export"
        Me.cmdExport_NoLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdExport_NoLocation.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Transaction_Index"
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle67.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn1.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Transation_Date"
        DataGridViewCellStyle68.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn2.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ TAG"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "(SKU_Id"
        DataGridViewCellStyle69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Sku_name_th"
        DataGridViewCellStyle70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn4.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 130
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Sku_name_en"
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn5.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Transaction_Id"
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn6.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Ref_No1"
        DataGridViewCellStyle73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn7.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "DocuDes"
        DataGridViewCellStyle74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn8.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Tag_No"
        DataGridViewCellStyle75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn9.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Qty_In"
        DataGridViewCellStyle76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn10.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Qty_Out"
        DataGridViewCellStyle77.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn11.HeaderText = "Lot No."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Qty_Sku_Bal"
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn12.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 130
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "package_Name"
        DataGridViewCellStyle79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn13.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "PLot"
        DataGridViewCellStyle80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataGridViewTextBoxColumn14.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "จำนวนคงเหลือ"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Pallet_No"
        DataGridViewCellStyle81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn15.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "StatusName"
        DataGridViewCellStyle82.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn16.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "น้ำหนักคงเหลือ"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Sku_name_th"
        DataGridViewCellStyle83.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn17.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "ปริมาตรคงเหลือ"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Sku_name_th"
        DataGridViewCellStyle84.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn18.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn18.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "From_Location"
        DataGridViewCellStyle85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn19.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 110
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "To_Location"
        DataGridViewCellStyle86.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataGridViewTextBoxColumn20.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 110
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "ItemDefinition_Name1"
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataGridViewTextBoxColumn21.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 130
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Transation_Date"
        DataGridViewCellStyle88.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle88
        Me.DataGridViewTextBoxColumn22.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "จำนวนคงเหลือ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 120
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Invoice_No"
        DataGridViewCellStyle89.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle89
        Me.DataGridViewTextBoxColumn23.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 130
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Declaration_No"
        DataGridViewCellStyle90.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle90
        Me.DataGridViewTextBoxColumn24.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "PLot"
        DataGridViewCellStyle91.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle91
        Me.DataGridViewTextBoxColumn25.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn25.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "StatusName"
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle92
        Me.DataGridViewTextBoxColumn26.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn26.HeaderText = "น้ำหนักคงเหลือ"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 120
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "From_Location"
        DataGridViewCellStyle93.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle93
        Me.DataGridViewTextBoxColumn27.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "ปริมาตรคงเหลือ"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 120
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "To_Location"
        DataGridViewCellStyle94.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle94
        Me.DataGridViewTextBoxColumn28.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 130
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Tag_No"
        DataGridViewCellStyle95.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle95
        Me.DataGridViewTextBoxColumn29.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 120
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Pallet_No"
        DataGridViewCellStyle96.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle96
        Me.DataGridViewTextBoxColumn30.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 120
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "ProductType_ID"
        DataGridViewCellStyle97.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle97
        Me.DataGridViewTextBoxColumn31.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 120
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "ProductClass_ID"
        DataGridViewCellStyle98.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle98
        Me.DataGridViewTextBoxColumn32.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 120
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "ProductSubClass_ID"
        DataGridViewCellStyle99.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle99
        Me.DataGridViewTextBoxColumn33.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "เลขที่พาเลท"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Width = 160
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "add_Date"
        DataGridViewCellStyle100.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle100
        Me.DataGridViewTextBoxColumn34.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "ปริมาตรคงเหลือ (m3)"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Width = 160
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "DocuDes"
        DataGridViewCellStyle101.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle101
        Me.DataGridViewTextBoxColumn35.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "เลขที่พาเลท"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Width = 160
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Ref_No1"
        DataGridViewCellStyle102.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle102
        Me.DataGridViewTextBoxColumn36.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 130
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle103.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle103
        Me.DataGridViewTextBoxColumn37.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn37.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 120
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle104.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle104
        Me.DataGridViewTextBoxColumn38.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn38.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 130
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Ref_No3"
        DataGridViewCellStyle105.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle105
        Me.DataGridViewTextBoxColumn39.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn39.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 130
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Ref_No4"
        DataGridViewCellStyle106.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle106
        Me.DataGridViewTextBoxColumn40.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 150
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Invoice_In"
        DataGridViewCellStyle107.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle107
        Me.DataGridViewTextBoxColumn41.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn41.HeaderText = "ชื่อสินค้า (ไทย)"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 130
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "Receive_Location_Name"
        DataGridViewCellStyle108.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle108
        Me.DataGridViewTextBoxColumn42.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 170
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Company_name"
        DataGridViewCellStyle109.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle109
        Me.DataGridViewTextBoxColumn43.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn43.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 130
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Ref_No2_Out"
        DataGridViewCellStyle110.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle110
        Me.DataGridViewTextBoxColumn44.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        Me.DataGridViewTextBoxColumn44.Width = 170
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Ref_No4_Out"
        DataGridViewCellStyle111.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle111
        Me.DataGridViewTextBoxColumn45.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Width = 130
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Ref_No3_Out"
        DataGridViewCellStyle112.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle112
        Me.DataGridViewTextBoxColumn46.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 130
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Company_name_out"
        DataGridViewCellStyle113.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle113
        Me.DataGridViewTextBoxColumn47.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        Me.DataGridViewTextBoxColumn47.Width = 120
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Remark"
        DataGridViewCellStyle114.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle114
        Me.DataGridViewTextBoxColumn48.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Width = 130
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Barcode1"
        DataGridViewCellStyle115.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle115
        Me.DataGridViewTextBoxColumn49.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Width = 130
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Customer_ID"
        DataGridViewCellStyle116.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle116
        Me.DataGridViewTextBoxColumn50.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn50.Frozen = True
        Me.DataGridViewTextBoxColumn50.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        Me.DataGridViewTextBoxColumn50.Width = 140
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle117.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle117
        Me.DataGridViewTextBoxColumn51.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn51.Frozen = True
        Me.DataGridViewTextBoxColumn51.HeaderText = "ผู้ผลิต"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        Me.DataGridViewTextBoxColumn51.Width = 140
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle118.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle118
        Me.DataGridViewTextBoxColumn52.Frozen = True
        Me.DataGridViewTextBoxColumn52.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle119.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle119
        Me.DataGridViewTextBoxColumn53.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn53.Frozen = True
        Me.DataGridViewTextBoxColumn53.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        Me.DataGridViewTextBoxColumn53.Width = 140
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle120.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle120
        Me.DataGridViewTextBoxColumn54.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn54.Frozen = True
        Me.DataGridViewTextBoxColumn54.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        Me.DataGridViewTextBoxColumn54.Width = 110
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle121.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle121
        Me.DataGridViewTextBoxColumn55.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn55.Frozen = True
        Me.DataGridViewTextBoxColumn55.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        Me.DataGridViewTextBoxColumn55.Width = 140
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle122.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle122
        Me.DataGridViewTextBoxColumn56.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn56.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        Me.DataGridViewTextBoxColumn56.Width = 110
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewCellStyle123.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle123
        Me.DataGridViewTextBoxColumn57.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewCellStyle124.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle124.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle124
        Me.DataGridViewTextBoxColumn58.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn58.HeaderText = "Receiving No."
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Width = 120
        '
        'DataGridViewTextBoxColumn59
        '
        DataGridViewCellStyle125.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle125
        Me.DataGridViewTextBoxColumn59.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn59.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Visible = False
        Me.DataGridViewTextBoxColumn59.Width = 110
        '
        'DataGridViewTextBoxColumn60
        '
        DataGridViewCellStyle126.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle126.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle126
        Me.DataGridViewTextBoxColumn60.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn60.HeaderText = "Receiving Date"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Width = 110
        '
        'DataGridViewTextBoxColumn61
        '
        DataGridViewCellStyle127.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle127
        Me.DataGridViewTextBoxColumn61.FillWeight = 110.0!
        Me.DataGridViewTextBoxColumn61.HeaderText = "Lot / Batch"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Width = 110
        '
        'DataGridViewTextBoxColumn62
        '
        DataGridViewCellStyle128.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn62.DefaultCellStyle = DataGridViewCellStyle128
        Me.DataGridViewTextBoxColumn62.HeaderText = "Product Status"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Width = 130
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewCellStyle129.NullValue = "0"
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle129
        Me.DataGridViewTextBoxColumn63.HeaderText = "B/F Qty"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Width = 130
        '
        'DataGridViewTextBoxColumn64
        '
        DataGridViewCellStyle130.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle130.NullValue = "0"
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle130
        Me.DataGridViewTextBoxColumn64.HeaderText = "Qty Balance"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Width = 120
        '
        'DataGridViewTextBoxColumn65
        '
        DataGridViewCellStyle131.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle131
        Me.DataGridViewTextBoxColumn65.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Width = 160
        '
        'DataGridViewTextBoxColumn66
        '
        DataGridViewCellStyle132.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle132.Format = "d"
        DataGridViewCellStyle132.NullValue = Nothing
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle132
        Me.DataGridViewTextBoxColumn66.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn66.HeaderText = "Expiry Date"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Width = 160
        '
        'DataGridViewTextBoxColumn67
        '
        DataGridViewCellStyle133.Format = "N4"
        DataGridViewCellStyle133.NullValue = Nothing
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle133
        Me.DataGridViewTextBoxColumn67.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn67.HeaderText = "Net Weight (Kg.)"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Width = 160
        '
        'DataGridViewTextBoxColumn68
        '
        DataGridViewCellStyle134.Format = "N4"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle134
        Me.DataGridViewTextBoxColumn68.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn68.HeaderText = "Weight Balance (Kg.)"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Width = 160
        '
        'DataGridViewTextBoxColumn69
        '
        DataGridViewCellStyle135.Format = "N4"
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle135
        Me.DataGridViewTextBoxColumn69.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn69.HeaderText = "Cubage Balance (M3)"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Visible = False
        Me.DataGridViewTextBoxColumn69.Width = 160
        '
        'DataGridViewTextBoxColumn70
        '
        DataGridViewCellStyle136.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle136.Format = "d"
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle136
        Me.DataGridViewTextBoxColumn70.HeaderText = "MFG Date"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        '
        'DataGridViewTextBoxColumn71
        '
        DataGridViewCellStyle137.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle137
        Me.DataGridViewTextBoxColumn71.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn71.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        Me.DataGridViewTextBoxColumn71.Width = 130
        '
        'DataGridViewTextBoxColumn72
        '
        DataGridViewCellStyle138.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle138
        Me.DataGridViewTextBoxColumn72.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn73.HeaderText = "ผู้ขาย"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.Visible = False
        Me.DataGridViewTextBoxColumn73.Width = 130
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "Source (In)"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.Width = 150
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "ProductType_ID"
        Me.DataGridViewTextBoxColumn75.HeaderText = "Care Of (In)"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.Width = 120
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "ProductClass_ID"
        Me.DataGridViewTextBoxColumn76.HeaderText = "Product Name 2"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.Width = 150
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "ProductType_ID"
        Me.DataGridViewTextBoxColumn77.Frozen = True
        Me.DataGridViewTextBoxColumn77.HeaderText = "Product Group"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Visible = False
        Me.DataGridViewTextBoxColumn77.Width = 120
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "ProductClass_ID"
        Me.DataGridViewTextBoxColumn78.Frozen = True
        Me.DataGridViewTextBoxColumn78.HeaderText = "Product Class"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.Width = 130
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "ProductSubClass_ID"
        Me.DataGridViewTextBoxColumn79.Frozen = True
        Me.DataGridViewTextBoxColumn79.HeaderText = "Sub Class"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Visible = False
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "Barcode1"
        DataGridViewCellStyle139.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn80.DefaultCellStyle = DataGridViewCellStyle139
        Me.DataGridViewTextBoxColumn80.Frozen = True
        Me.DataGridViewTextBoxColumn80.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Width = 130
        '
        'DataGridViewTextBoxColumn81
        '
        DataGridViewCellStyle140.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn81.DefaultCellStyle = DataGridViewCellStyle140
        Me.DataGridViewTextBoxColumn81.Frozen = True
        Me.DataGridViewTextBoxColumn81.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Visible = False
        Me.DataGridViewTextBoxColumn81.Width = 130
        '
        'DataGridViewTextBoxColumn82
        '
        DataGridViewCellStyle141.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn82.DefaultCellStyle = DataGridViewCellStyle141
        Me.DataGridViewTextBoxColumn82.Frozen = True
        Me.DataGridViewTextBoxColumn82.HeaderText = "Product Group"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Width = 130
        '
        'DataGridViewTextBoxColumn83
        '
        DataGridViewCellStyle142.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn83.DefaultCellStyle = DataGridViewCellStyle142
        Me.DataGridViewTextBoxColumn83.Frozen = True
        Me.DataGridViewTextBoxColumn83.HeaderText = "Product Name"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Width = 130
        '
        'DataGridViewTextBoxColumn84
        '
        DataGridViewCellStyle143.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn84.DefaultCellStyle = DataGridViewCellStyle143
        Me.DataGridViewTextBoxColumn84.HeaderText = "Receiving No."
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Width = 150
        '
        'DataGridViewTextBoxColumn85
        '
        DataGridViewCellStyle144.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn85.DefaultCellStyle = DataGridViewCellStyle144
        Me.DataGridViewTextBoxColumn85.HeaderText = "Receiving Date"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        Me.DataGridViewTextBoxColumn85.Width = 130
        '
        'DataGridViewTextBoxColumn86
        '
        DataGridViewCellStyle145.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn86.DefaultCellStyle = DataGridViewCellStyle145
        Me.DataGridViewTextBoxColumn86.HeaderText = "Customer PO. No."
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Width = 150
        '
        'DataGridViewTextBoxColumn87
        '
        DataGridViewCellStyle146.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn87.DefaultCellStyle = DataGridViewCellStyle146
        Me.DataGridViewTextBoxColumn87.HeaderText = "Lot / Batch"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Width = 130
        '
        'DataGridViewTextBoxColumn88
        '
        DataGridViewCellStyle147.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle147
        Me.DataGridViewTextBoxColumn88.HeaderText = "Product Status"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        Me.DataGridViewTextBoxColumn88.Width = 130
        '
        'DataGridViewTextBoxColumn89
        '
        DataGridViewCellStyle148.NullValue = "0"
        Me.DataGridViewTextBoxColumn89.DefaultCellStyle = DataGridViewCellStyle148
        Me.DataGridViewTextBoxColumn89.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn89.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.Visible = False
        Me.DataGridViewTextBoxColumn89.Width = 130
        '
        'DataGridViewTextBoxColumn90
        '
        DataGridViewCellStyle149.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn90.DefaultCellStyle = DataGridViewCellStyle149
        Me.DataGridViewTextBoxColumn90.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.ReadOnly = True
        Me.DataGridViewTextBoxColumn90.Visible = False
        '
        'DataGridViewTextBoxColumn91
        '
        DataGridViewCellStyle150.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn91.DefaultCellStyle = DataGridViewCellStyle150
        Me.DataGridViewTextBoxColumn91.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn91.HeaderText = "Expiry Date"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.ReadOnly = True
        Me.DataGridViewTextBoxColumn91.Visible = False
        Me.DataGridViewTextBoxColumn91.Width = 140
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "ProductType_ID"
        DataGridViewCellStyle151.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn92.DefaultCellStyle = DataGridViewCellStyle151
        Me.DataGridViewTextBoxColumn92.HeaderText = "MFG Date"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn92.Visible = False
        Me.DataGridViewTextBoxColumn92.Width = 120
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "ProductClass_ID"
        DataGridViewCellStyle152.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn93.DefaultCellStyle = DataGridViewCellStyle152
        Me.DataGridViewTextBoxColumn93.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn93.HeaderText = "หมายเลขพาเลท"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Visible = False
        Me.DataGridViewTextBoxColumn93.Width = 140
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "ProductType_ID"
        DataGridViewCellStyle153.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn94.DefaultCellStyle = DataGridViewCellStyle153
        Me.DataGridViewTextBoxColumn94.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.Visible = False
        Me.DataGridViewTextBoxColumn94.Width = 120
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "ProductClass_ID"
        DataGridViewCellStyle154.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn95.DefaultCellStyle = DataGridViewCellStyle154
        Me.DataGridViewTextBoxColumn95.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        Me.DataGridViewTextBoxColumn95.Visible = False
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "ProductType_ID"
        Me.DataGridViewTextBoxColumn96.HeaderText = "Product Group"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.Width = 120
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.DataPropertyName = "ProductClass_ID"
        Me.DataGridViewTextBoxColumn97.HeaderText = "Product Class"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.DataPropertyName = "ProductSubClass_ID"
        Me.DataGridViewTextBoxColumn98.HeaderText = "Sub Class"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        '
        'frmStockCard_V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 742)
        Me.Controls.Add(Me.cmdExport_NoLocation)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbProductInfo)
        Me.Controls.Add(Me.tabStockCard)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.gbSearchProductCriteria)
        Me.KeyPreview = True
        Me.Name = "frmStockCard_V2"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "ประวัติความเคลื่อนไหวสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbSearchProductCriteria.ResumeLayout(False)
        Me.gbSearchProductCriteria.PerformLayout()
        Me.tabStockCard.ResumeLayout(False)
        Me.TabPageMovement.ResumeLayout(False)
        Me.TabPageMovement.PerformLayout()
        CType(Me.grdTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageOnHand.ResumeLayout(False)
        CType(Me.grdSumStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageNotPutaway.ResumeLayout(False)
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbProductInfo.ResumeLayout(False)
        Me.gbProductInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtM3_Bal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtM3_Out As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtM3_In As System.Windows.Forms.TextBox
    Friend WithEvents Tran_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_name_en As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn76 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn77 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn78 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn79 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn81 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn82 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn83 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn84 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn85 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn86 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn87 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn88 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn89 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn90 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn91 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn92 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn93 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn94 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn95 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn96 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn97 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn98 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
