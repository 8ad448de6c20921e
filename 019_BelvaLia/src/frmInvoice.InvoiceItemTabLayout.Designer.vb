Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle

        '
        'Col_ServiceCharge_Type
        '
        Me.Col_ServiceCharge_Type.DataPropertyName = "ServiceCharge_Type"
        Me.Col_ServiceCharge_Type.HeaderText = "ServiceCharge_Type"
        Me.Col_ServiceCharge_Type.Name = "Col_ServiceCharge_Type"
        Me.Col_ServiceCharge_Type.Visible = False
        '
        'Col_Invoice_Index
        '
        Me.Col_Invoice_Index.DataPropertyName = "Invoice_Index"
        Me.Col_Invoice_Index.HeaderText = "Invoice_Index"
        Me.Col_Invoice_Index.Name = "Col_Invoice_Index"
        Me.Col_Invoice_Index.Visible = False
        '
        'Col_Invoice_No
        '
        Me.Col_Invoice_No.DataPropertyName = "Invoice_No"
        Me.Col_Invoice_No.HeaderText = "Invoice_No"
        Me.Col_Invoice_No.Name = "Col_Invoice_No"
        Me.Col_Invoice_No.Visible = False
        '
        'Col_Invoice_Date
        '
        Me.Col_Invoice_Date.DataPropertyName = "Invoice_Date"
        Me.Col_Invoice_Date.HeaderText = "Invoice_Date"
        Me.Col_Invoice_Date.Name = "Col_Invoice_Date"
        Me.Col_Invoice_Date.Visible = False
        '
        'Col_ServiceFee_Unit_Index
        '
        Me.Col_ServiceFee_Unit_Index.DataPropertyName = "ServiceFee_Unit_Index"
        Me.Col_ServiceFee_Unit_Index.HeaderText = "ServiceFee_Unit_Index"
        Me.Col_ServiceFee_Unit_Index.Name = "Col_ServiceFee_Unit_Index"
        Me.Col_ServiceFee_Unit_Index.Visible = False
        '
        'Col_ServiceCharge_Index
        '
        Me.Col_ServiceCharge_Index.DataPropertyName = "ServiceCharge_Index"
        Me.Col_ServiceCharge_Index.HeaderText = "ServiceCharge_Index"
        Me.Col_ServiceCharge_Index.Name = "Col_ServiceCharge_Index"
        Me.Col_ServiceCharge_Index.ReadOnly = True
        Me.Col_ServiceCharge_Index.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn40.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'Col_InvoiceOtherCharge_Index
        '
        Me.Col_InvoiceOtherCharge_Index.DataPropertyName = "InvoiceOtherCharge_Index"
        Me.Col_InvoiceOtherCharge_Index.HeaderText = "InvoiceOtherCharge_Index"
        Me.Col_InvoiceOtherCharge_Index.Name = "Col_InvoiceOtherCharge_Index"
        Me.Col_InvoiceOtherCharge_Index.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbInvoiceItem)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(988, 433)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "รายการคิดเงิน"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gbInvoiceItem
        '
        Me.gbInvoiceItem.Controls.Add(Me.btnbeginDoucument)
        Me.gbInvoiceItem.Controls.Add(Me.pnlProgressBar)
        Me.gbInvoiceItem.Controls.Add(Me.txtSubtotal0)
        Me.gbInvoiceItem.Controls.Add(Me.lblCountRows)
        Me.gbInvoiceItem.Controls.Add(Me.Label2)
        Me.gbInvoiceItem.Controls.Add(Me.dtpStockAt)
        Me.gbInvoiceItem.Controls.Add(Me.lblCurrency0)
        Me.gbInvoiceItem.Controls.Add(Me.pnlSvChargeOther)
        Me.gbInvoiceItem.Controls.Add(Me.lblSubtotal0)
        Me.gbInvoiceItem.Controls.Add(Me.Label5)
        Me.gbInvoiceItem.Controls.Add(Me.Label4)
        Me.gbInvoiceItem.Controls.Add(Me.dtpEndDate)
        Me.gbInvoiceItem.Controls.Add(Me.dtpBegindate)
        Me.gbInvoiceItem.Controls.Add(Me.grdInvoiceItem)
        Me.gbInvoiceItem.Controls.Add(Me.btnDelete)
        Me.gbInvoiceItem.Controls.Add(Me.btnStorageCharge)
        Me.gbInvoiceItem.Controls.Add(Me.btnSVChargeOther)
        Me.gbInvoiceItem.Controls.Add(Me.btnSelectMemo)
        Me.gbInvoiceItem.Controls.Add(Me.btnAutoMemo)
        Me.gbInvoiceItem.Location = New System.Drawing.Point(3, 2)
        Me.gbInvoiceItem.Name = "gbInvoiceItem"
        Me.gbInvoiceItem.Size = New System.Drawing.Size(982, 430)
        Me.gbInvoiceItem.TabIndex = 236
        Me.gbInvoiceItem.TabStop = False
        Me.gbInvoiceItem.Text = "รายการ"
        '
        'btnbeginDoucument
        '
        Me.btnbeginDoucument.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnbeginDoucument.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnbeginDoucument.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnbeginDoucument.Location = New System.Drawing.Point(452, 386)
        Me.btnbeginDoucument.Name = "btnbeginDoucument"
        Me.btnbeginDoucument.Size = New System.Drawing.Size(113, 38)
        Me.btnbeginDoucument.TabIndex = 292
        Me.btnbeginDoucument.Text = "เอกสารตั้งต้นคิดเงิน"
        Me.btnbeginDoucument.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnbeginDoucument.UseVisualStyleBackColor = True
        '
        'pnlProgressBar
        '
        Me.pnlProgressBar.BackColor = System.Drawing.Color.White
        Me.pnlProgressBar.Controls.Add(Me.lblProgress)
        Me.pnlProgressBar.Controls.Add(Me.ProgressBar1)
        Me.pnlProgressBar.Location = New System.Drawing.Point(100, 110)
        Me.pnlProgressBar.Name = "pnlProgressBar"
        Me.pnlProgressBar.Size = New System.Drawing.Size(816, 100)
        Me.pnlProgressBar.TabIndex = 291
        Me.pnlProgressBar.Visible = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(11, 13)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(136, 16)
        Me.lblProgress.TabIndex = 9
        Me.lblProgress.Tag = "ระบบกำลังประมวลผล...รายการ "
        Me.lblProgress.Text = "ระบบกำลังประมวลผล..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 32)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(786, 48)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 8
        '
        'txtSubtotal0
        '
        Me.txtSubtotal0.Location = New System.Drawing.Point(847, 383)
        Me.txtSubtotal0.Name = "txtSubtotal0"
        Me.txtSubtotal0.ReadOnly = True
        Me.txtSubtotal0.Size = New System.Drawing.Size(100, 20)
        Me.txtSubtotal0.TabIndex = 262
        Me.txtSubtotal0.Text = "0.0"
        Me.txtSubtotal0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCountRows
        '
        Me.lblCountRows.AutoSize = True
        Me.lblCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lblCountRows.Location = New System.Drawing.Point(668, 388)
        Me.lblCountRows.Name = "lblCountRows"
        Me.lblCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lblCountRows.TabIndex = 290
        Me.lblCountRows.Text = "ไม่พบรายการ"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(399, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 288
        Me.Label2.Text = "ปิดยอดถึง"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpStockAt
        '
        Me.dtpStockAt.CustomFormat = "dd/MM/yyyy"
        Me.dtpStockAt.Enabled = False
        Me.dtpStockAt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStockAt.Location = New System.Drawing.Point(491, 10)
        Me.dtpStockAt.Name = "dtpStockAt"
        Me.dtpStockAt.Size = New System.Drawing.Size(119, 20)
        Me.dtpStockAt.TabIndex = 287
        '
        'lblCurrency0
        '
        Me.lblCurrency0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency0.Location = New System.Drawing.Point(953, 386)
        Me.lblCurrency0.Name = "lblCurrency0"
        Me.lblCurrency0.Size = New System.Drawing.Size(38, 13)
        Me.lblCurrency0.TabIndex = 263
        Me.lblCurrency0.Text = "บาท"
        Me.lblCurrency0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSvChargeOther
        '
        Me.pnlSvChargeOther.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSvChargeOther.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSvChargeOther.Controls.Add(Me.txtheader)
        Me.pnlSvChargeOther.Controls.Add(Me.GroupBox3)
        Me.pnlSvChargeOther.Location = New System.Drawing.Point(182, 75)
        Me.pnlSvChargeOther.Name = "pnlSvChargeOther"
        Me.pnlSvChargeOther.Size = New System.Drawing.Size(576, 291)
        Me.pnlSvChargeOther.TabIndex = 260
        Me.pnlSvChargeOther.Visible = False
        '
        'txtheader
        '
        Me.txtheader.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtheader.ForeColor = System.Drawing.Color.Yellow
        Me.txtheader.Location = New System.Drawing.Point(-2, -2)
        Me.txtheader.Name = "txtheader"
        Me.txtheader.Size = New System.Drawing.Size(576, 21)
        Me.txtheader.TabIndex = 26
        Me.txtheader.Text = "Charge"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtHour)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtQty)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.btnServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.cboServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.lblServiceChargeGroup)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.btnConfirm2)
        Me.GroupBox3.Controls.Add(Me.btnCancle2)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtVolume)
        Me.GroupBox3.Controls.Add(Me.txtWeight)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtAmount)
        Me.GroupBox3.Controls.Add(Me.txtUnitPrice)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtCharge_Value)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtDes)
        Me.GroupBox3.Controls.Add(Me.cboServiceCharge)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(557, 253)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        '
        'txtHour
        '
        Me.txtHour.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHour.Location = New System.Drawing.Point(211, 124)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = New System.Drawing.Size(48, 20)
        Me.txtHour.TabIndex = 44
        Me.txtHour.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(423, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "หน่วย"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(354, 124)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(61, 20)
        Me.txtQty.TabIndex = 42
        Me.txtQty.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(304, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "จำนวน"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnServiceChargeGroup
        '
        Me.btnServiceChargeGroup.Location = New System.Drawing.Point(365, 42)
        Me.btnServiceChargeGroup.Name = "btnServiceChargeGroup"
        Me.btnServiceChargeGroup.Size = New System.Drawing.Size(31, 23)
        Me.btnServiceChargeGroup.TabIndex = 37
        Me.btnServiceChargeGroup.Text = "+ -"
        Me.btnServiceChargeGroup.UseVisualStyleBackColor = True
        '
        'cboServiceChargeGroup
        '
        Me.cboServiceChargeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceChargeGroup.FormattingEnabled = True
        Me.cboServiceChargeGroup.Location = New System.Drawing.Point(148, 43)
        Me.cboServiceChargeGroup.Name = "cboServiceChargeGroup"
        Me.cboServiceChargeGroup.Size = New System.Drawing.Size(216, 21)
        Me.cboServiceChargeGroup.TabIndex = 36
        '
        'lblServiceChargeGroup
        '
        Me.lblServiceChargeGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblServiceChargeGroup.Location = New System.Drawing.Point(5, 43)
        Me.lblServiceChargeGroup.Name = "lblServiceChargeGroup"
        Me.lblServiceChargeGroup.Size = New System.Drawing.Size(138, 13)
        Me.lblServiceChargeGroup.TabIndex = 35
        Me.lblServiceChargeGroup.Text = "Service Charge Group"
        Me.lblServiceChargeGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(423, 183)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "M3"
        '
        'btnConfirm2
        '
        Me.btnConfirm2.Image = My.Resources.Resources.แสดงรายการ
        Me.btnConfirm2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm2.Location = New System.Drawing.Point(6, 208)
        Me.btnConfirm2.Name = "btnConfirm2"
        Me.btnConfirm2.Size = New System.Drawing.Size(109, 39)
        Me.btnConfirm2.TabIndex = 18
        Me.btnConfirm2.Text = "ตกลง"
        Me.btnConfirm2.UseVisualStyleBackColor = True
        '
        'btnCancle2
        '
        Me.btnCancle2.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancle2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle2.Location = New System.Drawing.Point(433, 208)
        Me.btnCancle2.Name = "btnCancle2"
        Me.btnCancle2.Size = New System.Drawing.Size(103, 39)
        Me.btnCancle2.TabIndex = 25
        Me.btnCancle2.Text = "  ปิด"
        Me.btnCancle2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(423, 155)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Kg."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(217, 183)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Baht"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Charge Type"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(216, 155)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Baht"
        '
        'txtVolume
        '
        Me.txtVolume.Location = New System.Drawing.Point(354, 177)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.Size = New System.Drawing.Size(61, 20)
        Me.txtVolume.TabIndex = 20
        Me.txtVolume.Text = "0"
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(354, 152)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(61, 20)
        Me.txtWeight.TabIndex = 19
        Me.txtWeight.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(299, 183)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "ปริมาตร"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(303, 155)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 13)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "น้ำหนัก"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(148, 180)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(61, 20)
        Me.txtAmount.TabIndex = 15
        Me.txtAmount.Text = "0"
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.Location = New System.Drawing.Point(148, 152)
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Size = New System.Drawing.Size(61, 20)
        Me.txtUnitPrice.TabIndex = 14
        Me.txtUnitPrice.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(262, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "หน่วย"
        '
        'txtCharge_Value
        '
        Me.txtCharge_Value.Location = New System.Drawing.Point(148, 124)
        Me.txtCharge_Value.Name = "txtCharge_Value"
        Me.txtCharge_Value.Size = New System.Drawing.Size(61, 20)
        Me.txtCharge_Value.TabIndex = 12
        Me.txtCharge_Value.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(87, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "ราคารวม"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(72, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "ราคาต่อหน่วย"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(70, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "ปริมาณคิดเงิน"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(82, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "รายละเอียด"
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(148, 69)
        Me.txtDes.Multiline = True
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(382, 47)
        Me.txtDes.TabIndex = 7
        '
        'cboServiceCharge
        '
        Me.cboServiceCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceCharge.FormattingEnabled = True
        Me.cboServiceCharge.Location = New System.Drawing.Point(148, 17)
        Me.cboServiceCharge.Name = "cboServiceCharge"
        Me.cboServiceCharge.Size = New System.Drawing.Size(216, 21)
        Me.cboServiceCharge.TabIndex = 4
        '
        'lblSubtotal0
        '
        Me.lblSubtotal0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubtotal0.Location = New System.Drawing.Point(769, 384)
        Me.lblSubtotal0.Name = "lblSubtotal0"
        Me.lblSubtotal0.Size = New System.Drawing.Size(77, 17)
        Me.lblSubtotal0.TabIndex = 261
        Me.lblSubtotal0.Text = "รวมเป็นเงิน"
        Me.lblSubtotal0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 258
        Me.Label5.Text = "วันที่คิดเงิน"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(231, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 257
        Me.Label4.Text = "ถึง"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(263, 11)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(118, 20)
        Me.dtpEndDate.TabIndex = 256
        '
        'dtpBegindate
        '
        Me.dtpBegindate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBegindate.Location = New System.Drawing.Point(96, 11)
        Me.dtpBegindate.Name = "dtpBegindate"
        Me.dtpBegindate.Size = New System.Drawing.Size(118, 20)
        Me.dtpBegindate.TabIndex = 255
        '
        'grdInvoiceItem
        '
        Me.grdInvoiceItem.AllowUserToAddRows = False
        Me.grdInvoiceItem.AllowUserToDeleteRows = False
        Me.grdInvoiceItem.AllowUserToOrderColumns = True
        Me.grdInvoiceItem.AllowUserToResizeRows = False
        Me.grdInvoiceItem.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdInvoiceItem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.grdInvoiceItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdInvoiceItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColItemSeq, Me.Col_SvChargeName, Me.ServiceChargeGroup_desc, Me.ColQty, Me.ColVolume, Me.ColWeight, Me.col_RT, Me.col_Pallet_Loc, Me.col_Charge_Value, Me.ColUnitPrice, Me.ColAmount, Me.MinimumRate, Me.ColRemark, Me.col_Str1, Me.col_Str2, Me.col_Str3, Me.col_Str4, Me.col_Str5, Me.col_Str6, Me.DocumentRef, Me.Col_Memo_Id, Me.Col_Memo_Date, Me.Sku_Id, Me.col_Type, Me.col_Type_Id, Me.col_Type_Desc, Me.Container_desc, Me.VehicleType_desc, Me.col_HandlingType_Desc, Me.col_Type_Index, Me.Col_Memo_Index, Me.col_Memo_Item_Index, Me.ServiceChargeGroup_Index, Me.Container_Index, Me.VehicleType_Index, Me.Sku_Index, Me.Col_SVIndex, Me.ColDescription, Me.ColPackage, Me.ColCurrency, Me.ColIndex, Me.ColId, Me.ServiceCharge_Type, Me.NewRow, Me.DocumentPlan_Index, Me.DocumentPlan_No, Me.DocumentPlan_Date, Me.Process_Id})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdInvoiceItem.DefaultCellStyle = DataGridViewCellStyle7
        Me.grdInvoiceItem.Location = New System.Drawing.Point(3, 34)
        Me.grdInvoiceItem.Name = "grdInvoiceItem"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdInvoiceItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdInvoiceItem.RowHeadersVisible = False
        Me.grdInvoiceItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdInvoiceItem.Size = New System.Drawing.Size(976, 347)
        Me.grdInvoiceItem.TabIndex = 234
        '
        'ColItemSeq
        '
        Me.ColItemSeq.DataPropertyName = "Item_Seq"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColItemSeq.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColItemSeq.FillWeight = 80.0!
        Me.ColItemSeq.Frozen = True
        Me.ColItemSeq.HeaderText = "ลำดับ"
        Me.ColItemSeq.Name = "ColItemSeq"
        Me.ColItemSeq.ReadOnly = True
        Me.ColItemSeq.Width = 35
        '
        'Col_SvChargeName
        '
        Me.Col_SvChargeName.DataPropertyName = "Servicecharge_desc"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SvChargeName.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_SvChargeName.Frozen = True
        Me.Col_SvChargeName.HeaderText = "ประเภทการคิดเงิน"
        Me.Col_SvChargeName.Name = "Col_SvChargeName"
        Me.Col_SvChargeName.ReadOnly = True
        Me.Col_SvChargeName.Width = 200
        '
        'ServiceChargeGroup_desc
        '
        Me.ServiceChargeGroup_desc.DataPropertyName = "ServiceChargeGroup_desc"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ServiceChargeGroup_desc.DefaultCellStyle = DataGridViewCellStyle4
        Me.ServiceChargeGroup_desc.Frozen = True
        Me.ServiceChargeGroup_desc.HeaderText = "Service Charge Group"
        Me.ServiceChargeGroup_desc.Name = "ServiceChargeGroup_desc"
        Me.ServiceChargeGroup_desc.ReadOnly = True
        Me.ServiceChargeGroup_desc.Width = 150
        '
        'ColQty
        '
        Me.ColQty.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Format = "N4"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ColQty.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColQty.HeaderText = "จำนวน"
        Me.ColQty.Name = "ColQty"
        Me.ColQty.Width = 80
        '
        'ColVolume
        '
        Me.ColVolume.DataPropertyName = "Volume"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.Format = "N4"
        Me.ColVolume.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColVolume.HeaderText = "ปริมาตร"
        Me.ColVolume.Name = "ColVolume"
        '
        'ColWeight
        '
        Me.ColWeight.DataPropertyName = "Weight"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.Format = "N4"
        Me.ColWeight.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColWeight.HeaderText = "น้ำหนัก"
        Me.ColWeight.Name = "ColWeight"
        Me.ColWeight.Width = 105
        '
        'col_RT
        '
        Me.col_RT.DataPropertyName = "RT"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.Format = "N4"
        Me.col_RT.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_RT.HeaderText = "RT"
        Me.col_RT.Name = "col_RT"
        '
        'col_Pallet_Loc
        '
        Me.col_Pallet_Loc.DataPropertyName = "Pallet"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Format = "N0"
        Me.col_Pallet_Loc.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_Pallet_Loc.HeaderText = "Pallet Loc."
        Me.col_Pallet_Loc.Name = "col_Pallet_Loc"
        '
        'col_Charge_Value
        '
        Me.col_Charge_Value.DataPropertyName = "Charge_Value"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.Format = "N4"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.col_Charge_Value.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Charge_Value.HeaderText = "ปริมาณคิดเงิน"
        Me.col_Charge_Value.Name = "col_Charge_Value"
        '
        'ColUnitPrice
        '
        Me.ColUnitPrice.DataPropertyName = "UnitPrice"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.Format = "N3"
        Me.ColUnitPrice.DefaultCellStyle = DataGridViewCellStyle12
        Me.ColUnitPrice.HeaderText = "ราคา/หน่วย"
        Me.ColUnitPrice.Name = "ColUnitPrice"
        Me.ColUnitPrice.Width = 90
        '
        'ColAmount
        '
        Me.ColAmount.DataPropertyName = "Amount"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.Format = "N2"
        Me.ColAmount.DefaultCellStyle = DataGridViewCellStyle13
        Me.ColAmount.HeaderText = "รวมเป็นเงิน"
        Me.ColAmount.Name = "ColAmount"
        Me.ColAmount.Width = 110
        '
        'MinimumRate
        '
        Me.MinimumRate.DataPropertyName = "MinimumRate"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.Format = "N3"
        Me.MinimumRate.DefaultCellStyle = DataGridViewCellStyle14
        Me.MinimumRate.HeaderText = "ราคาขั้นต่ำ"
        Me.MinimumRate.Name = "MinimumRate"
        '
        'ColRemark
        '
        Me.ColRemark.DataPropertyName = "remark"
        Me.ColRemark.FillWeight = 200.0!
        Me.ColRemark.HeaderText = "หมายเหตุ"
        Me.ColRemark.Name = "ColRemark"
        Me.ColRemark.Width = 200
        '
        'col_Str1
        '
        Me.col_Str1.DataPropertyName = "Str1"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str1.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_Str1.HeaderText = "อ้างอิง 1"
        Me.col_Str1.Name = "col_Str1"
        Me.col_Str1.ReadOnly = True
        Me.col_Str1.Width = 110
        '
        'col_Str2
        '
        Me.col_Str2.DataPropertyName = "Str2"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str2.DefaultCellStyle = DataGridViewCellStyle16
        Me.col_Str2.HeaderText = "อ้างอิง 2"
        Me.col_Str2.Name = "col_Str2"
        Me.col_Str2.ReadOnly = True
        Me.col_Str2.Width = 150
        '
        'col_Str3
        '
        Me.col_Str3.DataPropertyName = "Str3"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str3.DefaultCellStyle = DataGridViewCellStyle17
        Me.col_Str3.HeaderText = "อ้างอิง 3"
        Me.col_Str3.Name = "col_Str3"
        Me.col_Str3.ReadOnly = True
        Me.col_Str3.Width = 110
        '
        'col_Str4
        '
        Me.col_Str4.DataPropertyName = "Str4"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str4.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_Str4.HeaderText = "อ้างอิง 4"
        Me.col_Str4.Name = "col_Str4"
        Me.col_Str4.ReadOnly = True
        Me.col_Str4.Width = 110
        '
        'col_Str5
        '
        Me.col_Str5.DataPropertyName = "Str5"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str5.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_Str5.HeaderText = "อ้างอิง 5"
        Me.col_Str5.Name = "col_Str5"
        Me.col_Str5.ReadOnly = True
        Me.col_Str5.Width = 110
        '
        'col_Str6
        '
        Me.col_Str6.DataPropertyName = "Str6"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str6.DefaultCellStyle = DataGridViewCellStyle20
        Me.col_Str6.HeaderText = "อ้างอิง 6"
        Me.col_Str6.Name = "col_Str6"
        Me.col_Str6.ReadOnly = True
        Me.col_Str6.Width = 110
        '
        'DocumentRef
        '
        Me.DocumentRef.DataPropertyName = "DocumentRef"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DocumentRef.DefaultCellStyle = DataGridViewCellStyle21
        Me.DocumentRef.HeaderText = "อ้างอิงคิดเงิน"
        Me.DocumentRef.Name = "DocumentRef"
        Me.DocumentRef.ReadOnly = True
        Me.DocumentRef.Width = 110
        '
        'Col_Memo_Id
        '
        Me.Col_Memo_Id.DataPropertyName = "Memo_Id"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Memo_Id.DefaultCellStyle = DataGridViewCellStyle22
        Me.Col_Memo_Id.HeaderText = "เลขที่ Memo"
        Me.Col_Memo_Id.Name = "Col_Memo_Id"
        Me.Col_Memo_Id.ReadOnly = True
        '
        'Col_Memo_Date
        '
        Me.Col_Memo_Date.DataPropertyName = "Memo_Date"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Memo_Date.DefaultCellStyle = DataGridViewCellStyle23
        Me.Col_Memo_Date.HeaderText = "วันที่ Memo"
        Me.Col_Memo_Date.Name = "Col_Memo_Date"
        '
        'Sku_Id
        '
        Me.Sku_Id.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Id.DefaultCellStyle = DataGridViewCellStyle24
        Me.Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        '
        'col_Type
        '
        Me.col_Type.DataPropertyName = "Type"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Type.DefaultCellStyle = DataGridViewCellStyle25
        Me.col_Type.HeaderText = "ประเภท"
        Me.col_Type.Name = "col_Type"
        Me.col_Type.ReadOnly = True
        '
        'col_Type_Id
        '
        Me.col_Type_Id.DataPropertyName = "Type_Id"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Type_Id.DefaultCellStyle = DataGridViewCellStyle26
        Me.col_Type_Id.HeaderText = "รหัส"
        Me.col_Type_Id.Name = "col_Type_Id"
        Me.col_Type_Id.ReadOnly = True
        '
        'col_Type_Desc
        '
        Me.col_Type_Desc.DataPropertyName = "Type_Desc"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Type_Desc.DefaultCellStyle = DataGridViewCellStyle29
        Me.col_Type_Desc.HeaderText = "รายละเอียด"
        Me.col_Type_Desc.Name = "col_Type_Desc"

    End Sub

End Class
