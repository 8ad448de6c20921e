<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckStock_By_Condition_bak
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckStock_By_Condition_bak))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbConditionSearch = New System.Windows.Forms.GroupBox()
        Me.Grouping = New System.Windows.Forms.Label()
        Me.chkItemStatus = New System.Windows.Forms.CheckBox()
        Me.chkProductType = New System.Windows.Forms.CheckBox()
        Me.dtpToOrderDate_M = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromOrderDate_M = New System.Windows.Forms.DateTimePicker()
        Me.lblTo3 = New System.Windows.Forms.Label()
        Me.chkOrderDate = New System.Windows.Forms.CheckBox()
        Me.btnSku_Popup = New System.Windows.Forms.Button()
        Me.txtSku_Name = New System.Windows.Forms.TextBox()
        Me.txtSKU_ID = New System.Windows.Forms.TextBox()
        Me.chkSku = New System.Windows.Forms.CheckBox()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.cboReference = New System.Windows.Forms.ComboBox()
        Me.chkReference = New System.Windows.Forms.CheckBox()
        Me.chkStore = New System.Windows.Forms.CheckBox()
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker()
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker()
        Me.cbRoom = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.lblTo2 = New System.Windows.Forms.Label()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.lblTo1 = New System.Windows.Forms.Label()
        Me.cbShowMode = New System.Windows.Forms.ComboBox()
        Me.cbStore = New System.Windows.Forms.ComboBox()
        Me.cbProductType = New System.Windows.Forms.ComboBox()
        Me.cboOther1 = New System.Windows.Forms.ComboBox()
        Me.chkExpDate = New System.Windows.Forms.CheckBox()
        Me.chkMfgDate = New System.Windows.Forms.CheckBox()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.txtOther1 = New System.Windows.Forms.TextBox()
        Me.chkOther1 = New System.Windows.Forms.CheckBox()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.gbItemList = New System.Windows.Forms.GroupBox()
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel()
        Me.lblSum_Rate = New System.Windows.Forms.Label()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.lblSumPck = New System.Windows.Forms.Label()
        Me.txtSumVolume = New System.Windows.Forms.TextBox()
        Me.lbSumQty = New System.Windows.Forms.Label()
        Me.txtSumNet_Wt = New System.Windows.Forms.TextBox()
        Me.lblSumNet = New System.Windows.Forms.Label()
        Me.txtSumQty = New System.Windows.Forms.TextBox()
        Me.lblSumVolume = New System.Windows.Forms.Label()
        Me.txtPackage = New System.Windows.Forms.TextBox()
        Me.lblSumAll = New System.Windows.Forms.Label()
        Me.grdProductList = New System.Windows.Forms.DataGridView()
        Me.col_SKU_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Description_th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CustomerIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_pallteNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PO_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ReserveQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SO_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLocation_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Item_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Item_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Po_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref_No5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.picSKU = New System.Windows.Forms.PictureBox()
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
        Me.gbConditionSearch.SuspendLayout()
        Me.gbItemList.SuspendLayout()
        Me.PanelOrderItemButton.SuspendLayout()
        CType(Me.grdProductList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSKU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbConditionSearch
        '
        Me.gbConditionSearch.Controls.Add(Me.Grouping)
        Me.gbConditionSearch.Controls.Add(Me.chkItemStatus)
        Me.gbConditionSearch.Controls.Add(Me.chkProductType)
        Me.gbConditionSearch.Controls.Add(Me.dtpToOrderDate_M)
        Me.gbConditionSearch.Controls.Add(Me.dtpFromOrderDate_M)
        Me.gbConditionSearch.Controls.Add(Me.lblTo3)
        Me.gbConditionSearch.Controls.Add(Me.chkOrderDate)
        Me.gbConditionSearch.Controls.Add(Me.btnSku_Popup)
        Me.gbConditionSearch.Controls.Add(Me.txtSku_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtSKU_ID)
        Me.gbConditionSearch.Controls.Add(Me.chkSku)
        Me.gbConditionSearch.Controls.Add(Me.chkCustomer)
        Me.gbConditionSearch.Controls.Add(Me.txtReference)
        Me.gbConditionSearch.Controls.Add(Me.cboReference)
        Me.gbConditionSearch.Controls.Add(Me.chkReference)
        Me.gbConditionSearch.Controls.Add(Me.chkStore)
        Me.gbConditionSearch.Controls.Add(Me.dtpToDate_Ex)
        Me.gbConditionSearch.Controls.Add(Me.dtpToDate_M)
        Me.gbConditionSearch.Controls.Add(Me.dtpFromDate_Ex)
        Me.gbConditionSearch.Controls.Add(Me.dtpFromDate_M)
        Me.gbConditionSearch.Controls.Add(Me.cbRoom)
        Me.gbConditionSearch.Controls.Add(Me.btnSearch)
        Me.gbConditionSearch.Controls.Add(Me.btnSeachCustomer)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomer_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomerID)
        Me.gbConditionSearch.Controls.Add(Me.lblTo2)
        Me.gbConditionSearch.Controls.Add(Me.lblRoom)
        Me.gbConditionSearch.Controls.Add(Me.lblTo1)
        Me.gbConditionSearch.Controls.Add(Me.cbShowMode)
        Me.gbConditionSearch.Controls.Add(Me.cbStore)
        Me.gbConditionSearch.Controls.Add(Me.cbProductType)
        Me.gbConditionSearch.Controls.Add(Me.cboOther1)
        Me.gbConditionSearch.Controls.Add(Me.chkExpDate)
        Me.gbConditionSearch.Controls.Add(Me.chkMfgDate)
        Me.gbConditionSearch.Controls.Add(Me.cboItemStatus)
        Me.gbConditionSearch.Controls.Add(Me.txtOther1)
        Me.gbConditionSearch.Controls.Add(Me.chkOther1)
        Me.gbConditionSearch.Location = New System.Drawing.Point(12, 5)
        Me.gbConditionSearch.Name = "gbConditionSearch"
        Me.gbConditionSearch.Size = New System.Drawing.Size(800, 183)
        Me.gbConditionSearch.TabIndex = 0
        Me.gbConditionSearch.TabStop = False
        Me.gbConditionSearch.Text = "เงื่อนไขการค้นหา"
        '
        'Grouping
        '
        Me.Grouping.AutoSize = True
        Me.Grouping.Location = New System.Drawing.Point(28, 142)
        Me.Grouping.Name = "Grouping"
        Me.Grouping.Size = New System.Drawing.Size(64, 13)
        Me.Grouping.TabIndex = 40
        Me.Grouping.Text = "การแสดงผล"
        '
        'chkItemStatus
        '
        Me.chkItemStatus.AutoSize = True
        Me.chkItemStatus.Location = New System.Drawing.Point(9, 91)
        Me.chkItemStatus.Name = "chkItemStatus"
        Me.chkItemStatus.Size = New System.Drawing.Size(83, 17)
        Me.chkItemStatus.TabIndex = 10
        Me.chkItemStatus.Text = "สถานะสินค้า"
        Me.chkItemStatus.UseVisualStyleBackColor = True
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(9, 68)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(89, 17)
        Me.chkProductType.TabIndex = 8
        Me.chkProductType.Text = "ประเภทสินค้า"
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'dtpToOrderDate_M
        '
        Me.dtpToOrderDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToOrderDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToOrderDate_M.Location = New System.Drawing.Point(667, 17)
        Me.dtpToOrderDate_M.Name = "dtpToOrderDate_M"
        Me.dtpToOrderDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpToOrderDate_M.TabIndex = 18
        '
        'dtpFromOrderDate_M
        '
        Me.dtpFromOrderDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromOrderDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromOrderDate_M.Location = New System.Drawing.Point(499, 17)
        Me.dtpFromOrderDate_M.Name = "dtpFromOrderDate_M"
        Me.dtpFromOrderDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromOrderDate_M.TabIndex = 17
        '
        'lblTo3
        '
        Me.lblTo3.Location = New System.Drawing.Point(630, 24)
        Me.lblTo3.Name = "lblTo3"
        Me.lblTo3.Size = New System.Drawing.Size(31, 13)
        Me.lblTo3.TabIndex = 19
        Me.lblTo3.Text = "ถึง"
        Me.lblTo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOrderDate
        '
        Me.chkOrderDate.AutoSize = True
        Me.chkOrderDate.Location = New System.Drawing.Point(392, 20)
        Me.chkOrderDate.Name = "chkOrderDate"
        Me.chkOrderDate.Size = New System.Drawing.Size(60, 17)
        Me.chkOrderDate.TabIndex = 16
        Me.chkOrderDate.Text = "วันที่รับ"
        Me.chkOrderDate.UseVisualStyleBackColor = True
        '
        'btnSku_Popup
        '
        Me.btnSku_Popup.Location = New System.Drawing.Point(187, 37)
        Me.btnSku_Popup.Name = "btnSku_Popup"
        Me.btnSku_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnSku_Popup.TabIndex = 6
        Me.btnSku_Popup.Text = "..."
        Me.btnSku_Popup.UseVisualStyleBackColor = True
        '
        'txtSku_Name
        '
        Me.txtSku_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Name.Location = New System.Drawing.Point(212, 41)
        Me.txtSku_Name.MaxLength = 100
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(172, 20)
        Me.txtSku_Name.TabIndex = 7
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Location = New System.Drawing.Point(98, 39)
        Me.txtSKU_ID.MaxLength = 50
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(88, 20)
        Me.txtSKU_ID.TabIndex = 5
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(9, 44)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(48, 17)
        Me.chkSku.TabIndex = 4
        Me.chkSku.Text = "SKU"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(9, 20)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(667, 116)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(125, 20)
        Me.txtReference.TabIndex = 30
        '
        'cboReference
        '
        Me.cboReference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReference.FormattingEnabled = True
        Me.cboReference.Location = New System.Drawing.Point(499, 115)
        Me.cboReference.Name = "cboReference"
        Me.cboReference.Size = New System.Drawing.Size(125, 21)
        Me.cboReference.TabIndex = 29
        '
        'chkReference
        '
        Me.chkReference.AutoSize = True
        Me.chkReference.Location = New System.Drawing.Point(392, 119)
        Me.chkReference.Name = "chkReference"
        Me.chkReference.Size = New System.Drawing.Size(104, 17)
        Me.chkReference.TabIndex = 28
        Me.chkReference.Text = "เลขที่อ้างอิงขาเข้า"
        Me.chkReference.UseVisualStyleBackColor = True
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(392, 94)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(44, 17)
        Me.chkStore.TabIndex = 25
        Me.chkStore.Text = "คลัง"
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'dtpToDate_Ex
        '
        Me.dtpToDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(667, 65)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(125, 20)
        Me.dtpToDate_Ex.TabIndex = 24
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_M.Location = New System.Drawing.Point(667, 40)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpToDate_M.TabIndex = 21
        '
        'dtpFromDate_Ex
        '
        Me.dtpFromDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(499, 65)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromDate_Ex.TabIndex = 23
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_M.Location = New System.Drawing.Point(499, 40)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromDate_M.TabIndex = 20
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbRoom.Location = New System.Drawing.Point(667, 90)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(125, 21)
        Me.cbRoom.TabIndex = 27
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(685, 141)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 31
        Me.btnSearch.Text = "   ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(187, 15)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(212, 18)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(172, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerID.Location = New System.Drawing.Point(98, 16)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(88, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'lblTo2
        '
        Me.lblTo2.Location = New System.Drawing.Point(630, 72)
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.Size = New System.Drawing.Size(31, 13)
        Me.lblTo2.TabIndex = 27
        Me.lblTo2.Text = "ถึง"
        Me.lblTo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRoom
        '
        Me.lblRoom.Location = New System.Drawing.Point(630, 98)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(35, 13)
        Me.lblRoom.TabIndex = 31
        Me.lblRoom.Text = "ห้อง"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTo1
        '
        Me.lblTo1.Location = New System.Drawing.Point(630, 47)
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.Size = New System.Drawing.Size(31, 13)
        Me.lblTo1.TabIndex = 23
        Me.lblTo1.Text = "ถึง"
        Me.lblTo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbShowMode
        '
        Me.cbShowMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShowMode.FormattingEnabled = True
        Me.cbShowMode.Items.AddRange(New Object() {"แสดงทั้งหมด", "แสดงแยกตามรายการสินค้าเท่านั้น", "แสดงแยกตาม Lot สินค้า", "แสดงแยกตาม Lot และสถานะสินค้า", "แสดงภาพรวมทั้งหมด"})
        Me.cbShowMode.Location = New System.Drawing.Point(98, 139)
        Me.cbShowMode.Name = "cbShowMode"
        Me.cbShowMode.Size = New System.Drawing.Size(216, 21)
        Me.cbShowMode.TabIndex = 15
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbStore.Location = New System.Drawing.Point(499, 90)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(125, 21)
        Me.cbStore.TabIndex = 26
        '
        'cbProductType
        '
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(98, 63)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(216, 21)
        Me.cbProductType.TabIndex = 9
        '
        'cboOther1
        '
        Me.cboOther1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Items.AddRange(New Object() {"Lot / Batch", "รหัส SKU", "ตำแหน่ง", "เลขที่พาเลท"})
        Me.cboOther1.Location = New System.Drawing.Point(98, 112)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(142, 21)
        Me.cboOther1.TabIndex = 13
        '
        'chkExpDate
        '
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Location = New System.Drawing.Point(392, 68)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(79, 17)
        Me.chkExpDate.TabIndex = 22
        Me.chkExpDate.Text = "วันหมดอายุ"
        Me.chkExpDate.UseVisualStyleBackColor = True
        '
        'chkMfgDate
        '
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Location = New System.Drawing.Point(392, 43)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(67, 17)
        Me.chkMfgDate.TabIndex = 19
        Me.chkMfgDate.Text = "วันที่ผลิต"
        Me.chkMfgDate.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(98, 87)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(216, 21)
        Me.cboItemStatus.TabIndex = 11
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(244, 114)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(140, 20)
        Me.txtOther1.TabIndex = 14
        '
        'chkOther1
        '
        Me.chkOther1.AutoSize = True
        Me.chkOther1.Location = New System.Drawing.Point(9, 118)
        Me.chkOther1.Name = "chkOther1"
        Me.chkOther1.Size = New System.Drawing.Size(76, 17)
        Me.chkOther1.TabIndex = 12
        Me.chkOther1.Text = "เงื่อนไขอื่น"
        Me.chkOther1.UseVisualStyleBackColor = True
        '
        'cmdExport
        '
        Me.cmdExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExport.Location = New System.Drawing.Point(779, 635)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(107, 40)
        Me.cmdExport.TabIndex = 33
        Me.cmdExport.Text = "Export"
        Me.cmdExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(892, 635)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 40)
        Me.btnExit.TabIndex = 34
        Me.btnExit.Text = "   ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'gbItemList
        '
        Me.gbItemList.Controls.Add(Me.PanelOrderItemButton)
        Me.gbItemList.Controls.Add(Me.grdProductList)
        Me.gbItemList.Location = New System.Drawing.Point(12, 194)
        Me.gbItemList.Name = "gbItemList"
        Me.gbItemList.Size = New System.Drawing.Size(990, 435)
        Me.gbItemList.TabIndex = 1
        Me.gbItemList.TabStop = False
        Me.gbItemList.Text = "รายการสินค้าคงคลัง"
        '
        'PanelOrderItemButton
        '
        Me.PanelOrderItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelOrderItemButton.Controls.Add(Me.lblSum_Rate)
        Me.PanelOrderItemButton.Controls.Add(Me.txtRate)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumPck)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumVolume)
        Me.PanelOrderItemButton.Controls.Add(Me.lbSumQty)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumNet_Wt)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumNet)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumQty)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumVolume)
        Me.PanelOrderItemButton.Controls.Add(Me.txtPackage)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumAll)
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Location = New System.Drawing.Point(3, 388)
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Me.PanelOrderItemButton.Size = New System.Drawing.Size(984, 44)
        Me.PanelOrderItemButton.TabIndex = 1
        '
        'lblSum_Rate
        '
        Me.lblSum_Rate.AutoSize = True
        Me.lblSum_Rate.Location = New System.Drawing.Point(832, 6)
        Me.lblSum_Rate.Name = "lblSum_Rate"
        Me.lblSum_Rate.Size = New System.Drawing.Size(30, 13)
        Me.lblSum_Rate.TabIndex = 4
        Me.lblSum_Rate.Text = "ราคา"
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRate.Location = New System.Drawing.Point(828, 20)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(83, 20)
        Me.txtRate.TabIndex = 10
        Me.txtRate.Text = "0.00"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumPck
        '
        Me.lblSumPck.AutoSize = True
        Me.lblSumPck.Location = New System.Drawing.Point(465, 7)
        Me.lblSumPck.Name = "lblSumPck"
        Me.lblSumPck.Size = New System.Drawing.Size(86, 13)
        Me.lblSumPck.TabIndex = 0
        Me.lblSumPck.Text = "หีบห่อ (Package)"
        '
        'txtSumVolume
        '
        Me.txtSumVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumVolume.Location = New System.Drawing.Point(739, 20)
        Me.txtSumVolume.Name = "txtSumVolume"
        Me.txtSumVolume.ReadOnly = True
        Me.txtSumVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtSumVolume.TabIndex = 9
        Me.txtSumVolume.Text = "0.0000"
        Me.txtSumVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbSumQty
        '
        Me.lbSumQty.AutoSize = True
        Me.lbSumQty.Location = New System.Drawing.Point(559, 7)
        Me.lbSumQty.Name = "lbSumQty"
        Me.lbSumQty.Size = New System.Drawing.Size(86, 13)
        Me.lbSumQty.TabIndex = 1
        Me.lbSumQty.Text = "จำนวนชิ้น (QTY)"
        '
        'txtSumNet_Wt
        '
        Me.txtSumNet_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumNet_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumNet_Wt.Location = New System.Drawing.Point(650, 21)
        Me.txtSumNet_Wt.Name = "txtSumNet_Wt"
        Me.txtSumNet_Wt.ReadOnly = True
        Me.txtSumNet_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumNet_Wt.TabIndex = 8
        Me.txtSumNet_Wt.Text = "0.0000"
        Me.txtSumNet_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumNet
        '
        Me.lblSumNet.AutoSize = True
        Me.lblSumNet.Location = New System.Drawing.Point(656, 7)
        Me.lblSumNet.Name = "lblSumNet"
        Me.lblSumNet.Size = New System.Drawing.Size(66, 13)
        Me.lblSumNet.TabIndex = 2
        Me.lblSumNet.Text = "Net.Wt. (Kg)"
        '
        'txtSumQty
        '
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(468, 21)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 6
        Me.txtSumQty.Text = "0"
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumVolume
        '
        Me.lblSumVolume.AutoSize = True
        Me.lblSumVolume.Location = New System.Drawing.Point(743, 6)
        Me.lblSumVolume.Name = "lblSumVolume"
        Me.lblSumVolume.Size = New System.Drawing.Size(69, 13)
        Me.lblSumVolume.TabIndex = 3
        Me.lblSumVolume.Text = "ปริมาตร (M3)"
        '
        'txtPackage
        '
        Me.txtPackage.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPackage.Location = New System.Drawing.Point(559, 21)
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.ReadOnly = True
        Me.txtPackage.Size = New System.Drawing.Size(83, 20)
        Me.txtPackage.TabIndex = 7
        Me.txtPackage.Text = "0.00"
        Me.txtPackage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumAll
        '
        Me.lblSumAll.AutoSize = True
        Me.lblSumAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSumAll.Location = New System.Drawing.Point(430, 21)
        Me.lblSumAll.Name = "lblSumAll"
        Me.lblSumAll.Size = New System.Drawing.Size(30, 16)
        Me.lblSumAll.TabIndex = 5
        Me.lblSumAll.Text = "รวม"
        '
        'grdProductList
        '
        Me.grdProductList.AllowUserToAddRows = False
        Me.grdProductList.AllowUserToDeleteRows = False
        Me.grdProductList.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdProductList.BackgroundColor = System.Drawing.Color.White
        Me.grdProductList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_SKU_Index, Me.Sku_Id, Me.Sku_Description, Me.Sku_Description_th, Me.Col_CustomerIndex, Me.Col_CustomerName, Me.Lot, Me.Col_pallteNo, Me.Col_Mfg_Date, Me.Col_Exp_Date, Me.ItemStatus, Me.col_PO_Qty, Me.col_ReserveQty, Me.col_SO_Qty, Me.Qty, Me.ColLocation_Alias, Me.Package, Me.col_Item_Qty, Me.col_Item_Package, Me.col_Volume, Me.col_Po_No, Me.col_Ref_No1, Me.col_Ref_No2, Me.col_Ref_No3, Me.col_Ref_No4, Me.col_Ref_No5})
        Me.grdProductList.Location = New System.Drawing.Point(3, 19)
        Me.grdProductList.Name = "grdProductList"
        Me.grdProductList.ReadOnly = True
        Me.grdProductList.RowHeadersVisible = False
        Me.grdProductList.Size = New System.Drawing.Size(985, 366)
        Me.grdProductList.TabIndex = 32
        '
        'col_SKU_Index
        '
        Me.col_SKU_Index.DataPropertyName = "SKU_Index"
        Me.col_SKU_Index.HeaderText = "col_SKU_Index"
        Me.col_SKU_Index.Name = "col_SKU_Index"
        Me.col_SKU_Index.ReadOnly = True
        Me.col_SKU_Index.Visible = False
        '
        'Sku_Id
        '
        Me.Sku_Id.DataPropertyName = "Sku_Id"
        Me.Sku_Id.FillWeight = 140.0!
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        Me.Sku_Id.Width = 140
        '
        'Sku_Description
        '
        Me.Sku_Description.DataPropertyName = "Product_Name_en"
        Me.Sku_Description.FillWeight = 220.0!
        Me.Sku_Description.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.Sku_Description.Name = "Sku_Description"
        Me.Sku_Description.ReadOnly = True
        Me.Sku_Description.Width = 220
        '
        'Sku_Description_th
        '
        Me.Sku_Description_th.DataPropertyName = "str1"
        Me.Sku_Description_th.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.Sku_Description_th.Name = "Sku_Description_th"
        Me.Sku_Description_th.ReadOnly = True
        '
        'Col_CustomerIndex
        '
        Me.Col_CustomerIndex.DataPropertyName = "Customer_Id"
        Me.Col_CustomerIndex.HeaderText = "รหัสลูกค้า"
        Me.Col_CustomerIndex.Name = "Col_CustomerIndex"
        Me.Col_CustomerIndex.ReadOnly = True
        Me.Col_CustomerIndex.Width = 120
        '
        'Col_CustomerName
        '
        Me.Col_CustomerName.DataPropertyName = "Customer_Name"
        Me.Col_CustomerName.HeaderText = "ซื่อลูกค้า"
        Me.Col_CustomerName.Name = "Col_CustomerName"
        Me.Col_CustomerName.ReadOnly = True
        Me.Col_CustomerName.Width = 120
        '
        'Lot
        '
        Me.Lot.DataPropertyName = "PLot"
        Me.Lot.FillWeight = 150.0!
        Me.Lot.HeaderText = "Lot/Batch"
        Me.Lot.Name = "Lot"
        Me.Lot.ReadOnly = True
        Me.Lot.Width = 150
        '
        'Col_pallteNo
        '
        Me.Col_pallteNo.DataPropertyName = "str5"
        Me.Col_pallteNo.HeaderText = "เลขที่พาเลท"
        Me.Col_pallteNo.Name = "Col_pallteNo"
        Me.Col_pallteNo.ReadOnly = True
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.DataPropertyName = "Mfg_Date"
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        Me.Col_Mfg_Date.ReadOnly = True
        '
        'Col_Exp_Date
        '
        Me.Col_Exp_Date.DataPropertyName = "Exp_Date"
        Me.Col_Exp_Date.HeaderText = "วันหมดอายุ"
        Me.Col_Exp_Date.Name = "Col_Exp_Date"
        Me.Col_Exp_Date.ReadOnly = True
        '
        'ItemStatus
        '
        Me.ItemStatus.DataPropertyName = "ItemStatus_Des"
        Me.ItemStatus.FillWeight = 130.0!
        Me.ItemStatus.HeaderText = "สถานะสินค้า"
        Me.ItemStatus.Name = "ItemStatus"
        Me.ItemStatus.ReadOnly = True
        Me.ItemStatus.Width = 130
        '
        'col_PO_Qty
        '
        Me.col_PO_Qty.DataPropertyName = "PO_Qty"
        Me.col_PO_Qty.HeaderText = "จำนวนสั่งซื้อ"
        Me.col_PO_Qty.Name = "col_PO_Qty"
        Me.col_PO_Qty.ReadOnly = True
        Me.col_PO_Qty.Visible = False
        '
        'col_ReserveQty
        '
        Me.col_ReserveQty.DataPropertyName = "Reserve_Qty"
        Me.col_ReserveQty.HeaderText = "จำนวนจอง"
        Me.col_ReserveQty.Name = "col_ReserveQty"
        Me.col_ReserveQty.ReadOnly = True
        Me.col_ReserveQty.Visible = False
        '
        'col_SO_Qty
        '
        Me.col_SO_Qty.DataPropertyName = "SO_Qty"
        Me.col_SO_Qty.HeaderText = "จำนวนสั่งขาย"
        Me.col_SO_Qty.Name = "col_SO_Qty"
        Me.col_SO_Qty.ReadOnly = True
        Me.col_SO_Qty.Visible = False
        '
        'Qty
        '
        Me.Qty.DataPropertyName = "Qty_Bal"
        Me.Qty.FillWeight = 120.0!
        Me.Qty.HeaderText = "จำนวนคงคลัง"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        Me.Qty.Width = 120
        '
        'ColLocation_Alias
        '
        Me.ColLocation_Alias.DataPropertyName = "Location_Alias"
        Me.ColLocation_Alias.HeaderText = "ตำแหน่ง"
        Me.ColLocation_Alias.Name = "ColLocation_Alias"
        Me.ColLocation_Alias.ReadOnly = True
        '
        'Package
        '
        Me.Package.DataPropertyName = "Package_Sku"
        Me.Package.FillWeight = 140.0!
        Me.Package.HeaderText = "หน่วยหลักสินค้า"
        Me.Package.Name = "Package"
        Me.Package.ReadOnly = True
        Me.Package.Width = 140
        '
        'col_Item_Qty
        '
        Me.col_Item_Qty.DataPropertyName = "Qty_Item_Bal"
        Me.col_Item_Qty.HeaderText = "จำนวนรวม"
        Me.col_Item_Qty.Name = "col_Item_Qty"
        Me.col_Item_Qty.ReadOnly = True
        '
        'col_Item_Package
        '
        Me.col_Item_Package.DataPropertyName = "Item_Package"
        Me.col_Item_Package.HeaderText = "หน่วยย่อย"
        Me.col_Item_Package.Name = "col_Item_Package"
        Me.col_Item_Package.ReadOnly = True
        '
        'col_Volume
        '
        Me.col_Volume.DataPropertyName = "Volume_Bal"
        Me.col_Volume.HeaderText = "ปริมาตร"
        Me.col_Volume.Name = "col_Volume"
        Me.col_Volume.ReadOnly = True
        '
        'col_Po_No
        '
        Me.col_Po_No.DataPropertyName = "Po_No"
        Me.col_Po_No.HeaderText = "เลขที่ PO"
        Me.col_Po_No.Name = "col_Po_No"
        Me.col_Po_No.ReadOnly = True
        '
        'col_Ref_No1
        '
        Me.col_Ref_No1.DataPropertyName = "Ref_No1"
        Me.col_Ref_No1.HeaderText = "Ref_No1"
        Me.col_Ref_No1.Name = "col_Ref_No1"
        Me.col_Ref_No1.ReadOnly = True
        '
        'col_Ref_No2
        '
        Me.col_Ref_No2.DataPropertyName = "Ref_No2"
        Me.col_Ref_No2.HeaderText = "Ref_No2"
        Me.col_Ref_No2.Name = "col_Ref_No2"
        Me.col_Ref_No2.ReadOnly = True
        '
        'col_Ref_No3
        '
        Me.col_Ref_No3.DataPropertyName = "Ref_No3"
        Me.col_Ref_No3.HeaderText = "Ref_No3"
        Me.col_Ref_No3.Name = "col_Ref_No3"
        Me.col_Ref_No3.ReadOnly = True
        '
        'col_Ref_No4
        '
        Me.col_Ref_No4.DataPropertyName = "Ref_No4"
        Me.col_Ref_No4.HeaderText = "Ref_No4"
        Me.col_Ref_No4.Name = "col_Ref_No4"
        Me.col_Ref_No4.ReadOnly = True
        '
        'col_Ref_No5
        '
        Me.col_Ref_No5.DataPropertyName = "Ref_No5"
        Me.col_Ref_No5.HeaderText = "Ref_No5"
        Me.col_Ref_No5.Name = "col_Ref_No5"
        Me.col_Ref_No5.ReadOnly = True
        '
        'picSKU
        '
        Me.picSKU.BackColor = System.Drawing.Color.White
        Me.picSKU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSKU.Location = New System.Drawing.Point(818, 12)
        Me.picSKU.Name = "picSKU"
        Me.picSKU.Size = New System.Drawing.Size(188, 176)
        Me.picSKU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSKU.TabIndex = 296
        Me.picSKU.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn1.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Product_Name_en"
        Me.DataGridViewTextBoxColumn2.FillWeight = 220.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "ชื่อสินค้า/รายการ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Qty_Bal"
        Me.DataGridViewTextBoxColumn3.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "จำนวนคงคลัง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Package_Sku"
        Me.DataGridViewTextBoxColumn4.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "หน่วยย่อยสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 140
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Qty_Item_Bal"
        Me.DataGridViewTextBoxColumn5.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Lot/Batch"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Item_Package"
        Me.DataGridViewTextBoxColumn6.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 130
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Volume_Bal"
        Me.DataGridViewTextBoxColumn7.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "PLot"
        Me.DataGridViewTextBoxColumn8.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Lot/Batch"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "ItemStatus_Des"
        Me.DataGridViewTextBoxColumn9.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 130
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Item_Package"
        Me.DataGridViewTextBoxColumn10.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "หน่วยย่อย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Volume_Bal"
        Me.DataGridViewTextBoxColumn11.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 140
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ItemStatus_Des"
        Me.DataGridViewTextBoxColumn12.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 130
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Po_No"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Po_No"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Ref_No1"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Ref_No1"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn15.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Ref_No2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Ref_No3"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Ref_No4"
        Me.DataGridViewTextBoxColumn17.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Ref_No4"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 140
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Ref_No5"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ref_No5"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Ref_No4"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Ref_No4"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Ref_No5"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Ref_No5"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Ref_No5"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Ref_No5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Ref_No1"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ref_No1"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Ref_No2"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Ref_No3"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Ref_No4"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Ref_No4"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Ref_No5"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Ref_No5"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'frmCheckStock_By_Condition_bak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 699)
        Me.Controls.Add(Me.picSKU)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.gbConditionSearch)
        Me.Controls.Add(Me.gbItemList)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmCheckStock_By_Condition_bak"
        Me.ShowInTaskbar = False
        Me.Text = "สรุปยอดสินค้าคงคลัง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbConditionSearch.ResumeLayout(False)
        Me.gbConditionSearch.PerformLayout()
        Me.gbItemList.ResumeLayout(False)
        Me.PanelOrderItemButton.ResumeLayout(False)
        Me.PanelOrderItemButton.PerformLayout()
        CType(Me.grdProductList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSKU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbConditionSearch As System.Windows.Forms.GroupBox
    Friend WithEvents cboOther1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents chkOther1 As System.Windows.Forms.CheckBox
    Friend WithEvents gbItemList As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents cbProductType As System.Windows.Forms.ComboBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents chkMfgDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpDate As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblTo1 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo2 As System.Windows.Forms.Label
    Friend WithEvents cbShowMode As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkStore As System.Windows.Forms.CheckBox
    Friend WithEvents cboReference As System.Windows.Forms.ComboBox
    Friend WithEvents chkReference As System.Windows.Forms.CheckBox
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents grdProductList As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelOrderItemButton As System.Windows.Forms.Panel
    Friend WithEvents lblSum_Rate As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents lblSumPck As System.Windows.Forms.Label
    Friend WithEvents txtSumVolume As System.Windows.Forms.TextBox
    Friend WithEvents lbSumQty As System.Windows.Forms.Label
    Friend WithEvents txtSumQty As System.Windows.Forms.TextBox
    Friend WithEvents lblSumVolume As System.Windows.Forms.Label
    Friend WithEvents txtPackage As System.Windows.Forms.TextBox
    Friend WithEvents lblSumAll As System.Windows.Forms.Label
    Friend WithEvents btnSku_Popup As System.Windows.Forms.Button
    Friend WithEvents txtSku_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents chkSku As System.Windows.Forms.CheckBox
    Friend WithEvents txtSumNet_Wt As System.Windows.Forms.TextBox
    Friend WithEvents lblSumNet As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn19 As _
        System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As _
        System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents picSKU As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewTextBoxColumn21 As _
        System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpToOrderDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromOrderDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo3 As System.Windows.Forms.Label
    Friend WithEvents chkOrderDate As System.Windows.Forms.CheckBox
    Friend WithEvents col_SKU_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Description_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_pallteNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Exp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PO_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ReserveQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SO_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLocation_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Item_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Item_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Po_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkProductType As System.Windows.Forms.CheckBox
    Friend WithEvents Grouping As System.Windows.Forms.Label
End Class
