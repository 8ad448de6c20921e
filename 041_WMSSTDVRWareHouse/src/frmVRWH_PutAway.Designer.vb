<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVRWH_PutAway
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVRWH_PutAway))
        Me.ctmConfigLocation = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiBlockWithDraw = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBlockWithDraw_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBlockWithDraw_Close = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReserv = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReserv_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReserv_Close = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmitsmiActive_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmitsmiActive_Close = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlWareHouse = New System.Windows.Forms.Panel()
        Me.cboWareHouse = New System.Windows.Forms.ComboBox()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.txtSKUID = New System.Windows.Forms.TextBox()
        Me.cboRoom = New System.Windows.Forms.ComboBox()
        Me.lblWarehouse = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.chkSku = New System.Windows.Forms.CheckBox()
        Me.btnCustomer = New System.Windows.Forms.Button()
        Me.btnSku = New System.Windows.Forms.Button()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.grbSearch = New System.Windows.Forms.GroupBox()
        Me.cboProductType = New System.Windows.Forms.ComboBox()
        Me.chkProductType = New System.Windows.Forms.CheckBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.chkShutDown = New System.Windows.Forms.CheckBox()
        Me.chkBlock = New System.Windows.Forms.CheckBox()
        Me.chkReserv = New System.Windows.Forms.CheckBox()
        Me.pnlLocation = New System.Windows.Forms.Panel()
        Me.gbSelectedBinDetail = New System.Windows.Forms.GroupBox()
        Me.txtLocation_alias = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtdepth = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtlevel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBay = New System.Windows.Forms.TextBox()
        Me.txtStore = New System.Windows.Forms.TextBox()
        Me.lblBay = New System.Windows.Forms.Label()
        Me.txtRoom = New System.Windows.Forms.TextBox()
        Me.lbRoom = New System.Windows.Forms.Label()
        Me.txtRack = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tsMenu2D = New System.Windows.Forms.ToolStrip()
        Me.tscboSelection = New System.Windows.Forms.ToolStripComboBox()
        Me.tscbo = New System.Windows.Forms.ToolStripComboBox()
        Me.ctmConfigLocation.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.grbSearch.SuspendLayout()
        Me.pnlLocation.SuspendLayout()
        Me.gbSelectedBinDetail.SuspendLayout()
        Me.tsMenu2D.SuspendLayout()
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
        'pnlWareHouse
        '
        Me.pnlWareHouse.AutoScroll = True
        Me.pnlWareHouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlWareHouse.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlWareHouse.Location = New System.Drawing.Point(0, 0)
        Me.pnlWareHouse.Name = "pnlWareHouse"
        Me.pnlWareHouse.Size = New System.Drawing.Size(599, 602)
        Me.pnlWareHouse.TabIndex = 1
        '
        'cboWareHouse
        '
        Me.cboWareHouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWareHouse.FormattingEnabled = True
        Me.cboWareHouse.Location = New System.Drawing.Point(27, 19)
        Me.cboWareHouse.Name = "cboWareHouse"
        Me.cboWareHouse.Size = New System.Drawing.Size(131, 21)
        Me.cboWareHouse.TabIndex = 1
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Enabled = False
        Me.txtCustomerID.Location = New System.Drawing.Point(221, 47)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(98, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'txtSKUID
        '
        Me.txtSKUID.Enabled = False
        Me.txtSKUID.Location = New System.Drawing.Point(221, 21)
        Me.txtSKUID.Name = "txtSKUID"
        Me.txtSKUID.Size = New System.Drawing.Size(98, 20)
        Me.txtSKUID.TabIndex = 1
        '
        'cboRoom
        '
        Me.cboRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.Location = New System.Drawing.Point(27, 43)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.Size = New System.Drawing.Size(131, 21)
        Me.cboRoom.TabIndex = 2
        '
        'lblWarehouse
        '
        Me.lblWarehouse.AutoSize = True
        Me.lblWarehouse.Location = New System.Drawing.Point(3, 22)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(25, 13)
        Me.lblWarehouse.TabIndex = 0
        Me.lblWarehouse.Text = "คลัง"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(517, 47)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(73, 36)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(3, 46)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblRoom.TabIndex = 3
        Me.lblRoom.Text = "ห้อง"
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(171, 22)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(45, 17)
        Me.chkSku.TabIndex = 5
        Me.chkSku.Text = "Sku"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'btnCustomer
        '
        Me.btnCustomer.Enabled = False
        Me.btnCustomer.Location = New System.Drawing.Point(324, 46)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(29, 20)
        Me.btnCustomer.TabIndex = 5
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'btnSku
        '
        Me.btnSku.Enabled = False
        Me.btnSku.Location = New System.Drawing.Point(324, 19)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(29, 20)
        Me.btnSku.TabIndex = 4
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(171, 49)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 7
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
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
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlLocation)
        Me.SplitContainer1.Size = New System.Drawing.Size(1014, 705)
        Me.SplitContainer1.SplitterDistance = 599
        Me.SplitContainer1.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.grbSearch)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.pnlWareHouse)
        Me.SplitContainer2.Size = New System.Drawing.Size(599, 705)
        Me.SplitContainer2.SplitterDistance = 103
        Me.SplitContainer2.TabIndex = 2
        '
        'grbSearch
        '
        Me.grbSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grbSearch.Controls.Add(Me.cboProductType)
        Me.grbSearch.Controls.Add(Me.chkProductType)
        Me.grbSearch.Controls.Add(Me.btnClear)
        Me.grbSearch.Controls.Add(Me.chkShutDown)
        Me.grbSearch.Controls.Add(Me.chkBlock)
        Me.grbSearch.Controls.Add(Me.chkReserv)
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Controls.Add(Me.txtCustomerID)
        Me.grbSearch.Controls.Add(Me.cboWareHouse)
        Me.grbSearch.Controls.Add(Me.txtSKUID)
        Me.grbSearch.Controls.Add(Me.lblWarehouse)
        Me.grbSearch.Controls.Add(Me.cboRoom)
        Me.grbSearch.Controls.Add(Me.lblRoom)
        Me.grbSearch.Controls.Add(Me.chkSku)
        Me.grbSearch.Controls.Add(Me.btnCustomer)
        Me.grbSearch.Controls.Add(Me.chkCustomer)
        Me.grbSearch.Controls.Add(Me.btnSku)
        Me.grbSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbSearch.Location = New System.Drawing.Point(0, 0)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(599, 109)
        Me.grbSearch.TabIndex = 0
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'cboProductType
        '
        Me.cboProductType.Enabled = False
        Me.cboProductType.FormattingEnabled = True
        Me.cboProductType.Location = New System.Drawing.Point(221, 75)
        Me.cboProductType.Name = "cboProductType"
        Me.cboProductType.Size = New System.Drawing.Size(132, 21)
        Me.cboProductType.TabIndex = 57
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(171, 75)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(48, 17)
        Me.chkProductType.TabIndex = 56
        Me.chkProductType.Text = "ชนิด"
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ1
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(517, 11)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(73, 34)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "ยกเลิก"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'chkShutDown
        '
        Me.chkShutDown.AutoSize = True
        Me.chkShutDown.Checked = True
        Me.chkShutDown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShutDown.Location = New System.Drawing.Point(364, 64)
        Me.chkShutDown.Name = "chkShutDown"
        Me.chkShutDown.Size = New System.Drawing.Size(137, 17)
        Me.chkShutDown.TabIndex = 55
        Me.chkShutDown.Text = "แสดงตำแหน่งปิดใช้งาน"
        Me.chkShutDown.UseVisualStyleBackColor = True
        '
        'chkBlock
        '
        Me.chkBlock.AutoSize = True
        Me.chkBlock.Checked = True
        Me.chkBlock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBlock.Location = New System.Drawing.Point(364, 41)
        Me.chkBlock.Name = "chkBlock"
        Me.chkBlock.Size = New System.Drawing.Size(137, 17)
        Me.chkBlock.TabIndex = 54
        Me.chkBlock.Text = "แสดงตำแหน่งที่ห้ามเบิก"
        Me.chkBlock.UseVisualStyleBackColor = True
        '
        'chkReserv
        '
        Me.chkReserv.AutoSize = True
        Me.chkReserv.Checked = True
        Me.chkReserv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReserv.Location = New System.Drawing.Point(364, 18)
        Me.chkReserv.Name = "chkReserv"
        Me.chkReserv.Size = New System.Drawing.Size(116, 17)
        Me.chkReserv.TabIndex = 53
        Me.chkReserv.Text = "แสดงตำแหน่งที่จอง"
        Me.chkReserv.UseVisualStyleBackColor = True
        '
        'pnlLocation
        '
        Me.pnlLocation.AutoScroll = True
        Me.pnlLocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlLocation.Controls.Add(Me.gbSelectedBinDetail)
        Me.pnlLocation.Controls.Add(Me.tsMenu2D)
        Me.pnlLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLocation.Location = New System.Drawing.Point(0, 0)
        Me.pnlLocation.Name = "pnlLocation"
        Me.pnlLocation.Size = New System.Drawing.Size(411, 705)
        Me.pnlLocation.TabIndex = 2
        '
        'gbSelectedBinDetail
        '
        Me.gbSelectedBinDetail.Controls.Add(Me.txtLocation_alias)
        Me.gbSelectedBinDetail.Controls.Add(Me.Label4)
        Me.gbSelectedBinDetail.Controls.Add(Me.txtdepth)
        Me.gbSelectedBinDetail.Controls.Add(Me.Label3)
        Me.gbSelectedBinDetail.Controls.Add(Me.txtlevel)
        Me.gbSelectedBinDetail.Controls.Add(Me.Label1)
        Me.gbSelectedBinDetail.Controls.Add(Me.txtBay)
        Me.gbSelectedBinDetail.Controls.Add(Me.txtStore)
        Me.gbSelectedBinDetail.Controls.Add(Me.lblBay)
        Me.gbSelectedBinDetail.Controls.Add(Me.txtRoom)
        Me.gbSelectedBinDetail.Controls.Add(Me.lbRoom)
        Me.gbSelectedBinDetail.Controls.Add(Me.txtRack)
        Me.gbSelectedBinDetail.Controls.Add(Me.Label7)
        Me.gbSelectedBinDetail.Controls.Add(Me.Label5)
        Me.gbSelectedBinDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbSelectedBinDetail.Location = New System.Drawing.Point(0, 567)
        Me.gbSelectedBinDetail.Name = "gbSelectedBinDetail"
        Me.gbSelectedBinDetail.Size = New System.Drawing.Size(411, 138)
        Me.gbSelectedBinDetail.TabIndex = 4
        Me.gbSelectedBinDetail.TabStop = False
        Me.gbSelectedBinDetail.Text = "รายละเอียดตำแหน่ง"
        '
        'txtLocation_alias
        '
        Me.txtLocation_alias.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLocation_alias.Location = New System.Drawing.Point(84, 99)
        Me.txtLocation_alias.Name = "txtLocation_alias"
        Me.txtLocation_alias.ReadOnly = True
        Me.txtLocation_alias.Size = New System.Drawing.Size(245, 20)
        Me.txtLocation_alias.TabIndex = 38
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(25, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "ตำแหน่ง: "
        '
        'txtdepth
        '
        Me.txtdepth.BackColor = System.Drawing.Color.AliceBlue
        Me.txtdepth.Location = New System.Drawing.Point(84, 73)
        Me.txtdepth.Name = "txtdepth"
        Me.txtdepth.ReadOnly = True
        Me.txtdepth.Size = New System.Drawing.Size(84, 20)
        Me.txtdepth.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(55, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 15)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "ลึก:"
        '
        'txtlevel
        '
        Me.txtlevel.BackColor = System.Drawing.Color.AliceBlue
        Me.txtlevel.Location = New System.Drawing.Point(245, 73)
        Me.txtlevel.Name = "txtlevel"
        Me.txtlevel.ReadOnly = True
        Me.txtlevel.Size = New System.Drawing.Size(84, 20)
        Me.txtlevel.TabIndex = 43
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(203, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 15)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "ชั้น :"
        '
        'txtBay
        '
        Me.txtBay.BackColor = System.Drawing.Color.AliceBlue
        Me.txtBay.Location = New System.Drawing.Point(245, 47)
        Me.txtBay.Name = "txtBay"
        Me.txtBay.ReadOnly = True
        Me.txtBay.Size = New System.Drawing.Size(84, 20)
        Me.txtBay.TabIndex = 36
        '
        'txtStore
        '
        Me.txtStore.BackColor = System.Drawing.Color.AliceBlue
        Me.txtStore.Location = New System.Drawing.Point(84, 20)
        Me.txtStore.Name = "txtStore"
        Me.txtStore.ReadOnly = True
        Me.txtStore.Size = New System.Drawing.Size(84, 20)
        Me.txtStore.TabIndex = 37
        '
        'lblBay
        '
        Me.lblBay.AutoSize = True
        Me.lblBay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblBay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBay.Location = New System.Drawing.Point(174, 48)
        Me.lblBay.Name = "lblBay"
        Me.lblBay.Size = New System.Drawing.Size(65, 15)
        Me.lblBay.TabIndex = 34
        Me.lblBay.Text = "แถว (Bay): "
        '
        'txtRoom
        '
        Me.txtRoom.BackColor = System.Drawing.Color.AliceBlue
        Me.txtRoom.Location = New System.Drawing.Point(245, 21)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = True
        Me.txtRoom.Size = New System.Drawing.Size(84, 20)
        Me.txtRoom.TabIndex = 38
        '
        'lbRoom
        '
        Me.lbRoom.AutoSize = True
        Me.lbRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbRoom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbRoom.Location = New System.Drawing.Point(203, 22)
        Me.lbRoom.Name = "lbRoom"
        Me.lbRoom.Size = New System.Drawing.Size(31, 15)
        Me.lbRoom.TabIndex = 40
        Me.lbRoom.Text = "ห้อง :"
        '
        'txtRack
        '
        Me.txtRack.BackColor = System.Drawing.Color.AliceBlue
        Me.txtRack.Location = New System.Drawing.Point(84, 45)
        Me.txtRack.Name = "txtRack"
        Me.txtRack.ReadOnly = True
        Me.txtRack.Size = New System.Drawing.Size(84, 20)
        Me.txtRack.TabIndex = 35
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(47, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 15)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "คลัง :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(40, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 15)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Rack:"
        '
        'tsMenu2D
        '
        Me.tsMenu2D.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscboSelection, Me.tscbo})
        Me.tsMenu2D.Location = New System.Drawing.Point(0, 0)
        Me.tsMenu2D.Name = "tsMenu2D"
        Me.tsMenu2D.Size = New System.Drawing.Size(411, 25)
        Me.tsMenu2D.TabIndex = 1
        Me.tsMenu2D.Text = "ToolStrip1"
        '
        'tscboSelection
        '
        Me.tscboSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboSelection.DropDownWidth = 50
        Me.tscboSelection.Name = "tscboSelection"
        Me.tscboSelection.Size = New System.Drawing.Size(100, 25)
        '
        'tscbo
        '
        Me.tscbo.Name = "tscbo"
        Me.tscbo.Size = New System.Drawing.Size(75, 25)
        '
        'frmVRWH_PutAway
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 705)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmVRWH_PutAway"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คลังสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ctmConfigLocation.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.pnlLocation.ResumeLayout(False)
        Me.pnlLocation.PerformLayout()
        Me.gbSelectedBinDetail.ResumeLayout(False)
        Me.gbSelectedBinDetail.PerformLayout()
        Me.tsMenu2D.ResumeLayout(False)
        Me.tsMenu2D.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents pnlWareHouse As System.Windows.Forms.Panel
    Public WithEvents ctmConfigLocation As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmiActive As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiBlockWithDraw As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiReserv As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmitsmiActive_Close As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmitsmiActive_Open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiBlockWithDraw_Close As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiBlockWithDraw_Open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiReserv_Close As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmiReserv_Open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Public WithEvents btnCustomer As System.Windows.Forms.Button
    Public WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Public WithEvents chkSku As System.Windows.Forms.CheckBox
    Public WithEvents btnSku As System.Windows.Forms.Button
    Public WithEvents txtSKUID As System.Windows.Forms.TextBox
    Public WithEvents lblRoom As System.Windows.Forms.Label
    Public WithEvents cboRoom As System.Windows.Forms.ComboBox
    Public WithEvents cboWareHouse As System.Windows.Forms.ComboBox
    Public WithEvents lblWarehouse As System.Windows.Forms.Label
    Public WithEvents btnSearch As System.Windows.Forms.Button
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents grbSearch As System.Windows.Forms.GroupBox
    Public WithEvents chkShutDown As System.Windows.Forms.CheckBox
    Public WithEvents chkBlock As System.Windows.Forms.CheckBox
    Public WithEvents chkReserv As System.Windows.Forms.CheckBox
    Public WithEvents pnlLocation As System.Windows.Forms.Panel
    Public WithEvents tsMenu2D As System.Windows.Forms.ToolStrip
    Public WithEvents tscboSelection As System.Windows.Forms.ToolStripComboBox
    Public WithEvents tscbo As System.Windows.Forms.ToolStripComboBox
    Public WithEvents gbSelectedBinDetail As System.Windows.Forms.GroupBox
    Public WithEvents txtLocation_alias As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtdepth As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtlevel As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtBay As System.Windows.Forms.TextBox
    Public WithEvents txtStore As System.Windows.Forms.TextBox
    Public WithEvents lblBay As System.Windows.Forms.Label
    Public WithEvents txtRoom As System.Windows.Forms.TextBox
    Public WithEvents lbRoom As System.Windows.Forms.Label
    Public WithEvents txtRack As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents btnClear As System.Windows.Forms.Button
    Public WithEvents chkProductType As System.Windows.Forms.CheckBox
    Public WithEvents cboProductType As System.Windows.Forms.ComboBox

End Class
