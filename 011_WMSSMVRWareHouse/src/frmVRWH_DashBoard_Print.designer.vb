Partial Class frmVRWH_DashBoard_Print
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVRWH_DashBoard_Print))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานสรุปการสั่งซื้อ", 0)
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานการสั่งขาย", 0)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานการรับสินค้า", 0)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานการเบิกสินค้า", 0)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานสินค้าคงเหลือรายวัน", 0)
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานแสดงสัดส่วนการใช้พื้นที่", 0)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("รายงานสินค้ใกล้หมดอายุ", 0)
        Me.ctmConfigLocation = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiBlockWithDraw = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiBlockWithDraw_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiBlockWithDraw_Close = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReserv = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReserv_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiReserv_Close = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiActive = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmitsmiActive_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmitsmiActive_Close = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lblSeach = New System.Windows.Forms.Label
        Me.pnlSeach = New System.Windows.Forms.Panel
        Me.chkShutDown = New System.Windows.Forms.CheckBox
        Me.chkBlock = New System.Windows.Forms.CheckBox
        Me.chkReserv = New System.Windows.Forms.CheckBox
        Me.cboOther1 = New System.Windows.Forms.ComboBox
        Me.cboWareHouse = New System.Windows.Forms.ComboBox
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker
        Me.txtOther1 = New System.Windows.Forms.TextBox
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.cboProductType = New System.Windows.Forms.ComboBox
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.txtReference = New System.Windows.Forms.TextBox
        Me.txtSKUID = New System.Windows.Forms.TextBox
        Me.cboRoom = New System.Windows.Forms.ComboBox
        Me.cboReference = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.chkOther1 = New System.Windows.Forms.CheckBox
        Me.lblTo2 = New System.Windows.Forms.Label
        Me.lblProductType = New System.Windows.Forms.Label
        Me.lblTo1 = New System.Windows.Forms.Label
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblRoom = New System.Windows.Forms.Label
        Me.chkSku = New System.Windows.Forms.CheckBox
        Me.btnCustomer = New System.Windows.Forms.Button
        Me.chkExpDate = New System.Windows.Forms.CheckBox
        Me.btnSku = New System.Windows.Forms.Button
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.chkMfgDate = New System.Windows.Forms.CheckBox
        Me.chkReference = New System.Windows.Forms.CheckBox
        Me.pnlGraph_Customer = New System.Windows.Forms.Panel
        Me.C1Chart_LocationType = New C1.Win.C1Chart.C1Chart
        Me.pnlGraph_ProductType = New System.Windows.Forms.Panel
        Me.C1Chart_ProductType = New C1.Win.C1Chart.C1Chart
        Me.pnlGraph_Status = New System.Windows.Forms.Panel
        Me.c1Chart_Status = New C1.Win.C1Chart.C1Chart
        Me.tabDashBoard = New System.Windows.Forms.TabControl
        Me.tbpVRWarehouse = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.pnlWareHouse = New System.Windows.Forms.Panel
        Me.tbpDataReport = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.gbItemList = New System.Windows.Forms.GroupBox
        Me.grdProductList = New System.Windows.Forms.DataGridView
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Description_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PO_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ReserveQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SO_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Item_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Item_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Po_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Ref_No1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Ref_No2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Ref_No3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Ref_No4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Ref_No5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbReport = New System.Windows.Forms.GroupBox
        Me.lsvReport = New System.Windows.Forms.ListView
        Me.tbpWarehouse_Activity = New System.Windows.Forms.TabPage
        Me.UcOverProcess1 = New WMS_STD_VRWareHouse.ucOverProcess
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctmConfigLocation.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlSeach.SuspendLayout()
        Me.pnlGraph_Customer.SuspendLayout()
        CType(Me.C1Chart_LocationType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGraph_ProductType.SuspendLayout()
        CType(Me.C1Chart_ProductType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGraph_Status.SuspendLayout()
        CType(Me.c1Chart_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDashBoard.SuspendLayout()
        Me.tbpVRWarehouse.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.tbpDataReport.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.gbItemList.SuspendLayout()
        CType(Me.grdProductList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbReport.SuspendLayout()
        Me.tbpWarehouse_Activity.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctmConfigLocation
        '
        Me.ctmConfigLocation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBlockWithDraw, Me.tsmiReserv, Me.tsmiActive})
        Me.ctmConfigLocation.Name = "ctmConfigLocation"
        Me.ctmConfigLocation.Size = New System.Drawing.Size(121, 70)
        '
        'tsmiBlockWithDraw
        '
        Me.tsmiBlockWithDraw.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBlockWithDraw_Open, Me.tsmiBlockWithDraw_Close})
        Me.tsmiBlockWithDraw.Name = "tsmiBlockWithDraw"
        Me.tsmiBlockWithDraw.Size = New System.Drawing.Size(120, 22)
        Me.tsmiBlockWithDraw.Text = "ระงับเบิก"
        '
        'tsmiBlockWithDraw_Open
        '
        Me.tsmiBlockWithDraw_Open.Name = "tsmiBlockWithDraw_Open"
        Me.tsmiBlockWithDraw_Open.Size = New System.Drawing.Size(92, 22)
        Me.tsmiBlockWithDraw_Open.Text = "เปิด"
        '
        'tsmiBlockWithDraw_Close
        '
        Me.tsmiBlockWithDraw_Close.Name = "tsmiBlockWithDraw_Close"
        Me.tsmiBlockWithDraw_Close.Size = New System.Drawing.Size(92, 22)
        Me.tsmiBlockWithDraw_Close.Text = "ปิด"
        '
        'tsmiReserv
        '
        Me.tsmiReserv.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiReserv_Open, Me.tsmiReserv_Close})
        Me.tsmiReserv.Name = "tsmiReserv"
        Me.tsmiReserv.Size = New System.Drawing.Size(120, 22)
        Me.tsmiReserv.Text = "จอง"
        '
        'tsmiReserv_Open
        '
        Me.tsmiReserv_Open.Name = "tsmiReserv_Open"
        Me.tsmiReserv_Open.Size = New System.Drawing.Size(92, 22)
        Me.tsmiReserv_Open.Text = "เปิด"
        '
        'tsmiReserv_Close
        '
        Me.tsmiReserv_Close.Name = "tsmiReserv_Close"
        Me.tsmiReserv_Close.Size = New System.Drawing.Size(92, 22)
        Me.tsmiReserv_Close.Text = "ปิด"
        '
        'tsmiActive
        '
        Me.tsmiActive.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmitsmiActive_Open, Me.tsmitsmiActive_Close})
        Me.tsmiActive.Name = "tsmiActive"
        Me.tsmiActive.Size = New System.Drawing.Size(120, 22)
        Me.tsmiActive.Text = "การใช้งาน"
        '
        'tsmitsmiActive_Open
        '
        Me.tsmitsmiActive_Open.Name = "tsmitsmiActive_Open"
        Me.tsmitsmiActive_Open.Size = New System.Drawing.Size(92, 22)
        Me.tsmitsmiActive_Open.Text = "เปิด"
        '
        'tsmitsmiActive_Close
        '
        Me.tsmitsmiActive_Close.Name = "tsmitsmiActive_Close"
        Me.tsmitsmiActive_Close.Size = New System.Drawing.Size(92, 22)
        Me.tsmitsmiActive_Close.Text = "ปิด"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "print.png")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSeach)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlSeach)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlGraph_Customer)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlGraph_ProductType)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlGraph_Status)
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tabDashBoard)
        Me.SplitContainer1.Size = New System.Drawing.Size(1014, 705)
        Me.SplitContainer1.SplitterDistance = 213
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 1
        '
        'lblSeach
        '
        Me.lblSeach.BackColor = System.Drawing.Color.Blue
        Me.lblSeach.ForeColor = System.Drawing.Color.White
        Me.lblSeach.Location = New System.Drawing.Point(-3, 0)
        Me.lblSeach.Name = "lblSeach"
        Me.lblSeach.Size = New System.Drawing.Size(16, 63)
        Me.lblSeach.TabIndex = 1
        Me.lblSeach.Text = "ค้นหา"
        '
        'pnlSeach
        '
        Me.pnlSeach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeach.Controls.Add(Me.chkShutDown)
        Me.pnlSeach.Controls.Add(Me.chkBlock)
        Me.pnlSeach.Controls.Add(Me.chkReserv)
        Me.pnlSeach.Controls.Add(Me.cboOther1)
        Me.pnlSeach.Controls.Add(Me.cboWareHouse)
        Me.pnlSeach.Controls.Add(Me.dtpToDate_Ex)
        Me.pnlSeach.Controls.Add(Me.txtCustomerID)
        Me.pnlSeach.Controls.Add(Me.dtpToDate_M)
        Me.pnlSeach.Controls.Add(Me.txtOther1)
        Me.pnlSeach.Controls.Add(Me.dtpFromDate_Ex)
        Me.pnlSeach.Controls.Add(Me.cboProductType)
        Me.pnlSeach.Controls.Add(Me.dtpFromDate_M)
        Me.pnlSeach.Controls.Add(Me.cboItemStatus)
        Me.pnlSeach.Controls.Add(Me.txtReference)
        Me.pnlSeach.Controls.Add(Me.txtSKUID)
        Me.pnlSeach.Controls.Add(Me.cboRoom)
        Me.pnlSeach.Controls.Add(Me.cboReference)
        Me.pnlSeach.Controls.Add(Me.lblStatus)
        Me.pnlSeach.Controls.Add(Me.chkOther1)
        Me.pnlSeach.Controls.Add(Me.lblTo2)
        Me.pnlSeach.Controls.Add(Me.lblProductType)
        Me.pnlSeach.Controls.Add(Me.lblTo1)
        Me.pnlSeach.Controls.Add(Me.lblWarehouse)
        Me.pnlSeach.Controls.Add(Me.btnSearch)
        Me.pnlSeach.Controls.Add(Me.btnClear)
        Me.pnlSeach.Controls.Add(Me.lblRoom)
        Me.pnlSeach.Controls.Add(Me.chkSku)
        Me.pnlSeach.Controls.Add(Me.btnCustomer)
        Me.pnlSeach.Controls.Add(Me.chkExpDate)
        Me.pnlSeach.Controls.Add(Me.btnSku)
        Me.pnlSeach.Controls.Add(Me.chkCustomer)
        Me.pnlSeach.Controls.Add(Me.chkMfgDate)
        Me.pnlSeach.Controls.Add(Me.chkReference)
        Me.pnlSeach.Location = New System.Drawing.Point(-3, 0)
        Me.pnlSeach.Name = "pnlSeach"
        Me.pnlSeach.Size = New System.Drawing.Size(81, 705)
        Me.pnlSeach.TabIndex = 0
        '
        'chkShutDown
        '
        Me.chkShutDown.AutoSize = True
        Me.chkShutDown.Location = New System.Drawing.Point(18, 430)
        Me.chkShutDown.Name = "chkShutDown"
        Me.chkShutDown.Size = New System.Drawing.Size(137, 17)
        Me.chkShutDown.TabIndex = 52
        Me.chkShutDown.Text = "แสดงตำแหน่งปิดใช้งาน"
        Me.chkShutDown.UseVisualStyleBackColor = True
        '
        'chkBlock
        '
        Me.chkBlock.AutoSize = True
        Me.chkBlock.Location = New System.Drawing.Point(19, 407)
        Me.chkBlock.Name = "chkBlock"
        Me.chkBlock.Size = New System.Drawing.Size(137, 17)
        Me.chkBlock.TabIndex = 51
        Me.chkBlock.Text = "แสดงตำแหน่งที่ห้ามเบิก"
        Me.chkBlock.UseVisualStyleBackColor = True
        '
        'chkReserv
        '
        Me.chkReserv.AutoSize = True
        Me.chkReserv.Location = New System.Drawing.Point(19, 384)
        Me.chkReserv.Name = "chkReserv"
        Me.chkReserv.Size = New System.Drawing.Size(116, 17)
        Me.chkReserv.TabIndex = 50
        Me.chkReserv.Text = "แสดงตำแหน่งที่จอง"
        Me.chkReserv.UseVisualStyleBackColor = True
        '
        'cboOther1
        '
        Me.cboOther1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Location = New System.Drawing.Point(82, 272)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(127, 21)
        Me.cboOther1.TabIndex = 19
        '
        'cboWareHouse
        '
        Me.cboWareHouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWareHouse.FormattingEnabled = True
        Me.cboWareHouse.Location = New System.Drawing.Point(79, 8)
        Me.cboWareHouse.Name = "cboWareHouse"
        Me.cboWareHouse.Size = New System.Drawing.Size(131, 21)
        Me.cboWareHouse.TabIndex = 1
        '
        'dtpToDate_Ex
        '
        Me.dtpToDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(82, 242)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(127, 20)
        Me.dtpToDate_Ex.TabIndex = 17
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Location = New System.Drawing.Point(79, 89)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(98, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_M.Location = New System.Drawing.Point(82, 192)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(127, 20)
        Me.dtpToDate_M.TabIndex = 13
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(82, 296)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(127, 20)
        Me.txtOther1.TabIndex = 20
        '
        'dtpFromDate_Ex
        '
        Me.dtpFromDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(82, 218)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(127, 20)
        Me.dtpFromDate_Ex.TabIndex = 15
        '
        'cboProductType
        '
        Me.cboProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProductType.FormattingEnabled = True
        Me.cboProductType.Location = New System.Drawing.Point(79, 141)
        Me.cboProductType.Name = "cboProductType"
        Me.cboProductType.Size = New System.Drawing.Size(130, 21)
        Me.cboProductType.TabIndex = 5
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_M.Location = New System.Drawing.Point(82, 169)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(127, 20)
        Me.dtpFromDate_M.TabIndex = 11
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(79, 114)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(131, 21)
        Me.cboItemStatus.TabIndex = 1
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(82, 349)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(127, 20)
        Me.txtReference.TabIndex = 48
        '
        'txtSKUID
        '
        Me.txtSKUID.Location = New System.Drawing.Point(79, 63)
        Me.txtSKUID.Name = "txtSKUID"
        Me.txtSKUID.Size = New System.Drawing.Size(98, 20)
        Me.txtSKUID.TabIndex = 1
        '
        'cboRoom
        '
        Me.cboRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.Location = New System.Drawing.Point(79, 35)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.Size = New System.Drawing.Size(131, 21)
        Me.cboRoom.TabIndex = 2
        '
        'cboReference
        '
        Me.cboReference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReference.FormattingEnabled = True
        Me.cboReference.Location = New System.Drawing.Point(82, 324)
        Me.cboReference.Name = "cboReference"
        Me.cboReference.Size = New System.Drawing.Size(127, 21)
        Me.cboReference.TabIndex = 47
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(16, 117)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(64, 13)
        Me.lblStatus.TabIndex = 49
        Me.lblStatus.Text = "สถานะสินค้า"
        '
        'chkOther1
        '
        Me.chkOther1.AutoSize = True
        Me.chkOther1.Location = New System.Drawing.Point(4, 274)
        Me.chkOther1.Name = "chkOther1"
        Me.chkOther1.Size = New System.Drawing.Size(76, 17)
        Me.chkOther1.TabIndex = 18
        Me.chkOther1.Text = "เงื่อนไขอื่น"
        Me.chkOther1.UseVisualStyleBackColor = True
        '
        'lblTo2
        '
        Me.lblTo2.Location = New System.Drawing.Point(49, 238)
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.Size = New System.Drawing.Size(21, 20)
        Me.lblTo2.TabIndex = 16
        Me.lblTo2.Text = "ถึง"
        Me.lblTo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(7, 141)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(73, 20)
        Me.lblProductType.TabIndex = 4
        Me.lblProductType.Text = "ประเภทสินค้า"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTo1
        '
        Me.lblTo1.Location = New System.Drawing.Point(52, 192)
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.Size = New System.Drawing.Size(21, 20)
        Me.lblTo1.TabIndex = 12
        Me.lblTo1.Text = "ถึง"
        Me.lblTo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarehouse
        '
        Me.lblWarehouse.AutoSize = True
        Me.lblWarehouse.Location = New System.Drawing.Point(55, 11)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(25, 13)
        Me.lblWarehouse.TabIndex = 0
        Me.lblWarehouse.Text = "คลัง"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(124, 456)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(85, 34)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ1
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(17, 456)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(85, 34)
        Me.btnClear.TabIndex = 7
        Me.btnClear.Text = "Clear"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(55, 38)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblRoom.TabIndex = 3
        Me.lblRoom.Text = "ห้อง"
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(7, 63)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(45, 17)
        Me.chkSku.TabIndex = 5
        Me.chkSku.Text = "Sku"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(182, 88)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(29, 20)
        Me.btnCustomer.TabIndex = 5
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'chkExpDate
        '
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Location = New System.Drawing.Point(7, 220)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(79, 17)
        Me.chkExpDate.TabIndex = 14
        Me.chkExpDate.Text = "วันหมดอายุ"
        Me.chkExpDate.UseVisualStyleBackColor = True
        '
        'btnSku
        '
        Me.btnSku.Location = New System.Drawing.Point(182, 61)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(29, 20)
        Me.btnSku.TabIndex = 4
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(7, 91)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 7
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'chkMfgDate
        '
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Location = New System.Drawing.Point(6, 169)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(67, 17)
        Me.chkMfgDate.TabIndex = 10
        Me.chkMfgDate.Text = "วันที่ผลิต"
        Me.chkMfgDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMfgDate.UseVisualStyleBackColor = True
        '
        'chkReference
        '
        Me.chkReference.AutoSize = True
        Me.chkReference.Location = New System.Drawing.Point(7, 326)
        Me.chkReference.Name = "chkReference"
        Me.chkReference.Size = New System.Drawing.Size(63, 17)
        Me.chkReference.TabIndex = 46
        Me.chkReference.Text = "Ref No."
        Me.chkReference.UseVisualStyleBackColor = True
        '
        'pnlGraph_Customer
        '
        Me.pnlGraph_Customer.Controls.Add(Me.C1Chart_LocationType)
        Me.pnlGraph_Customer.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGraph_Customer.Location = New System.Drawing.Point(0, 468)
        Me.pnlGraph_Customer.Name = "pnlGraph_Customer"
        Me.pnlGraph_Customer.Size = New System.Drawing.Size(213, 234)
        Me.pnlGraph_Customer.TabIndex = 6
        '
        'C1Chart_LocationType
        '
        Me.C1Chart_LocationType.BackColor = System.Drawing.Color.White
        Me.C1Chart_LocationType.Location = New System.Drawing.Point(0, 3)
        Me.C1Chart_LocationType.Name = "C1Chart_LocationType"
        Me.C1Chart_LocationType.PropBag = resources.GetString("C1Chart_LocationType.PropBag")
        Me.C1Chart_LocationType.Size = New System.Drawing.Size(157, 142)
        Me.C1Chart_LocationType.TabIndex = 2
        '
        'pnlGraph_ProductType
        '
        Me.pnlGraph_ProductType.BackColor = System.Drawing.Color.White
        Me.pnlGraph_ProductType.Controls.Add(Me.C1Chart_ProductType)
        Me.pnlGraph_ProductType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGraph_ProductType.Location = New System.Drawing.Point(0, 234)
        Me.pnlGraph_ProductType.Name = "pnlGraph_ProductType"
        Me.pnlGraph_ProductType.Size = New System.Drawing.Size(213, 234)
        Me.pnlGraph_ProductType.TabIndex = 5
        '
        'C1Chart_ProductType
        '
        Me.C1Chart_ProductType.BackColor = System.Drawing.Color.White
        Me.C1Chart_ProductType.Location = New System.Drawing.Point(0, 3)
        Me.C1Chart_ProductType.Name = "C1Chart_ProductType"
        Me.C1Chart_ProductType.PropBag = resources.GetString("C1Chart_ProductType.PropBag")
        Me.C1Chart_ProductType.Size = New System.Drawing.Size(157, 142)
        Me.C1Chart_ProductType.TabIndex = 2
        '
        'pnlGraph_Status
        '
        Me.pnlGraph_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlGraph_Status.Controls.Add(Me.c1Chart_Status)
        Me.pnlGraph_Status.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGraph_Status.Location = New System.Drawing.Point(0, 0)
        Me.pnlGraph_Status.Name = "pnlGraph_Status"
        Me.pnlGraph_Status.Size = New System.Drawing.Size(213, 234)
        Me.pnlGraph_Status.TabIndex = 4
        '
        'c1Chart_Status
        '
        Me.c1Chart_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.c1Chart_Status.Location = New System.Drawing.Point(0, 3)
        Me.c1Chart_Status.Name = "c1Chart_Status"
        Me.c1Chart_Status.PropBag = resources.GetString("c1Chart_Status.PropBag")
        Me.c1Chart_Status.Size = New System.Drawing.Size(157, 142)
        Me.c1Chart_Status.TabIndex = 2
        '
        'tabDashBoard
        '
        Me.tabDashBoard.Controls.Add(Me.tbpVRWarehouse)
        Me.tabDashBoard.Controls.Add(Me.tbpDataReport)
        Me.tabDashBoard.Controls.Add(Me.tbpWarehouse_Activity)
        Me.tabDashBoard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDashBoard.Location = New System.Drawing.Point(0, 0)
        Me.tabDashBoard.Name = "tabDashBoard"
        Me.tabDashBoard.SelectedIndex = 0
        Me.tabDashBoard.Size = New System.Drawing.Size(1014, 705)
        Me.tabDashBoard.TabIndex = 4
        '
        'tbpVRWarehouse
        '
        Me.tbpVRWarehouse.Controls.Add(Me.SplitContainer2)
        Me.tbpVRWarehouse.Location = New System.Drawing.Point(4, 22)
        Me.tbpVRWarehouse.Name = "tbpVRWarehouse"
        Me.tbpVRWarehouse.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpVRWarehouse.Size = New System.Drawing.Size(1006, 679)
        Me.tbpVRWarehouse.TabIndex = 0
        Me.tbpVRWarehouse.Text = "Virtual Warehouse"
        Me.tbpVRWarehouse.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.AutoScroll = True
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlWareHouse)
        Me.SplitContainer2.Panel2Collapsed = True
        Me.SplitContainer2.Size = New System.Drawing.Size(1000, 673)
        Me.SplitContainer2.SplitterDistance = 644
        Me.SplitContainer2.TabIndex = 1
        '
        'pnlWareHouse
        '
        Me.pnlWareHouse.AutoScroll = True
        Me.pnlWareHouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlWareHouse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWareHouse.Location = New System.Drawing.Point(0, 0)
        Me.pnlWareHouse.Name = "pnlWareHouse"
        Me.pnlWareHouse.Size = New System.Drawing.Size(1000, 673)
        Me.pnlWareHouse.TabIndex = 1
        '
        'tbpDataReport
        '
        Me.tbpDataReport.AutoScroll = True
        Me.tbpDataReport.Controls.Add(Me.SplitContainer3)
        Me.tbpDataReport.Location = New System.Drawing.Point(4, 22)
        Me.tbpDataReport.Name = "tbpDataReport"
        Me.tbpDataReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDataReport.Size = New System.Drawing.Size(788, 679)
        Me.tbpDataReport.TabIndex = 1
        Me.tbpDataReport.Text = "Data & Report"
        Me.tbpDataReport.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.AutoScroll = True
        Me.SplitContainer3.Panel1.Controls.Add(Me.gbItemList)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.AutoScroll = True
        Me.SplitContainer3.Panel2.Controls.Add(Me.grbReport)
        Me.SplitContainer3.Size = New System.Drawing.Size(782, 673)
        Me.SplitContainer3.SplitterDistance = 468
        Me.SplitContainer3.TabIndex = 3
        '
        'gbItemList
        '
        Me.gbItemList.Controls.Add(Me.grdProductList)
        Me.gbItemList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbItemList.Location = New System.Drawing.Point(0, 0)
        Me.gbItemList.Name = "gbItemList"
        Me.gbItemList.Size = New System.Drawing.Size(782, 468)
        Me.gbItemList.TabIndex = 2
        Me.gbItemList.TabStop = False
        Me.gbItemList.Text = "รายการสินค้าคงคลัง"
        '
        'grdProductList
        '
        Me.grdProductList.AllowUserToAddRows = False
        Me.grdProductList.AllowUserToDeleteRows = False
        Me.grdProductList.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdProductList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sku_Id, Me.Sku_Description, Me.Sku_Description_th, Me.Lot, Me.ItemStatus, Me.col_PO_Qty, Me.col_ReserveQty, Me.col_SO_Qty, Me.Qty, Me.Package, Me.col_Item_Qty, Me.col_Item_Package, Me.col_Volume, Me.col_Location_Alias, Me.col_Po_No, Me.col_Ref_No1, Me.col_Ref_No2, Me.col_Ref_No3, Me.col_Ref_No4, Me.col_Ref_No5})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdProductList.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdProductList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdProductList.Location = New System.Drawing.Point(3, 16)
        Me.grdProductList.Name = "grdProductList"
        Me.grdProductList.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductList.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdProductList.RowHeadersVisible = False
        Me.grdProductList.Size = New System.Drawing.Size(776, 449)
        Me.grdProductList.TabIndex = 1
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
        Me.Sku_Description_th.DataPropertyName = "Product_Name_th"
        Me.Sku_Description_th.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.Sku_Description_th.Name = "Sku_Description_th"
        Me.Sku_Description_th.ReadOnly = True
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
        '
        'col_ReserveQty
        '
        Me.col_ReserveQty.DataPropertyName = "Reserve_Qty"
        Me.col_ReserveQty.HeaderText = "จำนวนจอง"
        Me.col_ReserveQty.Name = "col_ReserveQty"
        Me.col_ReserveQty.ReadOnly = True
        '
        'col_SO_Qty
        '
        Me.col_SO_Qty.DataPropertyName = "SO_Qty"
        Me.col_SO_Qty.HeaderText = "จำนวนสั่งขาย"
        Me.col_SO_Qty.Name = "col_SO_Qty"
        Me.col_SO_Qty.ReadOnly = True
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
        'col_Location_Alias
        '
        Me.col_Location_Alias.DataPropertyName = "Location_Alias"
        Me.col_Location_Alias.HeaderText = "ตำแหน่ง"
        Me.col_Location_Alias.Name = "col_Location_Alias"
        Me.col_Location_Alias.ReadOnly = True
        '
        'col_Po_No
        '
        Me.col_Po_No.DataPropertyName = "Po_No"
        Me.col_Po_No.HeaderText = "Po_No"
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
        'grbReport
        '
        Me.grbReport.Controls.Add(Me.lsvReport)
        Me.grbReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbReport.Location = New System.Drawing.Point(0, 0)
        Me.grbReport.Name = "grbReport"
        Me.grbReport.Size = New System.Drawing.Size(782, 201)
        Me.grbReport.TabIndex = 0
        Me.grbReport.TabStop = False
        Me.grbReport.Text = "รายงานคลังสินค้า"
        '
        'lsvReport
        '
        Me.lsvReport.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsvReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lsvReport.HotTracking = True
        Me.lsvReport.HoverSelection = True
        ListViewItem17.Tag = "frmPurchaseOrderSummay"
        ListViewItem18.Tag = "frmSaleOrderSummay"
        ListViewItem13.Tag = "frmOrderSummary"
        ListViewItem14.Tag = "frmWithdrawSummary"
        ListViewItem15.Tag = "frmInOutDailyBalance"
        ListViewItem16.Tag = "frmSpaceUtilization"
        ListViewItem19.Tag = "frmStockAgingAnalysis"
        Me.lsvReport.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem17, ListViewItem18, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem19})
        Me.lsvReport.LargeImageList = Me.ImageList1
        Me.lsvReport.Location = New System.Drawing.Point(3, 16)
        Me.lsvReport.Name = "lsvReport"
        Me.lsvReport.Size = New System.Drawing.Size(776, 182)
        Me.lsvReport.SmallImageList = Me.ImageList1
        Me.lsvReport.StateImageList = Me.ImageList1
        Me.lsvReport.TabIndex = 0
        Me.lsvReport.UseCompatibleStateImageBehavior = False
        Me.lsvReport.View = System.Windows.Forms.View.Tile
        '
        'tbpWarehouse_Activity
        '
        Me.tbpWarehouse_Activity.AutoScroll = True
        Me.tbpWarehouse_Activity.BackColor = System.Drawing.Color.White
        Me.tbpWarehouse_Activity.Controls.Add(Me.UcOverProcess1)
        Me.tbpWarehouse_Activity.Location = New System.Drawing.Point(4, 22)
        Me.tbpWarehouse_Activity.Name = "tbpWarehouse_Activity"
        Me.tbpWarehouse_Activity.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpWarehouse_Activity.Size = New System.Drawing.Size(788, 679)
        Me.tbpWarehouse_Activity.TabIndex = 2
        Me.tbpWarehouse_Activity.Text = "Warehouse Activities"
        Me.tbpWarehouse_Activity.UseVisualStyleBackColor = True
        '
        'UcOverProcess1
        '
        Me.UcOverProcess1.BackColor = System.Drawing.Color.White
        Me.UcOverProcess1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UcOverProcess1.Location = New System.Drawing.Point(3, 3)
        Me.UcOverProcess1.Name = "UcOverProcess1"
        Me.UcOverProcess1.Size = New System.Drawing.Size(784, 673)
        Me.UcOverProcess1.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn1.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Product_Name_en"
        Me.DataGridViewTextBoxColumn2.FillWeight = 220.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Product_Name_th"
        Me.DataGridViewTextBoxColumn3.HeaderText = "เจ้าของสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PLot"
        Me.DataGridViewTextBoxColumn4.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "หีบห่อ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ItemStatus_Des"
        Me.DataGridViewTextBoxColumn5.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "คงเหลือ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 130
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "PO_Qty"
        Me.DataGridViewTextBoxColumn6.HeaderText = "จำนวนสั่งซื้อ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Reserve_Qty"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวนจอง"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Qty_Bal"
        Me.DataGridViewTextBoxColumn8.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนคงคลัง"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Package_Sku"
        Me.DataGridViewTextBoxColumn9.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "หน่วยหลักสินค้า"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 140
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Qty_Item_Bal"
        Me.DataGridViewTextBoxColumn10.HeaderText = "จำนวนรวม"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Item_Package"
        Me.DataGridViewTextBoxColumn11.HeaderText = "หน่วยย่อย"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Volume_Bal"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn13.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Po_No"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Po_No"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Ref_No1"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Ref_No1"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Ref_No2"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Ref_No2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Ref_No3"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Ref_No3"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Ref_No4"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ref_No4"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Ref_No5"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Ref_No5"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'frmVRWH_DashBoard_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 705)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmVRWH_DashBoard_Print"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dash Board"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ctmConfigLocation.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlSeach.ResumeLayout(False)
        Me.pnlSeach.PerformLayout()
        Me.pnlGraph_Customer.ResumeLayout(False)
        CType(Me.C1Chart_LocationType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGraph_ProductType.ResumeLayout(False)
        CType(Me.C1Chart_ProductType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGraph_Status.ResumeLayout(False)
        CType(Me.c1Chart_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDashBoard.ResumeLayout(False)
        Me.tbpVRWarehouse.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.tbpDataReport.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.gbItemList.ResumeLayout(False)
        CType(Me.grdProductList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbReport.ResumeLayout(False)
        Me.tbpWarehouse_Activity.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
