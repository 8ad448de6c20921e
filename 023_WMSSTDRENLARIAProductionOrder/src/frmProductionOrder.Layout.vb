' The layout of frmProductionOrder: the packing job screen's layout (frmPacking_V2 in part 021, whose controls it
' shares) with its order number and item grid under their own names and its plant, line, machinery and shift boxes.
Partial Class frmProductionOrder
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductionOrder))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblPacking_No = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblMultiply1 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btnSubmitWithDraw = New System.Windows.Forms.Button()
        Me.btnMemo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPlant = New System.Windows.Forms.Label()
        Me.lblMachinery = New System.Windows.Forms.Label()
        Me.lblShift = New System.Windows.Forms.Label()
        Me.cboPlant = New System.Windows.Forms.ComboBox()
        Me.cboLine = New System.Windows.Forms.ComboBox()
        Me.cboMachinery = New System.Windows.Forms.ComboBox()
        Me.cboShift = New System.Windows.Forms.ComboBox()
        Me.col_Qty_WithDraw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.dtpPacking_Date = New System.Windows.Forms.DateTimePicker()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.txtProductionOrder_No = New System.Windows.Forms.TextBox()
        Me.lblDocumentType_Index = New System.Windows.Forms.Label()
        Me.lblPacking_Date = New System.Windows.Forms.Label()
        Me.SearchProduct = New System.Windows.Forms.Button()
        Me.txtProduct = New System.Windows.Forms.TextBox()
        Me.txtSku_Id = New System.Windows.Forms.TextBox()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtDocref1 = New System.Windows.Forms.TextBox()
        Me.txtValume = New System.Windows.Forms.TextBox()
        Me.txtNumproduct = New System.Windows.Forms.TextBox()
        Me.lblProductQty = New System.Windows.Forms.Label()
        Me.cboPackage = New System.Windows.Forms.ComboBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.lblUnitNetWt = New System.Windows.Forms.Label()
        Me.txtWeightTotal = New System.Windows.Forms.TextBox()
        Me.lblUnitGrsWt = New System.Windows.Forms.Label()
        Me.txtValumeX = New System.Windows.Forms.TextBox()
        Me.lblUnitVol = New System.Windows.Forms.Label()
        Me.lblRef1 = New System.Windows.Forms.Label()
        Me.txtValumeY = New System.Windows.Forms.TextBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.lblMultiply2 = New System.Windows.Forms.Label()
        Me.txtValumeZ = New System.Windows.Forms.TextBox()
        Me.lblEqual = New System.Windows.Forms.Label()
        Me.lblUOMVol = New System.Windows.Forms.Label()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnBom = New System.Windows.Forms.Button()
        Me.tabWithdraw = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkMfgDate = New System.Windows.Forms.CheckBox()
        Me.chkExpDate = New System.Windows.Forms.CheckBox()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.lblItemStatus = New System.Windows.Forms.Label()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.txtLot = New System.Windows.Forms.TextBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.txtTotalValue = New System.Windows.Forms.TextBox()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.lblTotalValue = New System.Windows.Forms.Label()
        Me.DtpMfgDate = New System.Windows.Forms.DateTimePicker()
        Me.DtpExpDate = New System.Windows.Forms.DateTimePicker()
        Me.lblUOMGrsWt = New System.Windows.Forms.Label()
        Me.lblUOMNetWt = New System.Windows.Forms.Label()
        Me.lblRef2 = New System.Windows.Forms.Label()
        Me.txtDocref2 = New System.Windows.Forms.TextBox()
        Me.chkServiceRate = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gbWork = New System.Windows.Forms.GroupBox()
        Me.txtTypeQuantity = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtCostworktotal = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtCostperwork = New System.Windows.Forms.TextBox()
        Me.txtNumQuantity = New System.Windows.Forms.TextBox()
        Me.rbtTime = New System.Windows.Forms.RadioButton()
        Me.rbtNum = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.gbInOut = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCosttotal = New System.Windows.Forms.TextBox()
        Me.txtHperEmtotal = New System.Windows.Forms.TextBox()
        Me.txtNumEmtotal = New System.Windows.Forms.TextBox()
        Me.txtTimetotal = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtCosttotal3 = New System.Windows.Forms.TextBox()
        Me.txtHperEm3 = New System.Windows.Forms.TextBox()
        Me.txtNumEm3 = New System.Windows.Forms.TextBox()
        Me.txtTimework3 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCosttotal2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtHperEm2 = New System.Windows.Forms.TextBox()
        Me.txtCosttotal1 = New System.Windows.Forms.TextBox()
        Me.txtNumEm2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTimework2 = New System.Windows.Forms.TextBox()
        Me.txtHperEm1 = New System.Windows.Forms.TextBox()
        Me.txtNumEm1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTimework1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grdItemPRO = New System.Windows.Forms.DataGridView()
        Me.ColDetailNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Sku_Popup = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cbo_ItemStatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.btn_ItemStatus = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColComment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabWithdraw.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbWork.SuspendLayout()
        Me.gbInOut.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdItemPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPacking_No
        '
        Me.lblPacking_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPacking_No.Location = New System.Drawing.Point(2, 18)
        Me.lblPacking_No.Name = "lblPacking_No"
        Me.lblPacking_No.Size = New System.Drawing.Size(109, 13)
        Me.lblPacking_No.TabIndex = 0
        Me.lblPacking_No.Text = "เลขที่ใบสั่งประกอบ"
        Me.lblPacking_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(825, 563)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 38)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "ออก"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblMultiply1
        '
        Me.lblMultiply1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMultiply1.Location = New System.Drawing.Point(710, 118)
        Me.lblMultiply1.Name = "lblMultiply1"
        Me.lblMultiply1.Size = New System.Drawing.Size(11, 19)
        Me.lblMultiply1.TabIndex = 45
        Me.lblMultiply1.Text = "X"
        Me.lblMultiply1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(238, 563)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(129, 38)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "ใบสั่งประกอบสินค้า"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 563)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(15, 94)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(94, 13)
        Me.lblRemark.TabIndex = 12
        Me.lblRemark.Text = "หมายเหตุ"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpPacking_Date
        '
        Me.dtpPacking_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpPacking_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPacking_Date.Location = New System.Drawing.Point(115, 40)
        Me.dtpPacking_Date.Name = "dtpPacking_Date"
        Me.dtpPacking_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpPacking_Date.TabIndex = 2
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(679, 12)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 28
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(706, 15)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(194, 20)
        Me.txtCustomer_Name.TabIndex = 29
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(596, 15)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 14
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(499, 19)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer.TabIndex = 26
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(338, 16)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(124, 21)
        Me.cboDocumentType.TabIndex = 8
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(115, 93)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(347, 43)
        Me.txtComment.TabIndex = 4
        '
        'txtProductionOrder_No
        '
        Me.txtProductionOrder_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtProductionOrder_No.ForeColor = System.Drawing.Color.White
        Me.txtProductionOrder_No.Location = New System.Drawing.Point(115, 16)
        Me.txtProductionOrder_No.Name = "txtProductionOrder_No"
        Me.txtProductionOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtProductionOrder_No.TabIndex = 1
        '
        'lblDocumentType_Index
        '
        Me.lblDocumentType_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType_Index.Location = New System.Drawing.Point(253, 16)
        Me.lblDocumentType_Index.Name = "lblDocumentType_Index"
        Me.lblDocumentType_Index.Size = New System.Drawing.Size(79, 17)
        Me.lblDocumentType_Index.TabIndex = 2
        Me.lblDocumentType_Index.Text = "ประเภทงาน"
        Me.lblDocumentType_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPacking_Date
        '
        Me.lblPacking_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPacking_Date.Location = New System.Drawing.Point(30, 43)
        Me.lblPacking_Date.Name = "lblPacking_Date"
        Me.lblPacking_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblPacking_Date.TabIndex = 4
        Me.lblPacking_Date.Text = "วันที่สั่งงาน"
        Me.lblPacking_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SearchProduct
        '
        Me.SearchProduct.Location = New System.Drawing.Point(679, 38)
        Me.SearchProduct.Name = "SearchProduct"
        Me.SearchProduct.Size = New System.Drawing.Size(24, 23)
        Me.SearchProduct.TabIndex = 32
        Me.SearchProduct.Text = "..."
        Me.SearchProduct.UseVisualStyleBackColor = True
        '
        'txtProduct
        '
        Me.txtProduct.Location = New System.Drawing.Point(706, 40)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(194, 20)
        Me.txtProduct.TabIndex = 33
        '
        'txtSku_Id
        '
        Me.txtSku_Id.Location = New System.Drawing.Point(596, 40)
        Me.txtSku_Id.Name = "txtSku_Id"
        Me.txtSku_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtSku_Id.TabIndex = 15
        '
        'lblProduct
        '
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(501, 42)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(87, 13)
        Me.lblProduct.TabIndex = 30
        Me.lblProduct.Text = "สินค้า"
        Me.lblProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDocref1
        '
        Me.txtDocref1.Location = New System.Drawing.Point(115, 67)
        Me.txtDocref1.Name = "txtDocref1"
        Me.txtDocref1.Size = New System.Drawing.Size(133, 20)
        Me.txtDocref1.TabIndex = 3
        '
        'txtValume
        '
        Me.txtValume.Location = New System.Drawing.Point(639, 141)
        Me.txtValume.Name = "txtValume"
        Me.txtValume.Size = New System.Drawing.Size(61, 20)
        Me.txtValume.TabIndex = 22
        Me.txtValume.Text = "0"
        '
        'txtNumproduct
        '
        Me.txtNumproduct.Location = New System.Drawing.Point(596, 64)
        Me.txtNumproduct.Name = "txtNumproduct"
        Me.txtNumproduct.Size = New System.Drawing.Size(105, 20)
        Me.txtNumproduct.TabIndex = 16
        Me.txtNumproduct.Text = "1"
        '
        'lblProductQty
        '
        Me.lblProductQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductQty.Location = New System.Drawing.Point(503, 67)
        Me.lblProductQty.Name = "lblProductQty"
        Me.lblProductQty.Size = New System.Drawing.Size(87, 13)
        Me.lblProductQty.TabIndex = 34
        Me.lblProductQty.Text = "จำนวนสินค้า"
        Me.lblProductQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPackage
        '
        Me.cboPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackage.FormattingEnabled = True
        Me.cboPackage.Location = New System.Drawing.Point(706, 64)
        Me.cboPackage.Name = "cboPackage"
        Me.cboPackage.Size = New System.Drawing.Size(110, 21)
        Me.cboPackage.TabIndex = 36
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(596, 89)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(71, 20)
        Me.txtWeight.TabIndex = 17
        Me.txtWeight.Text = "0"
        '
        'lblUnitNetWt
        '
        Me.lblUnitNetWt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUnitNetWt.Location = New System.Drawing.Point(489, 91)
        Me.lblUnitNetWt.Name = "lblUnitNetWt"
        Me.lblUnitNetWt.Size = New System.Drawing.Size(106, 17)
        Me.lblUnitNetWt.TabIndex = 37
        Me.lblUnitNetWt.Text = "น้ำหนักสุทธิ/หน่วย"
        Me.lblUnitNetWt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWeightTotal
        '
        Me.txtWeightTotal.Location = New System.Drawing.Point(822, 90)
        Me.txtWeightTotal.Name = "txtWeightTotal"
        Me.txtWeightTotal.Size = New System.Drawing.Size(62, 20)
        Me.txtWeightTotal.TabIndex = 18
        Me.txtWeightTotal.Text = "0"
        '
        'lblUnitGrsWt
        '
        Me.lblUnitGrsWt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUnitGrsWt.Location = New System.Drawing.Point(714, 92)
        Me.lblUnitGrsWt.Name = "lblUnitGrsWt"
        Me.lblUnitGrsWt.Size = New System.Drawing.Size(100, 15)
        Me.lblUnitGrsWt.TabIndex = 40
        Me.lblUnitGrsWt.Text = "น้ำหนักรวม/หน่วย"
        Me.lblUnitGrsWt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValumeX
        '
        Me.txtValumeX.Location = New System.Drawing.Point(639, 115)
        Me.txtValumeX.Name = "txtValumeX"
        Me.txtValumeX.Size = New System.Drawing.Size(62, 20)
        Me.txtValumeX.TabIndex = 19
        Me.txtValumeX.Text = "0"
        '
        'lblUnitVol
        '
        Me.lblUnitVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUnitVol.Location = New System.Drawing.Point(503, 116)
        Me.lblUnitVol.Name = "lblUnitVol"
        Me.lblUnitVol.Size = New System.Drawing.Size(130, 19)
        Me.lblUnitVol.TabIndex = 43
        Me.lblUnitVol.Text = "ปริมาตร/หน่วย (ก x ย x ส)"
        Me.lblUnitVol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef1
        '
        Me.lblRef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef1.Location = New System.Drawing.Point(15, 70)
        Me.lblRef1.Name = "lblRef1"
        Me.lblRef1.Size = New System.Drawing.Size(94, 13)
        Me.lblRef1.TabIndex = 8
        Me.lblRef1.Text = "เอกสารอ้างอิง 1"
        Me.lblRef1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValumeY
        '
        Me.txtValumeY.Location = New System.Drawing.Point(732, 116)
        Me.txtValumeY.Name = "txtValumeY"
        Me.txtValumeY.Size = New System.Drawing.Size(62, 20)
        Me.txtValumeY.TabIndex = 20
        Me.txtValumeY.Text = "0"
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(253, 43)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 6
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(338, 42)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(124, 20)
        Me.txtTime.TabIndex = 9
        '
        'lblMultiply2
        '
        Me.lblMultiply2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMultiply2.Location = New System.Drawing.Point(802, 117)
        Me.lblMultiply2.Name = "lblMultiply2"
        Me.lblMultiply2.Size = New System.Drawing.Size(11, 19)
        Me.lblMultiply2.TabIndex = 47
        Me.lblMultiply2.Text = "X"
        Me.lblMultiply2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtValumeZ
        '
        Me.txtValumeZ.Location = New System.Drawing.Point(822, 117)
        Me.txtValumeZ.Name = "txtValumeZ"
        Me.txtValumeZ.Size = New System.Drawing.Size(62, 20)
        Me.txtValumeZ.TabIndex = 21
        Me.txtValumeZ.Text = "0"
        '
        'lblEqual
        '
        Me.lblEqual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblEqual.Location = New System.Drawing.Point(547, 142)
        Me.lblEqual.Name = "lblEqual"
        Me.lblEqual.Size = New System.Drawing.Size(39, 17)
        Me.lblEqual.TabIndex = 49
        Me.lblEqual.Text = "เท่ากับ"
        Me.lblEqual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUOMVol
        '
        Me.lblUOMVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUOMVol.Location = New System.Drawing.Point(706, 142)
        Me.lblUOMVol.Name = "lblUOMVol"
        Me.lblUOMVol.Size = New System.Drawing.Size(48, 18)
        Me.lblUOMVol.TabIndex = 52
        Me.lblUOMVol.Text = "ลบ.ม."
        Me.lblUOMVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(596, 139)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(24, 23)
        Me.btnCalculate.TabIndex = 50
        Me.btnCalculate.Text = "C"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnBom
        '
        Me.btnBom.Enabled = False
        Me.btnBom.Image = CType(resources.GetObject("btnBom.Image"), System.Drawing.Image)
        Me.btnBom.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBom.Location = New System.Drawing.Point(793, 173)
        Me.btnBom.Name = "btnBom"
        Me.btnBom.Size = New System.Drawing.Size(107, 38)
        Me.btnBom.TabIndex = 24
        Me.btnBom.Text = "ดึงค่าจากสูตร"
        Me.btnBom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBom.UseVisualStyleBackColor = True
        '
        'tabWithdraw
        '
        Me.tabWithdraw.Controls.Add(Me.TabPage1)
        Me.tabWithdraw.Controls.Add(Me.TabPage3)
        Me.tabWithdraw.Location = New System.Drawing.Point(10, 3)
        Me.tabWithdraw.Name = "tabWithdraw"
        Me.tabWithdraw.SelectedIndex = 0
        Me.tabWithdraw.Size = New System.Drawing.Size(926, 250)
        Me.tabWithdraw.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkMfgDate)
        Me.TabPage1.Controls.Add(Me.chkExpDate)
        Me.TabPage1.Controls.Add(Me.cboItemStatus)
        Me.TabPage1.Controls.Add(Me.lblItemStatus)
        Me.TabPage1.Controls.Add(Me.lblLot)
        Me.TabPage1.Controls.Add(Me.txtLot)
        Me.TabPage1.Controls.Add(Me.cboCurrency)
        Me.TabPage1.Controls.Add(Me.txtTotalValue)
        Me.TabPage1.Controls.Add(Me.lblCurrency)
        Me.TabPage1.Controls.Add(Me.lblTotalValue)
        Me.TabPage1.Controls.Add(Me.DtpMfgDate)
        Me.TabPage1.Controls.Add(Me.DtpExpDate)
        Me.TabPage1.Controls.Add(Me.lblUOMGrsWt)
        Me.TabPage1.Controls.Add(Me.lblUOMNetWt)
        Me.TabPage1.Controls.Add(Me.lblRef2)
        Me.TabPage1.Controls.Add(Me.txtDocref2)
        Me.TabPage1.Controls.Add(Me.chkServiceRate)
        Me.TabPage1.Controls.Add(Me.txtProductionOrder_No)
        Me.TabPage1.Controls.Add(Me.lblPacking_Date)
        Me.TabPage1.Controls.Add(Me.lblDocumentType_Index)
        Me.TabPage1.Controls.Add(Me.btnBom)
        Me.TabPage1.Controls.Add(Me.txtComment)
        Me.TabPage1.Controls.Add(Me.btnCalculate)
        Me.TabPage1.Controls.Add(Me.cboDocumentType)
        Me.TabPage1.Controls.Add(Me.lblUOMVol)
        Me.TabPage1.Controls.Add(Me.lblCustomer)
        Me.TabPage1.Controls.Add(Me.lblEqual)
        Me.TabPage1.Controls.Add(Me.txtCustomer_Id)
        Me.TabPage1.Controls.Add(Me.lblMultiply2)
        Me.TabPage1.Controls.Add(Me.txtCustomer_Name)
        Me.TabPage1.Controls.Add(Me.txtValumeZ)
        Me.TabPage1.Controls.Add(Me.btnSeachCustomer)
        Me.TabPage1.Controls.Add(Me.dtpPacking_Date)
        Me.TabPage1.Controls.Add(Me.lblMultiply1)
        Me.TabPage1.Controls.Add(Me.lblRemark)
        Me.TabPage1.Controls.Add(Me.txtTime)
        Me.TabPage1.Controls.Add(Me.lblPacking_No)
        Me.TabPage1.Controls.Add(Me.lblTime)
        Me.TabPage1.Controls.Add(Me.lblProduct)
        Me.TabPage1.Controls.Add(Me.txtValumeY)
        Me.TabPage1.Controls.Add(Me.txtSku_Id)
        Me.TabPage1.Controls.Add(Me.lblRef1)
        Me.TabPage1.Controls.Add(Me.txtProduct)
        Me.TabPage1.Controls.Add(Me.txtValumeX)
        Me.TabPage1.Controls.Add(Me.SearchProduct)
        Me.TabPage1.Controls.Add(Me.lblUnitVol)
        Me.TabPage1.Controls.Add(Me.txtValume)
        Me.TabPage1.Controls.Add(Me.txtWeightTotal)
        Me.TabPage1.Controls.Add(Me.txtDocref1)
        Me.TabPage1.Controls.Add(Me.lblUnitGrsWt)
        Me.TabPage1.Controls.Add(Me.lblProductQty)
        Me.TabPage1.Controls.Add(Me.txtWeight)
        Me.TabPage1.Controls.Add(Me.txtNumproduct)
        Me.TabPage1.Controls.Add(Me.lblUnitNetWt)
        Me.TabPage1.Controls.Add(Me.cboPackage)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(918, 224)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ข้อมูลใบประกอบสินค้า"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkMfgDate
        '
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Location = New System.Drawing.Point(42, 192)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(67, 17)
        Me.chkMfgDate.TabIndex = 22
        Me.chkMfgDate.Text = "วันที่ผลิต"
        Me.chkMfgDate.UseVisualStyleBackColor = True
        '
        'chkExpDate
        '
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Location = New System.Drawing.Point(257, 194)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(79, 17)
        Me.chkExpDate.TabIndex = 24
        Me.chkExpDate.Text = "วันหมดอายุ"
        Me.chkExpDate.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(115, 138)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(133, 21)
        Me.cboItemStatus.TabIndex = 5
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Location = New System.Drawing.Point(17, 142)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(92, 13)
        Me.lblItemStatus.TabIndex = 14
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLot
        '
        Me.lblLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLot.Location = New System.Drawing.Point(272, 142)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(61, 13)
        Me.lblLot.TabIndex = 16
        Me.lblLot.Text = "Lot สินค้า"
        Me.lblLot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(338, 138)
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(124, 20)
        Me.txtLot.TabIndex = 11
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(338, 164)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(124, 21)
        Me.cboCurrency.TabIndex = 12
        '
        'txtTotalValue
        '
        Me.txtTotalValue.Location = New System.Drawing.Point(115, 165)
        Me.txtTotalValue.Name = "txtTotalValue"
        Me.txtTotalValue.Size = New System.Drawing.Size(133, 20)
        Me.txtTotalValue.TabIndex = 6
        Me.txtTotalValue.Text = "0"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(284, 165)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(49, 18)
        Me.lblCurrency.TabIndex = 20
        Me.lblCurrency.Text = "สกุลเงิน"
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalValue
        '
        Me.lblTotalValue.Location = New System.Drawing.Point(11, 163)
        Me.lblTotalValue.Name = "lblTotalValue"
        Me.lblTotalValue.Size = New System.Drawing.Size(100, 29)
        Me.lblTotalValue.TabIndex = 18
        Me.lblTotalValue.Text = "มูลค่ารวมของสินค้าทั้งหมดหลังประกอบ"
        Me.lblTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpMfgDate
        '
        Me.DtpMfgDate.CustomFormat = "dd/MM/yyyy"
        Me.DtpMfgDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpMfgDate.Location = New System.Drawing.Point(115, 191)
        Me.DtpMfgDate.Name = "DtpMfgDate"
        Me.DtpMfgDate.Size = New System.Drawing.Size(133, 20)
        Me.DtpMfgDate.TabIndex = 7
        '
        'DtpExpDate
        '
        Me.DtpExpDate.CustomFormat = "dd/MM/yyyy"
        Me.DtpExpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpExpDate.Location = New System.Drawing.Point(338, 194)
        Me.DtpExpDate.Name = "DtpExpDate"
        Me.DtpExpDate.Size = New System.Drawing.Size(124, 20)
        Me.DtpExpDate.TabIndex = 13
        '
        'lblUOMGrsWt
        '
        Me.lblUOMGrsWt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUOMGrsWt.Location = New System.Drawing.Point(889, 90)
        Me.lblUOMGrsWt.Name = "lblUOMGrsWt"
        Me.lblUOMGrsWt.Size = New System.Drawing.Size(27, 18)
        Me.lblUOMGrsWt.TabIndex = 42
        Me.lblUOMGrsWt.Text = "กก."
        Me.lblUOMGrsWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUOMNetWt
        '
        Me.lblUOMNetWt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUOMNetWt.Location = New System.Drawing.Point(671, 91)
        Me.lblUOMNetWt.Name = "lblUOMNetWt"
        Me.lblUOMNetWt.Size = New System.Drawing.Size(27, 18)
        Me.lblUOMNetWt.TabIndex = 39
        Me.lblUOMNetWt.Text = "กก."
        Me.lblUOMNetWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRef2
        '
        Me.lblRef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef2.Location = New System.Drawing.Point(254, 71)
        Me.lblRef2.Name = "lblRef2"
        Me.lblRef2.Size = New System.Drawing.Size(83, 13)
        Me.lblRef2.TabIndex = 10
        Me.lblRef2.Text = "เอกสารอ้างอิง 2"
        Me.lblRef2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDocref2
        '
        Me.txtDocref2.Location = New System.Drawing.Point(338, 68)
        Me.txtDocref2.Name = "txtDocref2"
        Me.txtDocref2.Size = New System.Drawing.Size(124, 20)
        Me.txtDocref2.TabIndex = 10
        '
        'chkServiceRate
        '
        Me.chkServiceRate.AutoSize = True
        Me.chkServiceRate.Location = New System.Drawing.Point(596, 191)
        Me.chkServiceRate.Name = "chkServiceRate"
        Me.chkServiceRate.Size = New System.Drawing.Size(147, 17)
        Me.chkServiceRate.TabIndex = 23
        Me.chkServiceRate.Text = "คิดค่าบริการประกอบสินค้า"
        Me.chkServiceRate.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gbWork)
        Me.TabPage3.Controls.Add(Me.rbtTime)
        Me.TabPage3.Controls.Add(Me.rbtNum)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.gbInOut)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(918, 224)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ค่าบริการ"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gbWork
        '
        Me.gbWork.Controls.Add(Me.txtTypeQuantity)
        Me.gbWork.Controls.Add(Me.Label31)
        Me.gbWork.Controls.Add(Me.Label30)
        Me.gbWork.Controls.Add(Me.txtCostworktotal)
        Me.gbWork.Controls.Add(Me.Label36)
        Me.gbWork.Controls.Add(Me.txtCostperwork)
        Me.gbWork.Controls.Add(Me.txtNumQuantity)
        Me.gbWork.Location = New System.Drawing.Point(9, 37)
        Me.gbWork.Name = "gbWork"
        Me.gbWork.Size = New System.Drawing.Size(272, 112)
        Me.gbWork.TabIndex = 247
        Me.gbWork.TabStop = False
        Me.gbWork.Text = "ปริมาณงาน"
        '
        'txtTypeQuantity
        '
        Me.txtTypeQuantity.Location = New System.Drawing.Point(188, 19)
        Me.txtTypeQuantity.Name = "txtTypeQuantity"
        Me.txtTypeQuantity.Size = New System.Drawing.Size(78, 20)
        Me.txtTypeQuantity.TabIndex = 248
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(9, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 20)
        Me.Label31.TabIndex = 247
        Me.Label31.Text = "อัตรา (ต่อหน่วย)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(12, 67)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 18)
        Me.Label30.TabIndex = 246
        Me.Label30.Text = "รวมค่าบริการ"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCostworktotal
        '
        Me.txtCostworktotal.Location = New System.Drawing.Point(100, 67)
        Me.txtCostworktotal.Name = "txtCostworktotal"
        Me.txtCostworktotal.Size = New System.Drawing.Size(82, 20)
        Me.txtCostworktotal.TabIndex = 234
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.Location = New System.Drawing.Point(37, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 18)
        Me.Label36.TabIndex = 224
        Me.Label36.Text = "จำนวน"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCostperwork
        '
        Me.txtCostperwork.Location = New System.Drawing.Point(100, 43)
        Me.txtCostperwork.Name = "txtCostperwork"
        Me.txtCostperwork.Size = New System.Drawing.Size(82, 20)
        Me.txtCostperwork.TabIndex = 226
        '
        'txtNumQuantity
        '
        Me.txtNumQuantity.Location = New System.Drawing.Point(100, 19)
        Me.txtNumQuantity.Name = "txtNumQuantity"
        Me.txtNumQuantity.Size = New System.Drawing.Size(82, 20)
        Me.txtNumQuantity.TabIndex = 210
        '
        'rbtTime
        '
        Me.rbtTime.AutoSize = True
        Me.rbtTime.Location = New System.Drawing.Point(197, 14)
        Me.rbtTime.Name = "rbtTime"
        Me.rbtTime.Size = New System.Drawing.Size(84, 17)
        Me.rbtTime.TabIndex = 214
        Me.rbtTime.Text = "ตามเวลางาน"
        Me.rbtTime.UseVisualStyleBackColor = True
        '
        'rbtNum
        '
        Me.rbtNum.AutoSize = True
        Me.rbtNum.Checked = True
        Me.rbtNum.Location = New System.Drawing.Point(99, 14)
        Me.rbtNum.Name = "rbtNum"
        Me.rbtNum.Size = New System.Drawing.Size(92, 17)
        Me.rbtNum.TabIndex = 213
        Me.rbtNum.TabStop = True
        Me.rbtNum.Text = "ตามจำนวนชิ้น"
        Me.rbtNum.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 212
        Me.Label15.Text = "การคิดค่าบริการ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbInOut
        '
        Me.gbInOut.Controls.Add(Me.Label29)
        Me.gbInOut.Controls.Add(Me.txtCosttotal)
        Me.gbInOut.Controls.Add(Me.txtHperEmtotal)
        Me.gbInOut.Controls.Add(Me.txtNumEmtotal)
        Me.gbInOut.Controls.Add(Me.txtTimetotal)
        Me.gbInOut.Controls.Add(Me.Label25)
        Me.gbInOut.Controls.Add(Me.Label26)
        Me.gbInOut.Controls.Add(Me.Label27)
        Me.gbInOut.Controls.Add(Me.Label28)
        Me.gbInOut.Controls.Add(Me.txtCosttotal3)
        Me.gbInOut.Controls.Add(Me.txtHperEm3)
        Me.gbInOut.Controls.Add(Me.txtNumEm3)
        Me.gbInOut.Controls.Add(Me.txtTimework3)
        Me.gbInOut.Controls.Add(Me.Label21)
        Me.gbInOut.Controls.Add(Me.Label20)
        Me.gbInOut.Controls.Add(Me.Label22)
        Me.gbInOut.Controls.Add(Me.Label18)
        Me.gbInOut.Controls.Add(Me.Label23)
        Me.gbInOut.Controls.Add(Me.Label14)
        Me.gbInOut.Controls.Add(Me.Label24)
        Me.gbInOut.Controls.Add(Me.Label19)
        Me.gbInOut.Controls.Add(Me.txtCosttotal2)
        Me.gbInOut.Controls.Add(Me.Label17)
        Me.gbInOut.Controls.Add(Me.txtHperEm2)
        Me.gbInOut.Controls.Add(Me.txtCosttotal1)
        Me.gbInOut.Controls.Add(Me.txtNumEm2)
        Me.gbInOut.Controls.Add(Me.Label16)
        Me.gbInOut.Controls.Add(Me.txtTimework2)
        Me.gbInOut.Controls.Add(Me.txtHperEm1)
        Me.gbInOut.Controls.Add(Me.txtNumEm1)
        Me.gbInOut.Controls.Add(Me.Label13)
        Me.gbInOut.Controls.Add(Me.txtTimework1)
        Me.gbInOut.Controls.Add(Me.Label12)
        Me.gbInOut.Location = New System.Drawing.Point(299, 12)
        Me.gbInOut.Name = "gbInOut"
        Me.gbInOut.Size = New System.Drawing.Size(553, 137)
        Me.gbInOut.TabIndex = 4
        Me.gbInOut.TabStop = False
        Me.gbInOut.Text = "เวลางาน"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.Location = New System.Drawing.Point(18, 108)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(39, 17)
        Me.Label29.TabIndex = 246
        Me.Label29.Text = "รวม"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCosttotal
        '
        Me.txtCosttotal.Location = New System.Drawing.Point(417, 107)
        Me.txtCosttotal.Name = "txtCosttotal"
        Me.txtCosttotal.Size = New System.Drawing.Size(80, 20)
        Me.txtCosttotal.TabIndex = 245
        '
        'txtHperEmtotal
        '
        Me.txtHperEmtotal.Location = New System.Drawing.Point(286, 107)
        Me.txtHperEmtotal.Name = "txtHperEmtotal"
        Me.txtHperEmtotal.Size = New System.Drawing.Size(80, 20)
        Me.txtHperEmtotal.TabIndex = 244
        '
        'txtNumEmtotal
        '
        Me.txtNumEmtotal.Location = New System.Drawing.Point(177, 107)
        Me.txtNumEmtotal.Name = "txtNumEmtotal"
        Me.txtNumEmtotal.Size = New System.Drawing.Size(80, 20)
        Me.txtNumEmtotal.TabIndex = 243
        '
        'txtTimetotal
        '
        Me.txtTimetotal.Location = New System.Drawing.Point(80, 107)
        Me.txtTimetotal.Name = "txtTimetotal"
        Me.txtTimetotal.Size = New System.Drawing.Size(78, 20)
        Me.txtTimetotal.TabIndex = 242
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 83)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 17)
        Me.Label25.TabIndex = 238
        Me.Label25.Text = "กะที่ 3"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.Location = New System.Drawing.Point(374, 84)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 17)
        Me.Label26.TabIndex = 239
        Me.Label26.Text = "เท่ากับ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(266, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(11, 19)
        Me.Label27.TabIndex = 241
        Me.Label27.Text = "X"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(162, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(11, 19)
        Me.Label28.TabIndex = 240
        Me.Label28.Text = "X"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCosttotal3
        '
        Me.txtCosttotal3.Location = New System.Drawing.Point(417, 82)
        Me.txtCosttotal3.Name = "txtCosttotal3"
        Me.txtCosttotal3.Size = New System.Drawing.Size(80, 20)
        Me.txtCosttotal3.TabIndex = 237
        '
        'txtHperEm3
        '
        Me.txtHperEm3.Location = New System.Drawing.Point(286, 82)
        Me.txtHperEm3.Name = "txtHperEm3"
        Me.txtHperEm3.Size = New System.Drawing.Size(80, 20)
        Me.txtHperEm3.TabIndex = 236
        '
        'txtNumEm3
        '
        Me.txtNumEm3.Location = New System.Drawing.Point(177, 82)
        Me.txtNumEm3.Name = "txtNumEm3"
        Me.txtNumEm3.Size = New System.Drawing.Size(80, 20)
        Me.txtNumEm3.TabIndex = 235
        '
        'txtTimework3
        '
        Me.txtTimework3.Location = New System.Drawing.Point(80, 82)
        Me.txtTimework3.Name = "txtTimework3"
        Me.txtTimework3.Size = New System.Drawing.Size(78, 20)
        Me.txtTimework3.TabIndex = 234
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(18, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 17)
        Me.Label21.TabIndex = 230
        Me.Label21.Text = "กะที่ 2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(18, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 17)
        Me.Label20.TabIndex = 224
        Me.Label20.Text = "กะที่ 1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(374, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 17)
        Me.Label22.TabIndex = 231
        Me.Label22.Text = "เท่ากับ"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(374, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 17)
        Me.Label18.TabIndex = 224
        Me.Label18.Text = "เท่ากับ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(266, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(11, 19)
        Me.Label23.TabIndex = 233
        Me.Label23.Text = "X"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(266, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 19)
        Me.Label14.TabIndex = 225
        Me.Label14.Text = "X"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(162, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(11, 19)
        Me.Label24.TabIndex = 232
        Me.Label24.Text = "X"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(162, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 19)
        Me.Label19.TabIndex = 224
        Me.Label19.Text = "X"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCosttotal2
        '
        Me.txtCosttotal2.Location = New System.Drawing.Point(417, 58)
        Me.txtCosttotal2.Name = "txtCosttotal2"
        Me.txtCosttotal2.Size = New System.Drawing.Size(80, 20)
        Me.txtCosttotal2.TabIndex = 229
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(415, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 217
        Me.Label17.Text = "รวมค่าบริการ"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHperEm2
        '
        Me.txtHperEm2.Location = New System.Drawing.Point(286, 58)
        Me.txtHperEm2.Name = "txtHperEm2"
        Me.txtHperEm2.Size = New System.Drawing.Size(80, 20)
        Me.txtHperEm2.TabIndex = 228
        '
        'txtCosttotal1
        '
        Me.txtCosttotal1.Location = New System.Drawing.Point(417, 34)
        Me.txtCosttotal1.Name = "txtCosttotal1"
        Me.txtCosttotal1.Size = New System.Drawing.Size(80, 20)
        Me.txtCosttotal1.TabIndex = 218
        '
        'txtNumEm2
        '
        Me.txtNumEm2.Location = New System.Drawing.Point(177, 58)
        Me.txtNumEm2.Name = "txtNumEm2"
        Me.txtNumEm2.Size = New System.Drawing.Size(80, 20)
        Me.txtNumEm2.TabIndex = 227
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(277, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 13)
        Me.Label16.TabIndex = 215
        Me.Label16.Text = "อัตรา (ต่อชม. ต่อคน)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimework2
        '
        Me.txtTimework2.Location = New System.Drawing.Point(80, 58)
        Me.txtTimework2.Name = "txtTimework2"
        Me.txtTimework2.Size = New System.Drawing.Size(78, 20)
        Me.txtTimework2.TabIndex = 226
        '
        'txtHperEm1
        '
        Me.txtHperEm1.Location = New System.Drawing.Point(286, 34)
        Me.txtHperEm1.Name = "txtHperEm1"
        Me.txtHperEm1.Size = New System.Drawing.Size(80, 20)
        Me.txtHperEm1.TabIndex = 216
        '
        'txtNumEm1
        '
        Me.txtNumEm1.Location = New System.Drawing.Point(177, 34)
        Me.txtNumEm1.Name = "txtNumEm1"
        Me.txtNumEm1.Size = New System.Drawing.Size(80, 20)
        Me.txtNumEm1.TabIndex = 212
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(174, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 13)
        Me.Label13.TabIndex = 213
        Me.Label13.Text = "จำนวนพนักงาน (คน)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimework1
        '
        Me.txtTimework1.Location = New System.Drawing.Point(80, 34)
        Me.txtTimework1.Name = "txtTimework1"
        Me.txtTimework1.Size = New System.Drawing.Size(78, 20)
        Me.txtTimework1.TabIndex = 210
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(77, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 211
        Me.Label12.Text = "เวลางาน (ชั่วโมง)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(125, 563)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "       ลบรายการ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grdItemPRO)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(922, 302)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการส่วนประกอบ"
        '
        'grdItemPRO
        '
        Me.grdItemPRO.AllowUserToDeleteRows = False
        Me.grdItemPRO.AllowUserToResizeRows = False
        Me.grdItemPRO.BackgroundColor = System.Drawing.Color.White
        Me.grdItemPRO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdItemPRO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDetailNo, Me.ColSKU_Id, Me.btn_Sku_Popup, Me.ColProductName, Me.ColQty, Me.ColUnit, Me.cbo_ItemStatus, Me.btn_ItemStatus, Me.ColComment, Me.ColIndex, Me.ColSku_Package, Me.ColSku_Index, Me.col_Qty_WithDraw})
        Me.grdItemPRO.Location = New System.Drawing.Point(9, 18)
        Me.grdItemPRO.Name = "grdItemPRO"
        Me.grdItemPRO.RowHeadersVisible = False
        Me.grdItemPRO.Size = New System.Drawing.Size(907, 278)
        Me.grdItemPRO.TabIndex = 0
        '
        'ColDetailNo
        '
        Me.ColDetailNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ColDetailNo.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColDetailNo.Frozen = True
        Me.ColDetailNo.HeaderText = "ลำดับ"
        Me.ColDetailNo.Name = "ColDetailNo"
        Me.ColDetailNo.ReadOnly = True
        Me.ColDetailNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDetailNo.Width = 38
        '
        'ColSKU_Id
        '
        Me.ColSKU_Id.Frozen = True
        Me.ColSKU_Id.HeaderText = "รหัสสินค้า / วัตถุดิบ"
        Me.ColSKU_Id.Name = "ColSKU_Id"
        Me.ColSKU_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColSKU_Id.Width = 135
        '
        'btn_Sku_Popup
        '
        Me.btn_Sku_Popup.Frozen = True
        Me.btn_Sku_Popup.HeaderText = "..."
        Me.btn_Sku_Popup.Name = "btn_Sku_Popup"
        Me.btn_Sku_Popup.Text = "..."
        Me.btn_Sku_Popup.Width = 25
        '
        'ColProductName
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColProductName.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColProductName.Frozen = True
        Me.ColProductName.HeaderText = "รายการวัตถุดิบ"
        Me.ColProductName.Name = "ColProductName"
        Me.ColProductName.ReadOnly = True
        Me.ColProductName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColProductName.Width = 160
        '
        'ColQty
        '
        Me.ColQty.Frozen = True
        Me.ColQty.HeaderText = "จำนวน"
        Me.ColQty.Name = "ColQty"
        Me.ColQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColUnit
        '
        Me.ColUnit.Frozen = True
        Me.ColUnit.HeaderText = "หน่วย"
        Me.ColUnit.Name = "ColUnit"
        Me.ColUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColUnit.Width = 80
        '
        'cbo_ItemStatus
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbo_ItemStatus.DefaultCellStyle = DataGridViewCellStyle3
        Me.cbo_ItemStatus.Frozen = True
        Me.cbo_ItemStatus.HeaderText = "สถานะ"
        Me.cbo_ItemStatus.Name = "cbo_ItemStatus"
        Me.cbo_ItemStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'btn_ItemStatus
        '
        Me.btn_ItemStatus.Frozen = True
        Me.btn_ItemStatus.HeaderText = "..."
        Me.btn_ItemStatus.Name = "btn_ItemStatus"
        Me.btn_ItemStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btn_ItemStatus.Text = "..."
        Me.btn_ItemStatus.Visible = False
        Me.btn_ItemStatus.Width = 25
        '
        'ColComment
        '
        Me.ColComment.Frozen = True
        Me.ColComment.HeaderText = "หมายเหตุ"
        Me.ColComment.Name = "ColComment"
        Me.ColComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColComment.Width = 300
        '
        'ColIndex
        '
        Me.ColIndex.Frozen = True
        Me.ColIndex.HeaderText = "ColIndex"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColSku_Package
        '
        Me.ColSku_Package.Frozen = True
        Me.ColSku_Package.HeaderText = "Sku_Package"
        Me.ColSku_Package.Name = "ColSku_Package"
        Me.ColSku_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColSku_Package.Visible = False
        '
        'ColSku_Index
        '
        Me.ColSku_Index.HeaderText = "Sku_Index"
        Me.ColSku_Index.Name = "ColSku_Index"
        Me.ColSku_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColSku_Index.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 300
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Mfg_Date"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Exp_date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'frmProductionOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 645)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.tabWithdraw)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnSave)
        Me.btnEdit.Location = New System.Drawing.Point(373, 563)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(85, 38)
        Me.btnEdit.Text = "แก้ไข"
        Me.btnEdit.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnEdit)
        Me.btnConfirm.Location = New System.Drawing.Point(462, 563)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(85, 38)
        Me.btnConfirm.Text = "ยืนยัน"
        Me.btnConfirm.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnConfirm)
        Me.btn_Cancel.Location = New System.Drawing.Point(551, 563)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(85, 38)
        Me.btn_Cancel.Text = "ยกเลิก"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn_Cancel)
        Me.btnSubmitWithDraw.Location = New System.Drawing.Point(640, 563)
        Me.btnSubmitWithDraw.Name = "btnSubmitWithDraw"
        Me.btnSubmitWithDraw.Size = New System.Drawing.Size(85, 38)
        Me.btnSubmitWithDraw.Text = "เบิกสินค้า"
        Me.btnSubmitWithDraw.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnSubmitWithDraw)
        Me.btnMemo.Location = New System.Drawing.Point(729, 563)
        Me.btnMemo.Name = "btnMemo"
        Me.btnMemo.Size = New System.Drawing.Size(85, 38)
        Me.btnMemo.Text = "Memo"
        Me.btnMemo.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btnMemo)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(818, 575)
        Me.Label1.Name = "Label1"
        Me.Controls.Add(Me.Label1)
        Me.lblPlant.Location = New System.Drawing.Point(12, 614)
        Me.lblPlant.Name = "lblPlant"
        Me.lblPlant.Size = New System.Drawing.Size(70, 21)
        Me.lblPlant.Text = "Plant"
        Me.lblPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Controls.Add(Me.lblPlant)
        Me.cboPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlant.Location = New System.Drawing.Point(86, 614)
        Me.cboPlant.Name = "cboPlant"
        Me.cboPlant.Size = New System.Drawing.Size(150, 21)
        Me.Controls.Add(Me.cboPlant)
        Me.Label2.Location = New System.Drawing.Point(246, 614)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 21)
        Me.Label2.Text = "Line"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Controls.Add(Me.Label2)
        Me.cboLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLine.Location = New System.Drawing.Point(320, 614)
        Me.cboLine.Name = "cboLine"
        Me.cboLine.Size = New System.Drawing.Size(150, 21)
        Me.Controls.Add(Me.cboLine)
        Me.lblMachinery.Location = New System.Drawing.Point(480, 614)
        Me.lblMachinery.Name = "lblMachinery"
        Me.lblMachinery.Size = New System.Drawing.Size(70, 21)
        Me.lblMachinery.Text = "Machinery"
        Me.lblMachinery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Controls.Add(Me.lblMachinery)
        Me.cboMachinery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMachinery.Location = New System.Drawing.Point(554, 614)
        Me.cboMachinery.Name = "cboMachinery"
        Me.cboMachinery.Size = New System.Drawing.Size(150, 21)
        Me.Controls.Add(Me.cboMachinery)
        Me.lblShift.Location = New System.Drawing.Point(714, 614)
        Me.lblShift.Name = "lblShift"
        Me.lblShift.Size = New System.Drawing.Size(70, 21)
        Me.lblShift.Text = "Shift"
        Me.lblShift.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Controls.Add(Me.lblShift)
        Me.cboShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShift.Location = New System.Drawing.Point(788, 614)
        Me.cboShift.Name = "cboShift"
        Me.cboShift.Size = New System.Drawing.Size(150, 21)
        Me.Controls.Add(Me.cboShift)
        Me.col_Qty_WithDraw.HeaderText = "Qty_WithDraw"
        Me.col_Qty_WithDraw.Name = "col_Qty_WithDraw"
        Me.col_Qty_WithDraw.Visible = False
        Me.Name = "frmProductionOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบสั่งประกอบสินค้า"
        Me.tabWithdraw.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.gbWork.ResumeLayout(False)
        Me.gbWork.PerformLayout()
        Me.gbInOut.ResumeLayout(False)
        Me.gbInOut.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grdItemPRO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
