Partial Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetail_Layout))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim tsbtn3D As System.Windows.Forms.ToolStripButton
        Dim tstxt2D As System.Windows.Forms.ToolStripButton
        Dim tstxt3DSplit As System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.gbSelectedBinDetail = New System.Windows.Forms.GroupBox
        Me.txtLocation_alias = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtdepth = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtlevel = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBay = New System.Windows.Forms.TextBox
        Me.txtStore = New System.Windows.Forms.TextBox
        Me.lblBay = New System.Windows.Forms.Label
        Me.txtRoom = New System.Windows.Forms.TextBox
        Me.lbRoom = New System.Windows.Forms.Label
        Me.txtRack = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpDetail = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtConsigneeName_th = New System.Windows.Forms.TextBox
        Me.lblItemDefinition = New System.Windows.Forms.Label
        Me.txtDecleration = New System.Windows.Forms.TextBox
        Me.lblDecleration = New System.Windows.Forms.Label
        Me.txtSkuId = New System.Windows.Forms.TextBox
        Me.txtLotBath = New System.Windows.Forms.TextBox
        Me.lblSkuId = New System.Windows.Forms.Label
        Me.txtproductName = New System.Windows.Forms.TextBox
        Me.lblproductName = New System.Windows.Forms.Label
        Me.lblLotBatch = New System.Windows.Forms.Label
        Me.PicSku = New System.Windows.Forms.PictureBox
        Me.dgwDetailItem = New System.Windows.Forms.DataGridView
        Me.sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Decleration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Invoice_In = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ConsigneeName_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemStatus_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Package_sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty_Recieve_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Recive_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Image_Path = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpSetting = New System.Windows.Forms.TabPage
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.btnTest = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.gbAll = New System.Windows.Forms.GroupBox
        Me.btnOkSetting = New System.Windows.Forms.Button
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.chbStatus = New System.Windows.Forms.CheckBox
        Me.txtMax_Volume = New System.Windows.Forms.TextBox
        Me.txtMax_Weight = New System.Windows.Forms.TextBox
        Me.txtMax_Qty = New System.Windows.Forms.TextBox
        Me.cboZone = New System.Windows.Forms.ComboBox
        Me.cboLocationType = New System.Windows.Forms.ComboBox
        Me.chbZone = New System.Windows.Forms.CheckBox
        Me.chbMax_Volume = New System.Windows.Forms.CheckBox
        Me.chbLocationType = New System.Windows.Forms.CheckBox
        Me.chbMax_Weight = New System.Windows.Forms.CheckBox
        Me.chbMax_Qty = New System.Windows.Forms.CheckBox
        Me.grdLocationType = New System.Windows.Forms.DataGridView
        Me.col_LocationType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Zone = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Action_Id = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_LocationIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_WareHouse = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Room = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Lock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Row = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Level = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Depth = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MaxQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MaxWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MaxVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Current_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Score = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
        Me.tsMenu2D = New System.Windows.Forms.ToolStrip
        Me.tscboSelection = New System.Windows.Forms.ToolStripComboBox
        Me.tscbo = New System.Windows.Forms.ToolStripComboBox
        Me.tsbtndetail = New System.Windows.Forms.ToolStripButton
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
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
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        tsbtn3D = New System.Windows.Forms.ToolStripButton
        tstxt2D = New System.Windows.Forms.ToolStripButton
        tstxt3DSplit = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.gbSelectedBinDetail.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDetail.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PicSku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgwDetailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSetting.SuspendLayout()
        Me.gbAll.SuspendLayout()
        CType(Me.grdLocationType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsMenu2D.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbtn3D
        '
        tsbtn3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tsbtn3D.Image = My.Resources.Resources._100_roll
        resources.ApplyResources(tsbtn3D, "tsbtn3D")
        tsbtn3D.Name = "tsbtn3D"
        AddHandler tsbtn3D.Click, AddressOf Me.tsbtnOverall_Click
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbSelectedBinDetail)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ShapeContainer1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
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
        resources.ApplyResources(Me.gbSelectedBinDetail, "gbSelectedBinDetail")
        Me.gbSelectedBinDetail.Name = "gbSelectedBinDetail"
        Me.gbSelectedBinDetail.TabStop = False
        '
        'txtLocation_alias
        '
        Me.txtLocation_alias.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtLocation_alias, "txtLocation_alias")
        Me.txtLocation_alias.Name = "txtLocation_alias"
        Me.txtLocation_alias.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtdepth
        '
        Me.txtdepth.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtdepth, "txtdepth")
        Me.txtdepth.Name = "txtdepth"
        Me.txtdepth.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtlevel
        '
        Me.txtlevel.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtlevel, "txtlevel")
        Me.txtlevel.Name = "txtlevel"
        Me.txtlevel.ReadOnly = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtBay
        '
        Me.txtBay.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtBay, "txtBay")
        Me.txtBay.Name = "txtBay"
        Me.txtBay.ReadOnly = True
        '
        'txtStore
        '
        Me.txtStore.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtStore, "txtStore")
        Me.txtStore.Name = "txtStore"
        Me.txtStore.ReadOnly = True
        '
        'lblBay
        '
        resources.ApplyResources(Me.lblBay, "lblBay")
        Me.lblBay.Name = "lblBay"
        '
        'txtRoom
        '
        Me.txtRoom.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtRoom, "txtRoom")
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = True
        '
        'lbRoom
        '
        resources.ApplyResources(Me.lbRoom, "lbRoom")
        Me.lbRoom.Name = "lbRoom"
        '
        'txtRack
        '
        Me.txtRack.BackColor = System.Drawing.Color.AliceBlue
        resources.ApplyResources(Me.txtRack, "txtRack")
        Me.txtRack.Name = "txtRack"
        Me.txtRack.ReadOnly = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDetail)
        Me.TabControl1.Controls.Add(Me.tpSetting)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'tpDetail
        '
        Me.tpDetail.BackColor = System.Drawing.Color.White
        Me.tpDetail.Controls.Add(Me.GroupBox1)
        Me.tpDetail.Controls.Add(Me.PicSku)
        Me.tpDetail.Controls.Add(Me.dgwDetailItem)
        resources.ApplyResources(Me.tpDetail, "tpDetail")
        Me.tpDetail.Name = "tpDetail"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtConsigneeName_th)
        Me.GroupBox1.Controls.Add(Me.lblItemDefinition)
        Me.GroupBox1.Controls.Add(Me.txtDecleration)
        Me.GroupBox1.Controls.Add(Me.lblDecleration)
        Me.GroupBox1.Controls.Add(Me.txtSkuId)
        Me.GroupBox1.Controls.Add(Me.txtLotBath)
        Me.GroupBox1.Controls.Add(Me.lblSkuId)
        Me.GroupBox1.Controls.Add(Me.txtproductName)
        Me.GroupBox1.Controls.Add(Me.lblproductName)
        Me.GroupBox1.Controls.Add(Me.lblLotBatch)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtConsigneeName_th
        '
        Me.txtConsigneeName_th.AcceptsReturn = True
        resources.ApplyResources(Me.txtConsigneeName_th, "txtConsigneeName_th")
        Me.txtConsigneeName_th.Name = "txtConsigneeName_th"
        Me.txtConsigneeName_th.ReadOnly = True
        '
        'lblItemDefinition
        '
        resources.ApplyResources(Me.lblItemDefinition, "lblItemDefinition")
        Me.lblItemDefinition.Name = "lblItemDefinition"
        '
        'txtDecleration
        '
        resources.ApplyResources(Me.txtDecleration, "txtDecleration")
        Me.txtDecleration.Name = "txtDecleration"
        Me.txtDecleration.ReadOnly = True
        '
        'lblDecleration
        '
        resources.ApplyResources(Me.lblDecleration, "lblDecleration")
        Me.lblDecleration.Name = "lblDecleration"
        '
        'txtSkuId
        '
        resources.ApplyResources(Me.txtSkuId, "txtSkuId")
        Me.txtSkuId.Name = "txtSkuId"
        Me.txtSkuId.ReadOnly = True
        '
        'txtLotBath
        '
        resources.ApplyResources(Me.txtLotBath, "txtLotBath")
        Me.txtLotBath.Name = "txtLotBath"
        Me.txtLotBath.ReadOnly = True
        '
        'lblSkuId
        '
        resources.ApplyResources(Me.lblSkuId, "lblSkuId")
        Me.lblSkuId.Name = "lblSkuId"
        '
        'txtproductName
        '
        resources.ApplyResources(Me.txtproductName, "txtproductName")
        Me.txtproductName.Name = "txtproductName"
        Me.txtproductName.ReadOnly = True
        '
        'lblproductName
        '
        resources.ApplyResources(Me.lblproductName, "lblproductName")
        Me.lblproductName.Name = "lblproductName"
        '
        'lblLotBatch
        '
        resources.ApplyResources(Me.lblLotBatch, "lblLotBatch")
        Me.lblLotBatch.Name = "lblLotBatch"
        '
        'PicSku
        '
        resources.ApplyResources(Me.PicSku, "PicSku")
        Me.PicSku.BackColor = System.Drawing.Color.Gainsboro
        Me.PicSku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicSku.Name = "PicSku"
        Me.PicSku.TabStop = False
        '
        'dgwDetailItem
        '
        Me.dgwDetailItem.AllowUserToAddRows = False
        Me.dgwDetailItem.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.dgwDetailItem, "dgwDetailItem")
        Me.dgwDetailItem.BackgroundColor = System.Drawing.Color.White
        Me.dgwDetailItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgwDetailItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.sku_Id, Me.Product_Name_th, Me.PLot, Me.col_Decleration, Me.col_Invoice_In, Me.col_ConsigneeName_th, Me.ItemStatus_Des, Me.Qty_Bal, Me.Package_sku, Me.Volume_Bal, Me.Weight_Bal, Me.Customer_Name, Me.Qty_Recieve_Package, Me.Recive_Package, Me.Image_Path})
        Me.dgwDetailItem.Name = "dgwDetailItem"
        Me.dgwDetailItem.ReadOnly = True
        '
        'sku_Id
        '
        Me.sku_Id.DataPropertyName = "Sku_Id"
        resources.ApplyResources(Me.sku_Id, "sku_Id")
        Me.sku_Id.Name = "sku_Id"
        Me.sku_Id.ReadOnly = True
        '
        'Product_Name_th
        '
        Me.Product_Name_th.DataPropertyName = "Product_Name_th"
        Me.Product_Name_th.FillWeight = 130.0!
        resources.ApplyResources(Me.Product_Name_th, "Product_Name_th")
        Me.Product_Name_th.Name = "Product_Name_th"
        Me.Product_Name_th.ReadOnly = True
        '
        'PLot
        '
        Me.PLot.DataPropertyName = "PLot"
        resources.ApplyResources(Me.PLot, "PLot")
        Me.PLot.Name = "PLot"
        Me.PLot.ReadOnly = True
        '
        'col_Decleration
        '
        Me.col_Decleration.DataPropertyName = "Declaration_No"
        resources.ApplyResources(Me.col_Decleration, "col_Decleration")
        Me.col_Decleration.Name = "col_Decleration"
        Me.col_Decleration.ReadOnly = True
        '
        'col_Invoice_In
        '
        Me.col_Invoice_In.DataPropertyName = "Invoice_No"
        resources.ApplyResources(Me.col_Invoice_In, "col_Invoice_In")
        Me.col_Invoice_In.Name = "col_Invoice_In"
        Me.col_Invoice_In.ReadOnly = True
        '
        'col_ConsigneeName_th
        '
        Me.col_ConsigneeName_th.DataPropertyName = "ConsigneeName_th"
        resources.ApplyResources(Me.col_ConsigneeName_th, "col_ConsigneeName_th")
        Me.col_ConsigneeName_th.Name = "col_ConsigneeName_th"
        Me.col_ConsigneeName_th.ReadOnly = True
        '
        'ItemStatus_Des
        '
        Me.ItemStatus_Des.DataPropertyName = "ItemStatus_Des"
        Me.ItemStatus_Des.FillWeight = 90.0!
        resources.ApplyResources(Me.ItemStatus_Des, "ItemStatus_Des")
        Me.ItemStatus_Des.Name = "ItemStatus_Des"
        Me.ItemStatus_Des.ReadOnly = True
        '
        'Qty_Bal
        '
        Me.Qty_Bal.DataPropertyName = "Qty_Bal"
        Me.Qty_Bal.FillWeight = 90.0!
        resources.ApplyResources(Me.Qty_Bal, "Qty_Bal")
        Me.Qty_Bal.Name = "Qty_Bal"
        Me.Qty_Bal.ReadOnly = True
        '
        'Package_sku
        '
        Me.Package_sku.DataPropertyName = "Package_sku"
        resources.ApplyResources(Me.Package_sku, "Package_sku")
        Me.Package_sku.Name = "Package_sku"
        Me.Package_sku.ReadOnly = True
        '
        'Volume_Bal
        '
        Me.Volume_Bal.DataPropertyName = "Volume_Bal"
        resources.ApplyResources(Me.Volume_Bal, "Volume_Bal")
        Me.Volume_Bal.Name = "Volume_Bal"
        Me.Volume_Bal.ReadOnly = True
        '
        'Weight_Bal
        '
        Me.Weight_Bal.DataPropertyName = "Weight_Bal"
        resources.ApplyResources(Me.Weight_Bal, "Weight_Bal")
        Me.Weight_Bal.Name = "Weight_Bal"
        Me.Weight_Bal.ReadOnly = True
        '
        'Customer_Name
        '
        Me.Customer_Name.DataPropertyName = "Customer_Name"
        Me.Customer_Name.FillWeight = 140.0!
        resources.ApplyResources(Me.Customer_Name, "Customer_Name")
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.ReadOnly = True
        '
        'Qty_Recieve_Package
        '
        Me.Qty_Recieve_Package.DataPropertyName = "Qty_Recieve_Package"
        resources.ApplyResources(Me.Qty_Recieve_Package, "Qty_Recieve_Package")
        Me.Qty_Recieve_Package.Name = "Qty_Recieve_Package"
        Me.Qty_Recieve_Package.ReadOnly = True
        '
        'Recive_Package
        '
        Me.Recive_Package.DataPropertyName = "Recive_Package"
        resources.ApplyResources(Me.Recive_Package, "Recive_Package")
        Me.Recive_Package.Name = "Recive_Package"
        Me.Recive_Package.ReadOnly = True
        '
        'Image_Path
        '
        Me.Image_Path.DataPropertyName = "Image_Path"
        resources.ApplyResources(Me.Image_Path, "Image_Path")
        Me.Image_Path.Name = "Image_Path"
        Me.Image_Path.ReadOnly = True
        '
        'tpSetting
        '
        Me.tpSetting.Controls.Add(Me.TextBox5)
        Me.tpSetting.Controls.Add(Me.TextBox4)
        Me.tpSetting.Controls.Add(Me.TextBox3)
        Me.tpSetting.Controls.Add(Me.btnTest)
        Me.tpSetting.Controls.Add(Me.TextBox2)
        Me.tpSetting.Controls.Add(Me.TextBox1)
        Me.tpSetting.Controls.Add(Me.gbAll)
        Me.tpSetting.Controls.Add(Me.grdLocationType)
        Me.tpSetting.Controls.Add(Me.btnSave)
        resources.ApplyResources(Me.tpSetting, "tpSetting")
        Me.tpSetting.Name = "tpSetting"
        Me.tpSetting.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'TextBox4
        '
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        '
        'btnTest
        '
        resources.ApplyResources(Me.btnTest, "btnTest")
        Me.btnTest.Name = "btnTest"
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'gbAll
        '
        Me.gbAll.Controls.Add(Me.btnOkSetting)
        Me.gbAll.Controls.Add(Me.cboStatus)
        Me.gbAll.Controls.Add(Me.chbStatus)
        Me.gbAll.Controls.Add(Me.txtMax_Volume)
        Me.gbAll.Controls.Add(Me.txtMax_Weight)
        Me.gbAll.Controls.Add(Me.txtMax_Qty)
        Me.gbAll.Controls.Add(Me.cboZone)
        Me.gbAll.Controls.Add(Me.cboLocationType)
        Me.gbAll.Controls.Add(Me.chbZone)
        Me.gbAll.Controls.Add(Me.chbMax_Volume)
        Me.gbAll.Controls.Add(Me.chbLocationType)
        Me.gbAll.Controls.Add(Me.chbMax_Weight)
        Me.gbAll.Controls.Add(Me.chbMax_Qty)
        resources.ApplyResources(Me.gbAll, "gbAll")
        Me.gbAll.Name = "gbAll"
        Me.gbAll.TabStop = False
        '
        'btnOkSetting
        '
        resources.ApplyResources(Me.btnOkSetting, "btnOkSetting")
        Me.btnOkSetting.Name = "btnOkSetting"
        Me.btnOkSetting.UseVisualStyleBackColor = True
        '
        'cboStatus
        '
        Me.cboStatus.FormattingEnabled = True
        resources.ApplyResources(Me.cboStatus, "cboStatus")
        Me.cboStatus.Name = "cboStatus"
        '
        'chbStatus
        '
        resources.ApplyResources(Me.chbStatus, "chbStatus")
        Me.chbStatus.Name = "chbStatus"
        Me.chbStatus.UseVisualStyleBackColor = True
        '
        'txtMax_Volume
        '
        resources.ApplyResources(Me.txtMax_Volume, "txtMax_Volume")
        Me.txtMax_Volume.Name = "txtMax_Volume"
        '
        'txtMax_Weight
        '
        resources.ApplyResources(Me.txtMax_Weight, "txtMax_Weight")
        Me.txtMax_Weight.Name = "txtMax_Weight"
        '
        'txtMax_Qty
        '
        resources.ApplyResources(Me.txtMax_Qty, "txtMax_Qty")
        Me.txtMax_Qty.Name = "txtMax_Qty"
        '
        'cboZone
        '
        Me.cboZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone.FormattingEnabled = True
        resources.ApplyResources(Me.cboZone, "cboZone")
        Me.cboZone.Name = "cboZone"
        '
        'cboLocationType
        '
        Me.cboLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocationType.FormattingEnabled = True
        resources.ApplyResources(Me.cboLocationType, "cboLocationType")
        Me.cboLocationType.Name = "cboLocationType"
        '
        'chbZone
        '
        resources.ApplyResources(Me.chbZone, "chbZone")
        Me.chbZone.Name = "chbZone"
        Me.chbZone.UseVisualStyleBackColor = True
        '
        'chbMax_Volume
        '
        resources.ApplyResources(Me.chbMax_Volume, "chbMax_Volume")
        Me.chbMax_Volume.Name = "chbMax_Volume"
        Me.chbMax_Volume.UseVisualStyleBackColor = True
        '
        'chbLocationType
        '
        resources.ApplyResources(Me.chbLocationType, "chbLocationType")
        Me.chbLocationType.Name = "chbLocationType"
        Me.chbLocationType.UseVisualStyleBackColor = True
        '
        'chbMax_Weight
        '
        resources.ApplyResources(Me.chbMax_Weight, "chbMax_Weight")
        Me.chbMax_Weight.Name = "chbMax_Weight"
        Me.chbMax_Weight.UseVisualStyleBackColor = True
        '
        'chbMax_Qty
        '
        resources.ApplyResources(Me.chbMax_Qty, "chbMax_Qty")
        Me.chbMax_Qty.Name = "chbMax_Qty"
        Me.chbMax_Qty.UseVisualStyleBackColor = True
        '
        'grdLocationType
        '
        Me.grdLocationType.AllowUserToAddRows = False
        Me.grdLocationType.AllowUserToDeleteRows = False
        Me.grdLocationType.AllowUserToResizeRows = False
        Me.grdLocationType.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLocationType.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLocationType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocationType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_LocationType, Me.col_Zone, Me.col_Action_Id, Me.col_LocationIndex, Me.col_WareHouse, Me.col_Room, Me.col_Lock, Me.col_Row, Me.col_Level, Me.col_Depth, Me.col_Alias, Me.col_MaxQty, Me.col_MaxWeight, Me.col_MaxVolume, Me.Col_Pallet, Me.col_Current_Qty, Me.col_Score, Me.status})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdLocationType.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdLocationType.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        resources.ApplyResources(Me.grdLocationType, "grdLocationType")
        Me.grdLocationType.Name = "grdLocationType"
        Me.grdLocationType.RowHeadersVisible = False
        Me.grdLocationType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'col_LocationType
        '
        Me.col_LocationType.DataPropertyName = "locationType_index"
        resources.ApplyResources(Me.col_LocationType, "col_LocationType")
        Me.col_LocationType.Name = "col_LocationType"
        '
        'col_Zone
        '
        Me.col_Zone.DataPropertyName = "zone_Index"
        resources.ApplyResources(Me.col_Zone, "col_Zone")
        Me.col_Zone.Name = "col_Zone"
        '
        'col_Action_Id
        '
        Me.col_Action_Id.DataPropertyName = "Action_Id"
        resources.ApplyResources(Me.col_Action_Id, "col_Action_Id")
        Me.col_Action_Id.Name = "col_Action_Id"
        Me.col_Action_Id.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Action_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_LocationIndex
        '
        Me.col_LocationIndex.DataPropertyName = "Location_Index"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.col_LocationIndex.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.col_LocationIndex, "col_LocationIndex")
        Me.col_LocationIndex.Name = "col_LocationIndex"
        '
        'col_WareHouse
        '
        Me.col_WareHouse.DataPropertyName = "Warehouse_Name"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.col_WareHouse.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.col_WareHouse, "col_WareHouse")
        Me.col_WareHouse.Name = "col_WareHouse"
        '
        'col_Room
        '
        Me.col_Room.DataPropertyName = "Room_Name"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Room.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.col_Room, "col_Room")
        Me.col_Room.Name = "col_Room"
        '
        'col_Lock
        '
        Me.col_Lock.DataPropertyName = "lock"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Lock.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.col_Lock, "col_Lock")
        Me.col_Lock.Name = "col_Lock"
        '
        'col_Row
        '
        Me.col_Row.DataPropertyName = "Row"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Row.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.col_Row, "col_Row")
        Me.col_Row.Name = "col_Row"
        Me.col_Row.ReadOnly = True
        '
        'col_Level
        '
        Me.col_Level.DataPropertyName = "Level"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Level.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.col_Level, "col_Level")
        Me.col_Level.Name = "col_Level"
        Me.col_Level.ReadOnly = True
        '
        'col_Depth
        '
        Me.col_Depth.DataPropertyName = "Depth"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.col_Depth.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.col_Depth, "col_Depth")
        Me.col_Depth.Name = "col_Depth"
        Me.col_Depth.ReadOnly = True
        '
        'col_Alias
        '
        Me.col_Alias.DataPropertyName = "location_alias"
        resources.ApplyResources(Me.col_Alias, "col_Alias")
        Me.col_Alias.MaxInputLength = 50
        Me.col_Alias.Name = "col_Alias"
        '
        'col_MaxQty
        '
        Me.col_MaxQty.DataPropertyName = "max_qty"
        resources.ApplyResources(Me.col_MaxQty, "col_MaxQty")
        Me.col_MaxQty.Name = "col_MaxQty"
        '
        'col_MaxWeight
        '
        Me.col_MaxWeight.DataPropertyName = "max_weight"
        resources.ApplyResources(Me.col_MaxWeight, "col_MaxWeight")
        Me.col_MaxWeight.Name = "col_MaxWeight"
        '
        'col_MaxVolume
        '
        Me.col_MaxVolume.DataPropertyName = "max_volume"
        resources.ApplyResources(Me.col_MaxVolume, "col_MaxVolume")
        Me.col_MaxVolume.Name = "col_MaxVolume"
        '
        'Col_Pallet
        '
        Me.Col_Pallet.DataPropertyName = "Max_Pallet"
        resources.ApplyResources(Me.Col_Pallet, "Col_Pallet")
        Me.Col_Pallet.Name = "Col_Pallet"
        '
        'col_Current_Qty
        '
        Me.col_Current_Qty.DataPropertyName = "Current_Qty"
        resources.ApplyResources(Me.col_Current_Qty, "col_Current_Qty")
        Me.col_Current_Qty.Name = "col_Current_Qty"
        '
        'col_Score
        '
        Me.col_Score.DataPropertyName = "Score"
        resources.ApplyResources(Me.col_Score, "col_Score")
        Me.col_Score.Name = "col_Score"
        '
        'status
        '
        Me.status.DataPropertyName = "Action_Id"
        resources.ApplyResources(Me.status, "status")
        Me.status.Name = "status"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'tstxt2D
        '
        tstxt2D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tstxt2D.Image = My.Resources.Resources._2d_found
        resources.ApplyResources(tstxt2D, "tstxt2D")
        tstxt2D.Name = "tstxt2D"
        AddHandler tstxt2D.Click, AddressOf Me.tstxt2D_Click
        '
        'tstxt3DSplit
        '
        tstxt3DSplit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tstxt3DSplit.Image = My.Resources.Resources._25_roll
        resources.ApplyResources(tstxt3DSplit, "tstxt3DSplit")
        tstxt3DSplit.Name = "tstxt3DSplit"
        AddHandler tstxt3DSplit.Click, AddressOf Me.tstxt3DSplit_Click
        '
        'tsMenu2D
        '
        Me.tsMenu2D.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscboSelection, Me.tscbo, tsbtn3D, tstxt3DSplit, tstxt2D, Me.tsbtndetail})
        resources.ApplyResources(Me.tsMenu2D, "tsMenu2D")
        Me.tsMenu2D.Name = "tsMenu2D"
        '
        'tscboSelection
        '
        Me.tscboSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscboSelection.DropDownWidth = 50
        Me.tscboSelection.Name = "tscboSelection"
        resources.ApplyResources(Me.tscboSelection, "tscboSelection")
        '
        'tscbo
        '
        Me.tscbo.Name = "tscbo"
        resources.ApplyResources(Me.tscbo, "tscbo")
        '
        'tsbtndetail
        '
        Me.tsbtndetail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbtndetail, "tsbtndetail")
        Me.tsbtndetail.Name = "tsbtndetail"
        '
        'RectangleShape1
        '
        resources.ApplyResources(Me.RectangleShape1, "RectangleShape1")
        Me.RectangleShape1.Name = ""
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Location_Index"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Warehouse_Name"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn2.FillWeight = 130.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Room_Name"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "lock"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn4.FillWeight = 90.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Row"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn5.FillWeight = 90.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Level"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Depth"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn7.FillWeight = 90.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "location_alias"
        Me.DataGridViewTextBoxColumn8.FillWeight = 90.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "max_qty"
        Me.DataGridViewTextBoxColumn9.FillWeight = 140.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "max_weight"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "max_volume"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Image_Path"
        Me.DataGridViewTextBoxColumn12.FillWeight = 140.0!
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Location_Index"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Warehouse_Name"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Room_Name"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "lock"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle20
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Row"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle21
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Level"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Depth"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle23
        resources.ApplyResources(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19")
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "location_alias"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.DataGridViewTextBoxColumn20, "DataGridViewTextBoxColumn20")
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "max_qty"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle25
        resources.ApplyResources(Me.DataGridViewTextBoxColumn21, "DataGridViewTextBoxColumn21")
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "max_weight"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle26
        resources.ApplyResources(Me.DataGridViewTextBoxColumn22, "DataGridViewTextBoxColumn22")
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "max_volume"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn23, "DataGridViewTextBoxColumn23")
        Me.DataGridViewTextBoxColumn23.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Status_th"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn24, "DataGridViewTextBoxColumn24")
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Action_Id"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn25, "DataGridViewTextBoxColumn25")
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "max_volume"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn26, "DataGridViewTextBoxColumn26")
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Max_Pallet"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn27, "DataGridViewTextBoxColumn27")
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Current_Qty"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn28, "DataGridViewTextBoxColumn28")
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Score"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn29, "DataGridViewTextBoxColumn29")
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Action_Id"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn30, "DataGridViewTextBoxColumn30")
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'frmDetail_Layout
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.tsMenu2D)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmDetail_Layout"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.gbSelectedBinDetail.ResumeLayout(False)
        Me.gbSelectedBinDetail.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpDetail.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PicSku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgwDetailItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSetting.ResumeLayout(False)
        Me.tpSetting.PerformLayout()
        Me.gbAll.ResumeLayout(False)
        Me.gbAll.PerformLayout()
        CType(Me.grdLocationType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsMenu2D.ResumeLayout(False)
        Me.tsMenu2D.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
