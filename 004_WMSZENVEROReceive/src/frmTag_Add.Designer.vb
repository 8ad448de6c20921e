<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTag_Add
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTag_Add))
        Me.cboPackage_Index = New System.Windows.Forms.ComboBox
        Me.txtTagWeight = New System.Windows.Forms.TextBox
        Me.lblPalletNo = New System.Windows.Forms.Label
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.txtTagVolume = New System.Windows.Forms.TextBox
        Me.cboSize = New System.Windows.Forms.ComboBox
        Me.txtPalletNO = New System.Windows.Forms.TextBox
        Me.lblVolumePerTAG = New System.Windows.Forms.Label
        Me.lblVolumeUnit = New System.Windows.Forms.Label
        Me.lblWeightUnit2 = New System.Windows.Forms.Label
        Me.txtVolume = New System.Windows.Forms.TextBox
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.lblReceivedVolume = New System.Windows.Forms.Label
        Me.lblVolumePerTAGUnit = New System.Windows.Forms.Label
        Me.lblReceivedWeight = New System.Windows.Forms.Label
        Me.lblReceivedQty = New System.Windows.Forms.Label
        Me.lblWeightPerTAGUnit = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.grdTag = New System.Windows.Forms.DataGridView
        Me.col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TAG_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_per_TAG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight_per_TAG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume_per_TAG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtTagAmount = New System.Windows.Forms.TextBox
        Me.chb_Tag = New System.Windows.Forms.CheckBox
        Me.btnPrintTAG = New System.Windows.Forms.Button
        Me.btnGenTAG = New System.Windows.Forms.Button
        Me.lblWeightPerTAG = New System.Windows.Forms.Label
        Me.lblQtyPerTAG = New System.Windows.Forms.Label
        Me.txtCountTag = New System.Windows.Forms.TextBox
        Me.lblTagCount = New System.Windows.Forms.Label
        Me.gbTAGRunning = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.txtRef_No2 = New System.Windows.Forms.TextBox
        Me.lblRef_No2 = New System.Windows.Forms.Label
        Me.txtRef_No1 = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.lblOrder_Date = New System.Windows.Forms.Label
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.lblRef_No1 = New System.Windows.Forms.Label
        Me.lblWeightUnit = New System.Windows.Forms.Label
        Me.txtUnitWeight = New System.Windows.Forms.TextBox
        Me.lblUnitWeight = New System.Windows.Forms.Label
        Me.txtLot_No = New System.Windows.Forms.TextBox
        Me.gbSKU = New System.Windows.Forms.GroupBox
        Me.txtQTY = New System.Windows.Forms.TextBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblLot_No = New System.Windows.Forms.Label
        Me.lblSKUName = New System.Windows.Forms.Label
        Me.txtProductName = New System.Windows.Forms.TextBox
        Me.btnSKU = New System.Windows.Forms.Button
        Me.txtSku = New System.Windows.Forms.TextBox
        Me.lblSKUID = New System.Windows.Forms.Label
        Me.lblTagNo = New System.Windows.Forms.Label
        Me.txtTagNo = New System.Windows.Forms.TextBox
        Me.lblOrderNo = New System.Windows.Forms.Label
        Me.gb_Order = New System.Windows.Forms.GroupBox
        Me.txtOrder_Date = New System.Windows.Forms.TextBox
        Me.txtOrderNo = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTAGRunning.SuspendLayout()
        Me.gbSKU.SuspendLayout()
        Me.gb_Order.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboPackage_Index
        '
        Me.cboPackage_Index.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboPackage_Index.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackage_Index.Enabled = False
        Me.cboPackage_Index.FormattingEnabled = True
        Me.cboPackage_Index.Location = New System.Drawing.Point(211, 109)
        Me.cboPackage_Index.Name = "cboPackage_Index"
        Me.cboPackage_Index.Size = New System.Drawing.Size(104, 21)
        Me.cboPackage_Index.TabIndex = 16
        '
        'txtTagWeight
        '
        Me.txtTagWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTagWeight.Location = New System.Drawing.Point(113, 77)
        Me.txtTagWeight.Name = "txtTagWeight"
        Me.txtTagWeight.ReadOnly = True
        Me.txtTagWeight.Size = New System.Drawing.Size(107, 20)
        Me.txtTagWeight.TabIndex = 7
        '
        'lblPalletNo
        '
        Me.lblPalletNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPalletNo.Location = New System.Drawing.Point(11, 153)
        Me.lblPalletNo.Name = "lblPalletNo"
        Me.lblPalletNo.Size = New System.Drawing.Size(93, 16)
        Me.lblPalletNo.TabIndex = 23
        Me.lblPalletNo.Text = "หมายเลขพาเลท"
        Me.lblPalletNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboItemStatus
        '
        Me.cboItemStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.Enabled = False
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(340, 63)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(133, 21)
        Me.cboItemStatus.TabIndex = 8
        '
        'txtTagVolume
        '
        Me.txtTagVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTagVolume.Location = New System.Drawing.Point(113, 100)
        Me.txtTagVolume.Name = "txtTagVolume"
        Me.txtTagVolume.ReadOnly = True
        Me.txtTagVolume.Size = New System.Drawing.Size(107, 20)
        Me.txtTagVolume.TabIndex = 10
        '
        'cboSize
        '
        Me.cboSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSize.Enabled = False
        Me.cboSize.FormattingEnabled = True
        Me.cboSize.Location = New System.Drawing.Point(340, 86)
        Me.cboSize.Name = "cboSize"
        Me.cboSize.Size = New System.Drawing.Size(133, 21)
        Me.cboSize.TabIndex = 13
        '
        'txtPalletNO
        '
        Me.txtPalletNO.Location = New System.Drawing.Point(114, 152)
        Me.txtPalletNO.MaxLength = 50
        Me.txtPalletNO.Name = "txtPalletNO"
        Me.txtPalletNO.Size = New System.Drawing.Size(133, 20)
        Me.txtPalletNO.TabIndex = 24
        '
        'lblVolumePerTAG
        '
        Me.lblVolumePerTAG.Location = New System.Drawing.Point(28, 104)
        Me.lblVolumePerTAG.Name = "lblVolumePerTAG"
        Me.lblVolumePerTAG.Size = New System.Drawing.Size(79, 13)
        Me.lblVolumePerTAG.TabIndex = 9
        Me.lblVolumePerTAG.Text = "ปริมาตร/TAG (m3)"
        Me.lblVolumePerTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVolumeUnit
        '
        Me.lblVolumeUnit.Location = New System.Drawing.Point(426, 133)
        Me.lblVolumeUnit.Name = "lblVolumeUnit"
        Me.lblVolumeUnit.Size = New System.Drawing.Size(62, 18)
        Me.lblVolumeUnit.TabIndex = 21
        Me.lblVolumeUnit.Text = "ลบ.ม. (m3)"
        Me.lblVolumeUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWeightUnit2
        '
        Me.lblWeightUnit2.Location = New System.Drawing.Point(212, 131)
        Me.lblWeightUnit2.Name = "lblWeightUnit2"
        Me.lblWeightUnit2.Size = New System.Drawing.Size(49, 16)
        Me.lblWeightUnit2.TabIndex = 18
        Me.lblWeightUnit2.Text = "กก. (Kg.)"
        Me.lblWeightUnit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVolume.Location = New System.Drawing.Point(340, 131)
        Me.txtVolume.MaxLength = 8
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(85, 20)
        Me.txtVolume.TabIndex = 20
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtWeight.Location = New System.Drawing.Point(114, 130)
        Me.txtWeight.MaxLength = 8
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.ReadOnly = True
        Me.txtWeight.Size = New System.Drawing.Size(95, 20)
        Me.txtWeight.TabIndex = 17
        '
        'lblReceivedVolume
        '
        Me.lblReceivedVolume.Location = New System.Drawing.Point(260, 134)
        Me.lblReceivedVolume.Name = "lblReceivedVolume"
        Me.lblReceivedVolume.Size = New System.Drawing.Size(79, 13)
        Me.lblReceivedVolume.TabIndex = 19
        Me.lblReceivedVolume.Text = "ปริมาตรรับเข้า"
        Me.lblReceivedVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVolumePerTAGUnit
        '
        Me.lblVolumePerTAGUnit.Location = New System.Drawing.Point(231, 101)
        Me.lblVolumePerTAGUnit.Name = "lblVolumePerTAGUnit"
        Me.lblVolumePerTAGUnit.Size = New System.Drawing.Size(58, 18)
        Me.lblVolumePerTAGUnit.TabIndex = 11
        Me.lblVolumePerTAGUnit.Text = "ลบ.ม. (m3)"
        Me.lblVolumePerTAGUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReceivedWeight
        '
        Me.lblReceivedWeight.Location = New System.Drawing.Point(25, 134)
        Me.lblReceivedWeight.Name = "lblReceivedWeight"
        Me.lblReceivedWeight.Size = New System.Drawing.Size(79, 13)
        Me.lblReceivedWeight.TabIndex = 22
        Me.lblReceivedWeight.Text = "น้ำหนักรับเข้า"
        Me.lblReceivedWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblReceivedQty
        '
        Me.lblReceivedQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReceivedQty.Location = New System.Drawing.Point(11, 111)
        Me.lblReceivedQty.Name = "lblReceivedQty"
        Me.lblReceivedQty.Size = New System.Drawing.Size(93, 16)
        Me.lblReceivedQty.TabIndex = 14
        Me.lblReceivedQty.Text = "จำนวนรับเข้า"
        Me.lblReceivedQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWeightPerTAGUnit
        '
        Me.lblWeightPerTAGUnit.Location = New System.Drawing.Point(231, 81)
        Me.lblWeightPerTAGUnit.Name = "lblWeightPerTAGUnit"
        Me.lblWeightPerTAGUnit.Size = New System.Drawing.Size(49, 16)
        Me.lblWeightPerTAGUnit.TabIndex = 8
        Me.lblWeightPerTAGUnit.Text = "กก. (Kg.)"
        Me.lblWeightPerTAGUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox15.Location = New System.Drawing.Point(226, 54)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(95, 20)
        Me.TextBox15.TabIndex = 5
        '
        'grdTag
        '
        Me.grdTag.AllowUserToAddRows = False
        Me.grdTag.BackgroundColor = System.Drawing.Color.White
        Me.grdTag.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTag.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Index, Me.col_TAG_No, Me.col_Qty_per_TAG, Me.col_Weight_per_TAG, Me.col_Volume_per_TAG})
        Me.grdTag.Location = New System.Drawing.Point(6, 126)
        Me.grdTag.MultiSelect = False
        Me.grdTag.Name = "grdTag"
        Me.grdTag.RowHeadersVisible = False
        Me.grdTag.Size = New System.Drawing.Size(328, 188)
        Me.grdTag.TabIndex = 12
        '
        'col_Index
        '
        Me.col_Index.DataPropertyName = "TAG_Index"
        Me.col_Index.HeaderText = "Index"
        Me.col_Index.Name = "col_Index"
        Me.col_Index.Visible = False
        '
        'col_TAG_No
        '
        Me.col_TAG_No.DataPropertyName = "TAG_No"
        Me.col_TAG_No.HeaderText = "เลขที่ TAG"
        Me.col_TAG_No.Name = "col_TAG_No"
        '
        'col_Qty_per_TAG
        '
        Me.col_Qty_per_TAG.DataPropertyName = "Qty_per_TAG"
        Me.col_Qty_per_TAG.FillWeight = 80.0!
        Me.col_Qty_per_TAG.HeaderText = "จำนวน"
        Me.col_Qty_per_TAG.Name = "col_Qty_per_TAG"
        Me.col_Qty_per_TAG.Width = 50
        '
        'col_Weight_per_TAG
        '
        Me.col_Weight_per_TAG.DataPropertyName = "Weight_per_TAG"
        Me.col_Weight_per_TAG.FillWeight = 80.0!
        Me.col_Weight_per_TAG.HeaderText = "น้ำหนัก"
        Me.col_Weight_per_TAG.Name = "col_Weight_per_TAG"
        Me.col_Weight_per_TAG.ReadOnly = True
        Me.col_Weight_per_TAG.Width = 80
        '
        'col_Volume_per_TAG
        '
        Me.col_Volume_per_TAG.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Volume_per_TAG.DataPropertyName = "Volume_per_TAG"
        Me.col_Volume_per_TAG.FillWeight = 80.0!
        Me.col_Volume_per_TAG.HeaderText = "ปริมาตร"
        Me.col_Volume_per_TAG.Name = "col_Volume_per_TAG"
        Me.col_Volume_per_TAG.ReadOnly = True
        '
        'txtTagAmount
        '
        Me.txtTagAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTagAmount.Location = New System.Drawing.Point(113, 54)
        Me.txtTagAmount.Name = "txtTagAmount"
        Me.txtTagAmount.ReadOnly = True
        Me.txtTagAmount.Size = New System.Drawing.Size(107, 20)
        Me.txtTagAmount.TabIndex = 4
        '
        'chb_Tag
        '
        Me.chb_Tag.AutoSize = True
        Me.chb_Tag.Checked = True
        Me.chb_Tag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chb_Tag.Location = New System.Drawing.Point(315, 13)
        Me.chb_Tag.Name = "chb_Tag"
        Me.chb_Tag.Size = New System.Drawing.Size(146, 17)
        Me.chb_Tag.TabIndex = 2
        Me.chb_Tag.Text = "สร้าง TAG จากใบรับสินค้า"
        Me.chb_Tag.UseVisualStyleBackColor = True
        Me.chb_Tag.Visible = False
        '
        'btnPrintTAG
        '
        Me.btnPrintTAG.Image = My.Resources.Resources.print
        Me.btnPrintTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintTAG.Location = New System.Drawing.Point(137, 371)
        Me.btnPrintTAG.Name = "btnPrintTAG"
        Me.btnPrintTAG.Size = New System.Drawing.Size(107, 38)
        Me.btnPrintTAG.TabIndex = 7
        Me.btnPrintTAG.Text = "       พิมพ์ใบ "
        Me.btnPrintTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintTAG.UseVisualStyleBackColor = True
        Me.btnPrintTAG.Visible = False
        '
        'btnGenTAG
        '
        Me.btnGenTAG.Image = My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
        Me.btnGenTAG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGenTAG.Location = New System.Drawing.Point(226, 15)
        Me.btnGenTAG.Name = "btnGenTAG"
        Me.btnGenTAG.Size = New System.Drawing.Size(107, 38)
        Me.btnGenTAG.TabIndex = 2
        Me.btnGenTAG.Text = "สร้างชุด TAG"
        Me.btnGenTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGenTAG.UseVisualStyleBackColor = True
        '
        'lblWeightPerTAG
        '
        Me.lblWeightPerTAG.Location = New System.Drawing.Point(28, 80)
        Me.lblWeightPerTAG.Name = "lblWeightPerTAG"
        Me.lblWeightPerTAG.Size = New System.Drawing.Size(79, 13)
        Me.lblWeightPerTAG.TabIndex = 6
        Me.lblWeightPerTAG.Text = "น้ำหนัก/TAG (Kg)"
        Me.lblWeightPerTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQtyPerTAG
        '
        Me.lblQtyPerTAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQtyPerTAG.Location = New System.Drawing.Point(14, 55)
        Me.lblQtyPerTAG.Name = "lblQtyPerTAG"
        Me.lblQtyPerTAG.Size = New System.Drawing.Size(93, 16)
        Me.lblQtyPerTAG.TabIndex = 3
        Me.lblQtyPerTAG.Text = "จำนวน/TAG"
        Me.lblQtyPerTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCountTag
        '
        Me.txtCountTag.Location = New System.Drawing.Point(113, 25)
        Me.txtCountTag.Name = "txtCountTag"
        Me.txtCountTag.Size = New System.Drawing.Size(107, 20)
        Me.txtCountTag.TabIndex = 1
        '
        'lblTagCount
        '
        Me.lblTagCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTagCount.Location = New System.Drawing.Point(14, 28)
        Me.lblTagCount.Name = "lblTagCount"
        Me.lblTagCount.Size = New System.Drawing.Size(93, 13)
        Me.lblTagCount.TabIndex = 0
        Me.lblTagCount.Text = "จำนวนใบ TAG"
        Me.lblTagCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTAGRunning
        '
        Me.gbTAGRunning.Controls.Add(Me.TextBox15)
        Me.gbTAGRunning.Controls.Add(Me.grdTag)
        Me.gbTAGRunning.Controls.Add(Me.btnGenTAG)
        Me.gbTAGRunning.Controls.Add(Me.txtTagAmount)
        Me.gbTAGRunning.Controls.Add(Me.lblWeightPerTAG)
        Me.gbTAGRunning.Controls.Add(Me.lblQtyPerTAG)
        Me.gbTAGRunning.Controls.Add(Me.txtTagWeight)
        Me.gbTAGRunning.Controls.Add(Me.txtCountTag)
        Me.gbTAGRunning.Controls.Add(Me.lblTagCount)
        Me.gbTAGRunning.Controls.Add(Me.lblVolumePerTAGUnit)
        Me.gbTAGRunning.Controls.Add(Me.lblWeightPerTAGUnit)
        Me.gbTAGRunning.Controls.Add(Me.txtTagVolume)
        Me.gbTAGRunning.Controls.Add(Me.lblVolumePerTAG)
        Me.gbTAGRunning.Location = New System.Drawing.Point(519, 36)
        Me.gbTAGRunning.Name = "gbTAGRunning"
        Me.gbTAGRunning.Size = New System.Drawing.Size(343, 329)
        Me.gbTAGRunning.TabIndex = 5
        Me.gbTAGRunning.TabStop = False
        Me.gbTAGRunning.Text = "ชุดเลขที่ TAG"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(755, 373)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(107, 38)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "ออก"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(21, 371)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "       บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtTime
        '
        Me.txtTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTime.Location = New System.Drawing.Point(340, 35)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.ReadOnly = True
        Me.txtTime.Size = New System.Drawing.Size(136, 20)
        Me.txtTime.TabIndex = 5
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(260, 38)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 4
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRef_No2.Location = New System.Drawing.Point(340, 104)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.ReadOnly = True
        Me.txtRef_No2.Size = New System.Drawing.Size(136, 20)
        Me.txtRef_No2.TabIndex = 13
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(258, 109)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No2.TabIndex = 12
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No1
        '
        Me.txtRef_No1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRef_No1.Location = New System.Drawing.Point(114, 104)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.ReadOnly = True
        Me.txtRef_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No1.TabIndex = 11
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(14, 58)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(93, 16)
        Me.lblCustomer.TabIndex = 6
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Name.Location = New System.Drawing.Point(114, 81)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(359, 20)
        Me.txtSupplier_Name.TabIndex = 9
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(114, 58)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(362, 20)
        Me.txtCustomer_Name.TabIndex = 7
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(35, 33)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(73, 22)
        Me.lblOrder_Date.TabIndex = 2
        Me.lblOrder_Date.Text = "วันที่รับสินค้า"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSupplier
        '
        Me.lblSupplier.Location = New System.Drawing.Point(14, 81)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(93, 18)
        Me.lblSupplier.TabIndex = 8
        Me.lblSupplier.Text = "ผู้ขาย"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(29, 109)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No1.TabIndex = 10
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWeightUnit
        '
        Me.lblWeightUnit.Location = New System.Drawing.Point(212, 88)
        Me.lblWeightUnit.Name = "lblWeightUnit"
        Me.lblWeightUnit.Size = New System.Drawing.Size(49, 16)
        Me.lblWeightUnit.TabIndex = 11
        Me.lblWeightUnit.Text = "กก. (Kg.)"
        Me.lblWeightUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnitWeight
        '
        Me.txtUnitWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUnitWeight.Location = New System.Drawing.Point(114, 86)
        Me.txtUnitWeight.Name = "txtUnitWeight"
        Me.txtUnitWeight.ReadOnly = True
        Me.txtUnitWeight.Size = New System.Drawing.Size(95, 20)
        Me.txtUnitWeight.TabIndex = 10
        '
        'lblUnitWeight
        '
        Me.lblUnitWeight.Location = New System.Drawing.Point(25, 89)
        Me.lblUnitWeight.Name = "lblUnitWeight"
        Me.lblUnitWeight.Size = New System.Drawing.Size(79, 13)
        Me.lblUnitWeight.TabIndex = 9
        Me.lblUnitWeight.Text = "น้ำหนัก/หน่วย"
        Me.lblUnitWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot_No
        '
        Me.txtLot_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLot_No.Location = New System.Drawing.Point(114, 63)
        Me.txtLot_No.MaxLength = 50
        Me.txtLot_No.Name = "txtLot_No"
        Me.txtLot_No.ReadOnly = True
        Me.txtLot_No.Size = New System.Drawing.Size(133, 20)
        Me.txtLot_No.TabIndex = 6
        '
        'gbSKU
        '
        Me.gbSKU.Controls.Add(Me.cboSize)
        Me.gbSKU.Controls.Add(Me.cboItemStatus)
        Me.gbSKU.Controls.Add(Me.cboPackage_Index)
        Me.gbSKU.Controls.Add(Me.lblPalletNo)
        Me.gbSKU.Controls.Add(Me.txtPalletNO)
        Me.gbSKU.Controls.Add(Me.lblVolumeUnit)
        Me.gbSKU.Controls.Add(Me.lblWeightUnit2)
        Me.gbSKU.Controls.Add(Me.txtVolume)
        Me.gbSKU.Controls.Add(Me.txtWeight)
        Me.gbSKU.Controls.Add(Me.lblReceivedVolume)
        Me.gbSKU.Controls.Add(Me.lblReceivedWeight)
        Me.gbSKU.Controls.Add(Me.lblReceivedQty)
        Me.gbSKU.Controls.Add(Me.txtQTY)
        Me.gbSKU.Controls.Add(Me.lblSize)
        Me.gbSKU.Controls.Add(Me.lblWeightUnit)
        Me.gbSKU.Controls.Add(Me.txtUnitWeight)
        Me.gbSKU.Controls.Add(Me.lblUnitWeight)
        Me.gbSKU.Controls.Add(Me.txtLot_No)
        Me.gbSKU.Controls.Add(Me.lblItemStatus)
        Me.gbSKU.Controls.Add(Me.lblLot_No)
        Me.gbSKU.Controls.Add(Me.lblSKUName)
        Me.gbSKU.Controls.Add(Me.txtProductName)
        Me.gbSKU.Controls.Add(Me.btnSKU)
        Me.gbSKU.Controls.Add(Me.txtSku)
        Me.gbSKU.Controls.Add(Me.lblSKUID)
        Me.gbSKU.Location = New System.Drawing.Point(23, 178)
        Me.gbSKU.Name = "gbSKU"
        Me.gbSKU.Size = New System.Drawing.Size(490, 187)
        Me.gbSKU.TabIndex = 0
        Me.gbSKU.TabStop = False
        Me.gbSKU.Text = "รายละเอียดสินค้า"
        '
        'txtQTY
        '
        Me.txtQTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtQTY.Location = New System.Drawing.Point(114, 109)
        Me.txtQTY.MaxLength = 8
        Me.txtQTY.Name = "txtQTY"
        Me.txtQTY.ReadOnly = True
        Me.txtQTY.Size = New System.Drawing.Size(95, 20)
        Me.txtQTY.TabIndex = 15
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(260, 89)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(79, 13)
        Me.lblSize.TabIndex = 12
        Me.lblSize.Text = "ขนาด"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Location = New System.Drawing.Point(260, 65)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(79, 13)
        Me.lblItemStatus.TabIndex = 7
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLot_No
        '
        Me.lblLot_No.Location = New System.Drawing.Point(28, 66)
        Me.lblLot_No.Name = "lblLot_No"
        Me.lblLot_No.Size = New System.Drawing.Size(79, 13)
        Me.lblLot_No.TabIndex = 5
        Me.lblLot_No.Text = "Lot / Batch"
        Me.lblLot_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSKUName
        '
        Me.lblSKUName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSKUName.Location = New System.Drawing.Point(43, 42)
        Me.lblSKUName.Name = "lblSKUName"
        Me.lblSKUName.Size = New System.Drawing.Size(62, 16)
        Me.lblSKUName.TabIndex = 3
        Me.lblSKUName.Text = "ชื่อสินค้า"
        Me.lblSKUName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProductName.Location = New System.Drawing.Point(114, 41)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.ReadOnly = True
        Me.txtProductName.Size = New System.Drawing.Size(359, 20)
        Me.txtProductName.TabIndex = 4
        '
        'btnSKU
        '
        Me.btnSKU.Location = New System.Drawing.Point(251, 16)
        Me.btnSKU.Name = "btnSKU"
        Me.btnSKU.Size = New System.Drawing.Size(24, 23)
        Me.btnSKU.TabIndex = 2
        Me.btnSKU.Text = "..."
        Me.btnSKU.UseVisualStyleBackColor = True
        '
        'txtSku
        '
        Me.txtSku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSku.Location = New System.Drawing.Point(114, 19)
        Me.txtSku.Name = "txtSku"
        Me.txtSku.ReadOnly = True
        Me.txtSku.Size = New System.Drawing.Size(133, 20)
        Me.txtSku.TabIndex = 1
        '
        'lblSKUID
        '
        Me.lblSKUID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSKUID.Location = New System.Drawing.Point(43, 20)
        Me.lblSKUID.Name = "lblSKUID"
        Me.lblSKUID.Size = New System.Drawing.Size(62, 16)
        Me.lblSKUID.TabIndex = 0
        Me.lblSKUID.Text = "รหัส SKU"
        Me.lblSKUID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTagNo
        '
        Me.lblTagNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTagNo.Location = New System.Drawing.Point(12, 9)
        Me.lblTagNo.Name = "lblTagNo"
        Me.lblTagNo.Size = New System.Drawing.Size(119, 21)
        Me.lblTagNo.TabIndex = 0
        Me.lblTagNo.Text = "เลขที่ TAG"
        Me.lblTagNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTagNo
        '
        Me.txtTagNo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtTagNo.ForeColor = System.Drawing.Color.White
        Me.txtTagNo.Location = New System.Drawing.Point(137, 11)
        Me.txtTagNo.MaxLength = 50
        Me.txtTagNo.Name = "txtTagNo"
        Me.txtTagNo.Size = New System.Drawing.Size(133, 20)
        Me.txtTagNo.TabIndex = 1
        '
        'lblOrderNo
        '
        Me.lblOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrderNo.Location = New System.Drawing.Point(4, 15)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(104, 13)
        Me.lblOrderNo.TabIndex = 0
        Me.lblOrderNo.Text = "เลขที่ใบรับสินค้า "
        Me.lblOrderNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gb_Order
        '
        Me.gb_Order.Controls.Add(Me.txtOrder_Date)
        Me.gb_Order.Controls.Add(Me.txtOrderNo)
        Me.gb_Order.Controls.Add(Me.txtTime)
        Me.gb_Order.Controls.Add(Me.lblTime)
        Me.gb_Order.Controls.Add(Me.txtRef_No2)
        Me.gb_Order.Controls.Add(Me.lblRef_No2)
        Me.gb_Order.Controls.Add(Me.lblRef_No1)
        Me.gb_Order.Controls.Add(Me.lblOrderNo)
        Me.gb_Order.Controls.Add(Me.txtRef_No1)
        Me.gb_Order.Controls.Add(Me.lblCustomer)
        Me.gb_Order.Controls.Add(Me.txtSupplier_Name)
        Me.gb_Order.Controls.Add(Me.txtCustomer_Name)
        Me.gb_Order.Controls.Add(Me.lblOrder_Date)
        Me.gb_Order.Controls.Add(Me.lblSupplier)
        Me.gb_Order.Location = New System.Drawing.Point(23, 36)
        Me.gb_Order.Name = "gb_Order"
        Me.gb_Order.Size = New System.Drawing.Size(490, 137)
        Me.gb_Order.TabIndex = 3
        Me.gb_Order.TabStop = False
        Me.gb_Order.Text = "ข้อมูลใบรับสินค้า"
        '
        'txtOrder_Date
        '
        Me.txtOrder_Date.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrder_Date.Location = New System.Drawing.Point(114, 35)
        Me.txtOrder_Date.MaxLength = 50
        Me.txtOrder_Date.Name = "txtOrder_Date"
        Me.txtOrder_Date.ReadOnly = True
        Me.txtOrder_Date.Size = New System.Drawing.Size(133, 20)
        Me.txtOrder_Date.TabIndex = 3
        '
        'txtOrderNo
        '
        Me.txtOrderNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOrderNo.Location = New System.Drawing.Point(114, 12)
        Me.txtOrderNo.MaxLength = 50
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.ReadOnly = True
        Me.txtOrderNo.Size = New System.Drawing.Size(133, 20)
        Me.txtOrderNo.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TAG_No"
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ TAG"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Qty_per_TAG"
        Me.DataGridViewTextBoxColumn2.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Weight_per_TAG"
        Me.DataGridViewTextBoxColumn3.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Volume_per_TAG"
        Me.DataGridViewTextBoxColumn4.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Volume_per_TAG"
        Me.DataGridViewTextBoxColumn5.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'frmTag_Add
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 423)
        Me.Controls.Add(Me.chb_Tag)
        Me.Controls.Add(Me.btnPrintTAG)
        Me.Controls.Add(Me.gbTAGRunning)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbSKU)
        Me.Controls.Add(Me.lblTagNo)
        Me.Controls.Add(Me.txtTagNo)
        Me.Controls.Add(Me.gb_Order)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTag_Add"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สร้าง TAG"
        CType(Me.grdTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTAGRunning.ResumeLayout(False)
        Me.gbTAGRunning.PerformLayout()
        Me.gbSKU.ResumeLayout(False)
        Me.gbSKU.PerformLayout()
        Me.gb_Order.ResumeLayout(False)
        Me.gb_Order.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboPackage_Index As System.Windows.Forms.ComboBox
    Friend WithEvents txtTagWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblPalletNo As System.Windows.Forms.Label
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtTagVolume As System.Windows.Forms.TextBox
    Friend WithEvents cboSize As System.Windows.Forms.ComboBox
    Friend WithEvents txtPalletNO As System.Windows.Forms.TextBox
    Friend WithEvents lblVolumePerTAG As System.Windows.Forms.Label
    Friend WithEvents lblVolumeUnit As System.Windows.Forms.Label
    Friend WithEvents lblWeightUnit2 As System.Windows.Forms.Label
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblReceivedVolume As System.Windows.Forms.Label
    Friend WithEvents lblVolumePerTAGUnit As System.Windows.Forms.Label
    Friend WithEvents lblReceivedWeight As System.Windows.Forms.Label
    Friend WithEvents lblReceivedQty As System.Windows.Forms.Label
    Friend WithEvents lblWeightPerTAGUnit As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents grdTag As System.Windows.Forms.DataGridView
    Friend WithEvents txtTagAmount As System.Windows.Forms.TextBox
    Friend WithEvents chb_Tag As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrintTAG As System.Windows.Forms.Button
    Friend WithEvents btnGenTAG As System.Windows.Forms.Button
    Friend WithEvents lblWeightPerTAG As System.Windows.Forms.Label
    Friend WithEvents lblQtyPerTAG As System.Windows.Forms.Label
    Friend WithEvents txtCountTag As System.Windows.Forms.TextBox
    Friend WithEvents lblTagCount As System.Windows.Forms.Label
    Friend WithEvents gbTAGRunning As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtRef_No2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No2 As System.Windows.Forms.Label
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents lblRef_No1 As System.Windows.Forms.Label
    Friend WithEvents lblWeightUnit As System.Windows.Forms.Label
    Friend WithEvents txtUnitWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitWeight As System.Windows.Forms.Label
    Friend WithEvents txtLot_No As System.Windows.Forms.TextBox
    Friend WithEvents gbSKU As System.Windows.Forms.GroupBox
    Friend WithEvents txtQTY As System.Windows.Forms.TextBox
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblLot_No As System.Windows.Forms.Label
    Friend WithEvents lblSKUName As System.Windows.Forms.Label
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents btnSKU As System.Windows.Forms.Button
    Friend WithEvents txtSku As System.Windows.Forms.TextBox
    Friend WithEvents lblSKUID As System.Windows.Forms.Label
    Friend WithEvents lblTagNo As System.Windows.Forms.Label
    Friend WithEvents txtTagNo As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderNo As System.Windows.Forms.Label
    Friend WithEvents gb_Order As System.Windows.Forms.GroupBox
    Friend WithEvents txtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtOrder_Date As System.Windows.Forms.TextBox
    Friend WithEvents col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TAG_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_per_TAG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_per_TAG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_per_TAG As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
