<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBomItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBomItem))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lblSum_Rate = New System.Windows.Forms.Label()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.grdItem = New System.Windows.Forms.DataGridView()
        Me.ColDetailNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_SKU_Popup = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnit = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColStatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboUnit = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SearchProduct = New System.Windows.Forms.Button()
        Me.txtSKU_Name = New System.Windows.Forms.TextBox()
        Me.txtSku_Id = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtVolumeZ = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtVolumeY = New System.Windows.Forms.TextBox()
        Me.txtVolumeX = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtVolume = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancelBom = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.PanelOrderItemButton.SuspendLayout()
        CType(Me.grdItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 451)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "บันทึก   "
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(702, 451)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 38)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "ยกเลิก "
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelOrderItemButton)
        Me.GroupBox2.Controls.Add(Me.grdItem)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 119)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(787, 326)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการส่วนประกอบ"
        '
        'PanelOrderItemButton
        '
        Me.PanelOrderItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelOrderItemButton.Controls.Add(Me.btnDelete)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSum_Rate)
        Me.PanelOrderItemButton.Controls.Add(Me.txtRate)
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Location = New System.Drawing.Point(3, 279)
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Me.PanelOrderItemButton.Size = New System.Drawing.Size(781, 44)
        Me.PanelOrderItemButton.TabIndex = 1
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(6, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "ลบรายการ "
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'lblSum_Rate
        '
        Me.lblSum_Rate.AutoSize = True
        Me.lblSum_Rate.Location = New System.Drawing.Point(832, 6)
        Me.lblSum_Rate.Name = "lblSum_Rate"
        Me.lblSum_Rate.Size = New System.Drawing.Size(30, 13)
        Me.lblSum_Rate.TabIndex = 74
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
        Me.txtRate.TabIndex = 67
        Me.txtRate.Text = "0.00"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grdItem
        '
        Me.grdItem.AllowUserToDeleteRows = False
        Me.grdItem.AllowUserToResizeRows = False
        Me.grdItem.BackgroundColor = System.Drawing.Color.White
        Me.grdItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDetailNo, Me.ColSKU_Id, Me.btn_SKU_Popup, Me.ColProductName, Me.ColUnit, Me.ColStatus, Me.ColQty, Me.ColComment, Me.ColIndex, Me.ColSku_Package, Me.ColSku_Index})
        Me.grdItem.Location = New System.Drawing.Point(7, 19)
        Me.grdItem.Name = "grdItem"
        Me.grdItem.RowHeadersVisible = False
        Me.grdItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdItem.Size = New System.Drawing.Size(772, 254)
        Me.grdItem.TabIndex = 0
        '
        'ColDetailNo
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ColDetailNo.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColDetailNo.Frozen = True
        Me.ColDetailNo.HeaderText = "รายการที่"
        Me.ColDetailNo.Name = "ColDetailNo"
        Me.ColDetailNo.ReadOnly = True
        Me.ColDetailNo.Width = 80
        '
        'ColSKU_Id
        '
        Me.ColSKU_Id.Frozen = True
        Me.ColSKU_Id.HeaderText = "รหัสสินค้า"
        Me.ColSKU_Id.Name = "ColSKU_Id"
        '
        'btn_SKU_Popup
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "..."
        Me.btn_SKU_Popup.DefaultCellStyle = DataGridViewCellStyle2
        Me.btn_SKU_Popup.Frozen = True
        Me.btn_SKU_Popup.HeaderText = ""
        Me.btn_SKU_Popup.Name = "btn_SKU_Popup"
        Me.btn_SKU_Popup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btn_SKU_Popup.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.btn_SKU_Popup.Width = 25
        '
        'ColProductName
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ColProductName.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColProductName.Frozen = True
        Me.ColProductName.HeaderText = "รายการวัตถุดิบ"
        Me.ColProductName.Name = "ColProductName"
        Me.ColProductName.ReadOnly = True
        Me.ColProductName.Width = 150
        '
        'ColUnit
        '
        Me.ColUnit.Frozen = True
        Me.ColUnit.HeaderText = "หน่วย"
        Me.ColUnit.Name = "ColUnit"
        Me.ColUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColUnit.Width = 70
        '
        'ColStatus
        '
        Me.ColStatus.Frozen = True
        Me.ColStatus.HeaderText = "สถานะ"
        Me.ColStatus.Name = "ColStatus"
        Me.ColStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ColQty
        '
        DataGridViewCellStyle4.NullValue = "0"
        Me.ColQty.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColQty.Frozen = True
        Me.ColQty.HeaderText = "จำนวน"
        Me.ColQty.Name = "ColQty"
        '
        'ColComment
        '
        Me.ColComment.Frozen = True
        Me.ColComment.HeaderText = "หมายเหตุ"
        Me.ColComment.Name = "ColComment"
        Me.ColComment.Width = 300
        '
        'ColIndex
        '
        Me.ColIndex.Frozen = True
        Me.ColIndex.HeaderText = "ColIndex"
        Me.ColIndex.Name = "ColIndex"
        '
        'ColSku_Package
        '
        Me.ColSku_Package.Frozen = True
        Me.ColSku_Package.HeaderText = "Sku_Package"
        Me.ColSku_Package.Name = "ColSku_Package"
        Me.ColSku_Package.Visible = False
        '
        'ColSku_Index
        '
        Me.ColSku_Index.HeaderText = "Sku_Index"
        Me.ColSku_Index.Name = "ColSku_Index"
        Me.ColSku_Index.Visible = False
        '
        'cboUnit
        '
        Me.cboUnit.BackColor = System.Drawing.Color.White
        Me.cboUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnit.FormattingEnabled = True
        Me.cboUnit.Location = New System.Drawing.Point(69, 43)
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.Size = New System.Drawing.Size(95, 21)
        Me.cboUnit.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 233
        Me.Label7.Text = "หน่วย"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SearchProduct
        '
        Me.SearchProduct.Location = New System.Drawing.Point(152, 17)
        Me.SearchProduct.Name = "SearchProduct"
        Me.SearchProduct.Size = New System.Drawing.Size(24, 23)
        Me.SearchProduct.TabIndex = 1
        Me.SearchProduct.Text = "..."
        Me.SearchProduct.UseVisualStyleBackColor = True
        Me.SearchProduct.Visible = False
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKU_Name.Location = New System.Drawing.Point(169, 19)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(231, 20)
        Me.txtSKU_Name.TabIndex = 2
        Me.txtSKU_Name.TabStop = False
        '
        'txtSku_Id
        '
        Me.txtSku_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Id.Location = New System.Drawing.Point(69, 19)
        Me.txtSku_Id.Name = "txtSku_Id"
        Me.txtSku_Id.ReadOnly = True
        Me.txtSku_Id.Size = New System.Drawing.Size(94, 20)
        Me.txtSku_Id.TabIndex = 0
        Me.txtSku_Id.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 230
        Me.Label6.Text = "สินค้า"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(7, 76)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(56, 13)
        Me.lblRemark.TabIndex = 250
        Me.lblRemark.Text = "หมายเหตุ"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(69, 70)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(331, 20)
        Me.txtComment.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtComment)
        Me.GroupBox1.Controls.Add(Me.lblRemark)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtSku_Id)
        Me.GroupBox1.Controls.Add(Me.txtSKU_Name)
        Me.GroupBox1.Controls.Add(Me.SearchProduct)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cboUnit)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(413, 101)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "สินค้า"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnCalculate)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtVolumeZ)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txtVolumeY)
        Me.GroupBox3.Controls.Add(Me.txtVolumeX)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtVolume)
        Me.GroupBox3.Controls.Add(Me.txtWeight)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(434, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 100)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "คุณสมบัติ"
        Me.GroupBox3.Visible = False
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(330, 69)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(24, 23)
        Me.btnCalculate.TabIndex = 4
        Me.btnCalculate.Text = "C"
        Me.btnCalculate.UseVisualStyleBackColor = True
        Me.btnCalculate.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(216, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 18)
        Me.Label11.TabIndex = 237
        Me.Label11.Text = "ลบ.ม."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 17)
        Me.Label10.TabIndex = 236
        Me.Label10.Text = "ปริมาตรสุทธิ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(249, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 19)
        Me.Label5.TabIndex = 235
        Me.Label5.Text = "X"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVolumeZ
        '
        Me.txtVolumeZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolumeZ.Location = New System.Drawing.Point(263, 71)
        Me.txtVolumeZ.Name = "txtVolumeZ"
        Me.txtVolumeZ.ReadOnly = True
        Me.txtVolumeZ.Size = New System.Drawing.Size(61, 20)
        Me.txtVolumeZ.TabIndex = 3
        Me.txtVolumeZ.TabStop = False
        Me.txtVolumeZ.Text = "0"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(169, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 19)
        Me.Label4.TabIndex = 233
        Me.Label4.Text = "X"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVolumeY
        '
        Me.txtVolumeY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolumeY.Location = New System.Drawing.Point(183, 70)
        Me.txtVolumeY.Name = "txtVolumeY"
        Me.txtVolumeY.ReadOnly = True
        Me.txtVolumeY.Size = New System.Drawing.Size(61, 20)
        Me.txtVolumeY.TabIndex = 2
        Me.txtVolumeY.TabStop = False
        Me.txtVolumeY.Text = "0"
        '
        'txtVolumeX
        '
        Me.txtVolumeX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolumeX.Location = New System.Drawing.Point(105, 70)
        Me.txtVolumeX.Name = "txtVolumeX"
        Me.txtVolumeX.ReadOnly = True
        Me.txtVolumeX.Size = New System.Drawing.Size(61, 20)
        Me.txtVolumeX.TabIndex = 1
        Me.txtVolumeX.TabStop = False
        Me.txtVolumeX.Text = "0"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 19)
        Me.Label9.TabIndex = 231
        Me.Label9.Text = "ปริมาตร (ก x ย x ส)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolume.Location = New System.Drawing.Point(105, 44)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(105, 20)
        Me.txtVolume.TabIndex = 5
        Me.txtVolume.TabStop = False
        Me.txtVolume.Text = "0"
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWeight.Location = New System.Drawing.Point(105, 19)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.ReadOnly = True
        Me.txtWeight.Size = New System.Drawing.Size(105, 20)
        Me.txtWeight.TabIndex = 0
        Me.txtWeight.TabStop = False
        Me.txtWeight.Text = "0"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 228
        Me.Label1.Text = "น้ำหนักสุทธิ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "รายการที่"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสสินค้า / วัตถุดิบ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายการวัตถุดิบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 300
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Sku_Package"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'btnCancelBom
        '
        Me.btnCancelBom.Image = CType(resources.GetObject("btnCancelBom.Image"), System.Drawing.Image)
        Me.btnCancelBom.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelBom.Location = New System.Drawing.Point(118, 451)
        Me.btnCancelBom.Name = "btnCancelBom"
        Me.btnCancelBom.Size = New System.Drawing.Size(100, 38)
        Me.btnCancelBom.TabIndex = 4
        Me.btnCancelBom.Text = "Clear สูตร"
        Me.btnCancelBom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelBom.UseVisualStyleBackColor = True
        '
        'frmBomItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 494)
        Me.Controls.Add(Me.btnCancelBom)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBomItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประกอบสินค้า"
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelOrderItemButton.ResumeLayout(False)
        Me.PanelOrderItemButton.PerformLayout()
        CType(Me.grdItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdItem As System.Windows.Forms.DataGridView
    Friend WithEvents cboUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SearchProduct As System.Windows.Forms.Button
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSku_Id As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeZ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeY As System.Windows.Forms.TextBox
    Friend WithEvents txtVolumeX As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDetailNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_SKU_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelOrderItemButton As System.Windows.Forms.Panel
    Friend WithEvents lblSum_Rate As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelBom As System.Windows.Forms.Button
End Class
