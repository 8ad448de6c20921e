Partial Class frmInvoice
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart2()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoice))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
    Me.col_ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
    Me.col_ServiceChargeGroup_Index.Name = "col_ServiceChargeGroup_Index"
    Me.col_ServiceChargeGroup_Index.ReadOnly = True
    Me.col_ServiceChargeGroup_Index.Visible = False
    Me.Column2.DataPropertyName = "ProductType_Index"
    Me.Column2.HeaderText = "ProductType_index"
    Me.Column2.Name = "Column2"
    Me.Column2.Visible = False
    Me.Column1.DataPropertyName = "ProductType_Id"
    Me.Column1.HeaderText = "ProductType_Id"
    Me.Column1.Name = "Column1"
    Me.Column1.Visible = False
    Me.ColUnitIndex.DataPropertyName = "ServiceFee_Unit_Index"
    Me.ColUnitIndex.HeaderText = "Unit_Index"
    Me.ColUnitIndex.Name = "ColUnitIndex"
    Me.ColUnitIndex.ReadOnly = True
    Me.ColUnitIndex.Visible = False
    Me.Col_Cntr_Index.DataPropertyName = "Container_Index"
    Me.Col_Cntr_Index.HeaderText = "Cntr_Index"
    Me.Col_Cntr_Index.Name = "Col_Cntr_Index"
    Me.Col_Cntr_Index.ReadOnly = True
    Me.Col_Cntr_Index.Visible = False
    Me.Col_Truck_Index.DataPropertyName = "VehicleType_Index"
    Me.Col_Truck_Index.HeaderText = "Truck_Index"
    Me.Col_Truck_Index.Name = "Col_Truck_Index"
    Me.Col_Truck_Index.ReadOnly = True
    Me.Col_Truck_Index.Visible = False
    Me.DataGridViewTextBoxColumn19.DataPropertyName = "Currency_Index"
    Me.DataGridViewTextBoxColumn19.HeaderText = "Currency_Index"
    Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
    Me.DataGridViewTextBoxColumn19.ReadOnly = True
    Me.DataGridViewTextBoxColumn19.Visible = False
    Me.col_Handling_Index.DataPropertyName = "Handling_Index"
    Me.col_Handling_Index.HeaderText = "Handling_Index"
    Me.col_Handling_Index.Name = "col_Handling_Index"
    Me.col_Handling_Index.ReadOnly = True
    Me.col_Handling_Index.Visible = False
    Me.btnClosepnl.Location = New System.Drawing.Point(3, 1)
    Me.btnClosepnl.Name = "btnClosepnl"
    Me.btnClosepnl.Size = New System.Drawing.Size(75, 22)
    Me.btnClosepnl.TabIndex = 28
    Me.btnClosepnl.Text = "ปิด"
    Me.btnClosepnl.UseVisualStyleBackColor = True
    Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Top
    Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.TextBox1.ForeColor = System.Drawing.Color.Black
    Me.TextBox1.Location = New System.Drawing.Point(0, 0)
    Me.TextBox1.Multiline = True
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(445, 23)
    Me.TextBox1.TabIndex = 27
    Me.TextBox1.Text = "Charge Service Charge Group (DoubleCilck Select Data.)"
    Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtDiscount_Amt.Location = New System.Drawing.Point(178, 34)
    Me.txtDiscount_Amt.Name = "txtDiscount_Amt"
    Me.txtDiscount_Amt.ReadOnly = True
    Me.txtDiscount_Amt.Size = New System.Drawing.Size(100, 20)
    Me.txtDiscount_Amt.TabIndex = 235
    Me.txtDiscount_Amt.Text = "0"
    Me.txtDiscount_Amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtDiscount_Percent.Location = New System.Drawing.Point(77, 33)
    Me.txtDiscount_Percent.Name = "txtDiscount_Percent"
    Me.txtDiscount_Percent.Size = New System.Drawing.Size(61, 20)
    Me.txtDiscount_Percent.TabIndex = 236
    Me.txtDiscount_Percent.Text = "0"
    Me.txtDiscount_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.lblSubtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblSubtotal.Location = New System.Drawing.Point(88, 13)
    Me.lblSubtotal.Name = "lblSubtotal"
    Me.lblSubtotal.Size = New System.Drawing.Size(77, 17)
    Me.lblSubtotal.TabIndex = 238
    Me.lblSubtotal.Text = "รวมเป็นเงิน"
    Me.lblSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblShipping.Location = New System.Drawing.Point(13, 86)
    Me.lblShipping.Name = "lblShipping"
    Me.lblShipping.Size = New System.Drawing.Size(87, 13)
    Me.lblShipping.TabIndex = 275
    Me.lblShipping.Text = "ผู้รับ"
    Me.lblShipping.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCustomerShip.Location = New System.Drawing.Point(184, 82)
    Me.btnCustomerShip.Name = "btnCustomerShip"
    Me.btnCustomerShip.Size = New System.Drawing.Size(24, 23)
    Me.btnCustomerShip.TabIndex = 273
    Me.btnCustomerShip.Text = "..."
    Me.btnCustomerShip.UseVisualStyleBackColor = True
    Me.txtCustomerShipping_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.txtCustomerShipping_Name.Location = New System.Drawing.Point(208, 84)
    Me.txtCustomerShipping_Name.Name = "txtCustomerShipping_Name"
    Me.txtCustomerShipping_Name.ReadOnly = True
    Me.txtCustomerShipping_Name.Size = New System.Drawing.Size(247, 20)
    Me.txtCustomerShipping_Name.TabIndex = 274
    Me.txtCustomerShipping_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.txtCustomerShipping_Id.Location = New System.Drawing.Point(103, 84)
    Me.txtCustomerShipping_Id.Name = "txtCustomerShipping_Id"
    Me.txtCustomerShipping_Id.ReadOnly = True
    Me.txtCustomerShipping_Id.Size = New System.Drawing.Size(81, 20)
    Me.txtCustomerShipping_Id.TabIndex = 272
    Me.lblPercent2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblPercent2.Location = New System.Drawing.Point(139, 62)
    Me.lblPercent2.Name = "lblPercent2"
    Me.lblPercent2.Size = New System.Drawing.Size(21, 13)
    Me.lblPercent2.TabIndex = 254
    Me.lblPercent2.Text = "%"
    Me.lblPercent2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkVAT.AutoSize = True
    Me.chkVAT.Location = New System.Drawing.Point(27, 59)
    Me.chkVAT.Name = "chkVAT"
    Me.chkVAT.Size = New System.Drawing.Size(46, 17)
    Me.chkVAT.TabIndex = 239
    Me.chkVAT.Text = "ภาษี"
    Me.chkVAT.UseVisualStyleBackColor = True
    Me.lblCurrency1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblCurrency1.Location = New System.Drawing.Point(284, 14)
    Me.lblCurrency1.Name = "lblCurrency1"
    Me.lblCurrency1.Size = New System.Drawing.Size(63, 13)
    Me.lblCurrency1.TabIndex = 253
    Me.lblCurrency1.Text = "บาท"
    Me.lblCurrency1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtSubtotal.Location = New System.Drawing.Point(178, 11)
    Me.txtSubtotal.Name = "txtSubtotal"
    Me.txtSubtotal.Size = New System.Drawing.Size(100, 20)
    Me.txtSubtotal.TabIndex = 252
    Me.txtSubtotal.Text = "0"
    Me.txtSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.lblCurrency5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblCurrency5.Location = New System.Drawing.Point(282, 105)
    Me.lblCurrency5.Name = "lblCurrency5"
    Me.lblCurrency5.Size = New System.Drawing.Size(63, 13)
    Me.lblCurrency5.TabIndex = 251
    Me.lblCurrency5.Text = "บาท"
    Me.lblCurrency5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lblCurrency2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblCurrency2.Location = New System.Drawing.Point(284, 35)
    Me.lblCurrency2.Name = "lblCurrency2"
    Me.lblCurrency2.Size = New System.Drawing.Size(63, 13)
    Me.lblCurrency2.TabIndex = 248
    Me.lblCurrency2.Text = "บาท"
    Me.lblCurrency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lblCurrency4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblCurrency4.Location = New System.Drawing.Point(284, 83)
    Me.lblCurrency4.Name = "lblCurrency4"
    Me.lblCurrency4.Size = New System.Drawing.Size(63, 13)
    Me.lblCurrency4.TabIndex = 250
    Me.lblCurrency4.Text = "บาท"
    Me.lblCurrency4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lblDeposit_Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblDeposit_Amt.Location = New System.Drawing.Point(67, 82)
    Me.lblDeposit_Amt.Name = "lblDeposit_Amt"
    Me.lblDeposit_Amt.Size = New System.Drawing.Size(93, 18)
    Me.lblDeposit_Amt.TabIndex = 246
    Me.lblDeposit_Amt.Text = "หักลดหนี้ / มัดจำ"
    Me.lblDeposit_Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblCurrency3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblCurrency3.Location = New System.Drawing.Point(284, 59)
    Me.lblCurrency3.Name = "lblCurrency3"
    Me.lblCurrency3.Size = New System.Drawing.Size(63, 13)
    Me.lblCurrency3.TabIndex = 249
    Me.lblCurrency3.Text = "บาท"
    Me.lblCurrency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.txtNet_Amt.Location = New System.Drawing.Point(178, 103)
    Me.txtNet_Amt.Name = "txtNet_Amt"
    Me.txtNet_Amt.Size = New System.Drawing.Size(100, 20)
    Me.txtNet_Amt.TabIndex = 247
    Me.txtNet_Amt.Text = "0"
    Me.txtNet_Amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.txtDeposit_Amt.Location = New System.Drawing.Point(178, 80)
    Me.txtDeposit_Amt.Name = "txtDeposit_Amt"
    Me.txtDeposit_Amt.Size = New System.Drawing.Size(100, 20)
    Me.txtDeposit_Amt.TabIndex = 245
    Me.txtDeposit_Amt.Text = "0"
    Me.txtDeposit_Amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.lblNet_Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblNet_Amt.Location = New System.Drawing.Point(47, 105)
    Me.lblNet_Amt.Name = "lblNet_Amt"
    Me.lblNet_Amt.Size = New System.Drawing.Size(117, 13)
    Me.lblNet_Amt.TabIndex = 244
    Me.lblNet_Amt.Text = "รวมเป็นเงินสุทธิ"
    Me.lblNet_Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.txtVAT.BackColor = System.Drawing.SystemColors.Control
    Me.txtVAT.Location = New System.Drawing.Point(178, 57)
    Me.txtVAT.Name = "txtVAT"
    Me.txtVAT.ReadOnly = True
    Me.txtVAT.Size = New System.Drawing.Size(100, 20)
    Me.txtVAT.TabIndex = 243
    Me.txtVAT.Text = "0"
    Me.txtVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.lblPercent1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblPercent1.Location = New System.Drawing.Point(140, 37)
    Me.lblPercent1.Name = "lblPercent1"
    Me.lblPercent1.Size = New System.Drawing.Size(21, 13)
    Me.lblPercent1.TabIndex = 242
    Me.lblPercent1.Text = "%"
    Me.lblPercent1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblDiscount_Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblDiscount_Amt.Location = New System.Drawing.Point(12, 38)
    Me.lblDiscount_Amt.Name = "lblDiscount_Amt"
    Me.lblDiscount_Amt.Size = New System.Drawing.Size(59, 13)
    Me.lblDiscount_Amt.TabIndex = 241
    Me.lblDiscount_Amt.Text = "ส่วนลด"
    Me.lblDiscount_Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.txtVAT_Percent.Enabled = False
    Me.txtVAT_Percent.Location = New System.Drawing.Point(77, 57)
    Me.txtVAT_Percent.Name = "txtVAT_Percent"
    Me.txtVAT_Percent.Size = New System.Drawing.Size(61, 20)
    Me.txtVAT_Percent.TabIndex = 240
    Me.txtVAT_Percent.Text = "0"
    Me.txtVAT_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
    Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnExit.Location = New System.Drawing.Point(889, 654)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Size = New System.Drawing.Size(106, 38)
    Me.btnExit.TabIndex = 102
    Me.btnExit.Text = "ปิด(Esc)"
    Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnExit.UseVisualStyleBackColor = True
    Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
    Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnSave.Location = New System.Drawing.Point(10, 654)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(106, 38)
    Me.btnSave.TabIndex = 97
    Me.btnSave.Text = "บันทึก (F4)"
    Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnSave.UseVisualStyleBackColor = True
    Me.tbHeader.Controls.Add(Me.tbpHeader1)
    Me.tbHeader.Controls.Add(Me.tbpHeader2)
    Me.tbHeader.Controls.Add(Me.tbpVisible)
    Me.tbHeader.Location = New System.Drawing.Point(2, 1)
    Me.tbHeader.Name = "tbHeader"
    Me.tbHeader.SelectedIndex = 0
    Me.tbHeader.Size = New System.Drawing.Size(1000, 193)
    Me.tbHeader.TabIndex = 255
    Me.tbpHeader1.Controls.Add(Me.dtpDue_Date)
    Me.tbpHeader1.Controls.Add(Me.lblInvoice_No)
    Me.tbpHeader1.Controls.Add(Me.dtpInvoice_Date)
    Me.tbpHeader1.Controls.Add(Me.lblTax_No)
    Me.tbpHeader1.Controls.Add(Me.txtRemark)
    Me.tbpHeader1.Controls.Add(Me.txtTax_No)
    Me.tbpHeader1.Controls.Add(Me.lblShipping)
    Me.tbpHeader1.Controls.Add(Me.lblCustomer)
    Me.tbpHeader1.Controls.Add(Me.lblCreditTerm)
    Me.tbpHeader1.Controls.Add(Me.btnSeachCustomer)
    Me.tbpHeader1.Controls.Add(Me.btnCustomerShip)
    Me.tbpHeader1.Controls.Add(Me.lblRef2)
    Me.tbpHeader1.Controls.Add(Me.lblInvoice_Date)
    Me.tbpHeader1.Controls.Add(Me.txtCustomer_Name)
    Me.tbpHeader1.Controls.Add(Me.lblCurrency)
    Me.tbpHeader1.Controls.Add(Me.txtCustomerShipping_Name)
    Me.tbpHeader1.Controls.Add(Me.txtCustomer_Id)
    Me.tbpHeader1.Controls.Add(Me.lblDue_Date)
    Me.tbpHeader1.Controls.Add(Me.txtCustomerShipping_Id)
    Me.tbpHeader1.Controls.Add(Me.cboCurrency)
    Me.tbpHeader1.Controls.Add(Me.txtInvoice_No)
    Me.tbpHeader1.Controls.Add(Me.cboConditionPay)
    Me.tbpHeader1.Controls.Add(Me.lblDocumentType)
    Me.tbpHeader1.Controls.Add(Me.txtRef1)
    Me.tbpHeader1.Controls.Add(Me.lblRemark)
    Me.tbpHeader1.Controls.Add(Me.lblExRate)
    Me.tbpHeader1.Controls.Add(Me.cboDocumentType)
    Me.tbpHeader1.Controls.Add(Me.txtUser)
    Me.tbpHeader1.Controls.Add(Me.txtStatus)
    Me.tbpHeader1.Controls.Add(Me.lblUser)
    Me.tbpHeader1.Controls.Add(Me.lblStatus)
    Me.tbpHeader1.Controls.Add(Me.lblRef1)
    Me.tbpHeader1.Controls.Add(Me.txtRef2)
    Me.tbpHeader1.Controls.Add(Me.Label7)
    Me.tbpHeader1.Controls.Add(Me.txtCreditTerm)
    Me.tbpHeader1.Controls.Add(Me.txtExRate)
    Me.tbpHeader1.Controls.Add(Me.lblDay)
    Me.tbpHeader1.Location = New System.Drawing.Point(4, 22)
    Me.tbpHeader1.Name = "tbpHeader1"
    Me.tbpHeader1.Padding = New System.Windows.Forms.Padding(3)
    Me.tbpHeader1.Size = New System.Drawing.Size(992, 167)
    Me.tbpHeader1.TabIndex = 0
    Me.tbpHeader1.Text = "ข้อมูลหลัก"
    Me.tbpHeader1.UseVisualStyleBackColor = True
    Me.tbpHeader2.Controls.Add(Me.grbCustomer)
    Me.tbpHeader2.Controls.Add(Me.gbShippingAddress)
    Me.tbpHeader2.Controls.Add(Me.gbAmountSummary)
    Me.tbpHeader2.Location = New System.Drawing.Point(4, 22)
    Me.tbpHeader2.Name = "tbpHeader2"
    Me.tbpHeader2.Padding = New System.Windows.Forms.Padding(3)
    Me.tbpHeader2.Size = New System.Drawing.Size(992, 167)
    Me.tbpHeader2.TabIndex = 1
    Me.tbpHeader2.Text = "รายละเอียด/รวมเงินสุทธิ"
    Me.tbpHeader2.UseVisualStyleBackColor = True
    Me.grbCustomer.Controls.Add(Me.txtBill_Fax)
    Me.grbCustomer.Controls.Add(Me.txtBill_Address)
    Me.grbCustomer.Controls.Add(Me.txtBill_Phone)
    Me.grbCustomer.Controls.Add(Me.lblBill_Fax)
    Me.grbCustomer.Controls.Add(Me.lblBill_Address)
    Me.grbCustomer.Controls.Add(Me.lblBill_Phone)
    Me.grbCustomer.Location = New System.Drawing.Point(3, 3)
    Me.grbCustomer.Name = "grbCustomer"
    Me.grbCustomer.Size = New System.Drawing.Size(488, 76)
    Me.grbCustomer.TabIndex = 240
    Me.grbCustomer.TabStop = False
    Me.grbCustomer.Text = "ที่อยู่ลูกค้า"
    Me.txtBill_Fax.Location = New System.Drawing.Point(313, 51)
    Me.txtBill_Fax.Name = "txtBill_Fax"
    Me.txtBill_Fax.Size = New System.Drawing.Size(125, 20)
    Me.txtBill_Fax.TabIndex = 285
    Me.txtBill_Address.BackColor = System.Drawing.SystemColors.Window
    Me.txtBill_Address.Location = New System.Drawing.Point(89, 10)
    Me.txtBill_Address.Multiline = True
    Me.txtBill_Address.Name = "txtBill_Address"
    Me.txtBill_Address.ReadOnly = True
    Me.txtBill_Address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtBill_Address.Size = New System.Drawing.Size(299, 38)
    Me.txtBill_Address.TabIndex = 98
    Me.txtBill_Phone.Location = New System.Drawing.Point(89, 51)
    Me.txtBill_Phone.Name = "txtBill_Phone"
    Me.txtBill_Phone.Size = New System.Drawing.Size(133, 20)
    Me.txtBill_Phone.TabIndex = 284
    Me.lblBill_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblBill_Fax.Location = New System.Drawing.Point(248, 51)
    Me.lblBill_Fax.Name = "lblBill_Fax"
    Me.lblBill_Fax.Size = New System.Drawing.Size(59, 13)
    Me.lblBill_Fax.TabIndex = 283
    Me.lblBill_Fax.Text = "โทรสาร"
    Me.lblBill_Fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblBill_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.lblBill_Address.Location = New System.Drawing.Point(2, 13)
    Me.lblBill_Address.Name = "lblBill_Address"
    Me.lblBill_Address.Size = New System.Drawing.Size(81, 13)
    Me.lblBill_Address.TabIndex = 99
    Me.lblBill_Address.Text = "ที่อยู่ตามบิล"
    Me.lblBill_Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblBill_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblBill_Phone.Location = New System.Drawing.Point(23, 51)
    Me.lblBill_Phone.Name = "lblBill_Phone"
    Me.lblBill_Phone.Size = New System.Drawing.Size(60, 13)
    Me.lblBill_Phone.TabIndex = 282
    Me.lblBill_Phone.Text = "โทรศัพท์"
    Me.lblBill_Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.gbShippingAddress.Controls.Add(Me.chkUseBillingAddr)
    Me.gbShippingAddress.Controls.Add(Me.txtShip_Fax)
    Me.gbShippingAddress.Controls.Add(Me.txtShip_Address)
    Me.gbShippingAddress.Controls.Add(Me.txtShip_Phone)
    Me.gbShippingAddress.Controls.Add(Me.lblShip_Fax)
    Me.gbShippingAddress.Controls.Add(Me.lblShip_Phone)
    Me.gbShippingAddress.Controls.Add(Me.lblShip_Address)
    Me.gbShippingAddress.Location = New System.Drawing.Point(3, 80)
    Me.gbShippingAddress.Name = "gbShippingAddress"
    Me.gbShippingAddress.Size = New System.Drawing.Size(485, 84)
    Me.gbShippingAddress.TabIndex = 239
    Me.gbShippingAddress.TabStop = False
    Me.gbShippingAddress.Text = "ที่อยู่จัดส่งสินค้า"
    Me.chkUseBillingAddr.AutoSize = True
    Me.chkUseBillingAddr.Location = New System.Drawing.Point(394, 11)
    Me.chkUseBillingAddr.Name = "chkUseBillingAddr"
    Me.chkUseBillingAddr.Size = New System.Drawing.Size(91, 17)
    Me.chkUseBillingAddr.TabIndex = 240
    Me.chkUseBillingAddr.Text = "ใช้ที่อยู่ตามบิล"
    Me.chkUseBillingAddr.UseVisualStyleBackColor = True
    Me.txtShip_Fax.Location = New System.Drawing.Point(313, 52)
    Me.txtShip_Fax.Name = "txtShip_Fax"
    Me.txtShip_Fax.Size = New System.Drawing.Size(125, 20)
    Me.txtShip_Fax.TabIndex = 281
    Me.txtShip_Address.BackColor = System.Drawing.SystemColors.Window
    Me.txtShip_Address.Location = New System.Drawing.Point(89, 9)
    Me.txtShip_Address.Multiline = True
    Me.txtShip_Address.Name = "txtShip_Address"
    Me.txtShip_Address.ReadOnly = True
    Me.txtShip_Address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtShip_Address.Size = New System.Drawing.Size(299, 41)
    Me.txtShip_Address.TabIndex = 276
    Me.txtShip_Phone.Location = New System.Drawing.Point(89, 52)
    Me.txtShip_Phone.Name = "txtShip_Phone"
    Me.txtShip_Phone.Size = New System.Drawing.Size(133, 20)
    Me.txtShip_Phone.TabIndex = 280
    Me.lblShip_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblShip_Fax.Location = New System.Drawing.Point(246, 55)
    Me.lblShip_Fax.Name = "lblShip_Fax"
    Me.lblShip_Fax.Size = New System.Drawing.Size(59, 13)
    Me.lblShip_Fax.TabIndex = 279
    Me.lblShip_Fax.Text = "โทรสาร"
    Me.lblShip_Fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblShip_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblShip_Phone.Location = New System.Drawing.Point(23, 52)
    Me.lblShip_Phone.Name = "lblShip_Phone"
    Me.lblShip_Phone.Size = New System.Drawing.Size(60, 13)
    Me.lblShip_Phone.TabIndex = 278
    Me.lblShip_Phone.Text = "โทรศัพท์"
    Me.lblShip_Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.lblShip_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lblShip_Address.Location = New System.Drawing.Point(6, 16)
    Me.lblShip_Address.Name = "lblShip_Address"
    Me.lblShip_Address.Size = New System.Drawing.Size(81, 13)
    Me.lblShip_Address.TabIndex = 277
    Me.lblShip_Address.Text = "ที่อยู่จัดส่ง"
    Me.lblShip_Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.gbAmountSummary.Controls.Add(Me.Label22)
    Me.gbAmountSummary.Controls.Add(Me.lblFlo5)
    Me.gbAmountSummary.Controls.Add(Me.txtFlo5)
    Me.gbAmountSummary.Controls.Add(Me.txtStr10)
    Me.gbAmountSummary.Controls.Add(Me.lblStr10)
    Me.gbAmountSummary.Controls.Add(Me.lblPercent2)
    Me.gbAmountSummary.Controls.Add(Me.chkVAT)
    Me.gbAmountSummary.Controls.Add(Me.lblCurrency1)
    Me.gbAmountSummary.Controls.Add(Me.txtSubtotal)
    Me.gbAmountSummary.Controls.Add(Me.lblCurrency5)
    Me.gbAmountSummary.Controls.Add(Me.lblCurrency2)
    Me.gbAmountSummary.Controls.Add(Me.lblCurrency4)
    Me.gbAmountSummary.Controls.Add(Me.lblDeposit_Amt)
    Me.gbAmountSummary.Controls.Add(Me.lblCurrency3)
    Me.gbAmountSummary.Controls.Add(Me.txtNet_Amt)
    Me.gbAmountSummary.Controls.Add(Me.txtDeposit_Amt)
    Me.gbAmountSummary.Controls.Add(Me.lblNet_Amt)
    Me.gbAmountSummary.Controls.Add(Me.txtVAT)
    Me.gbAmountSummary.Controls.Add(Me.lblPercent1)
    Me.gbAmountSummary.Controls.Add(Me.lblDiscount_Amt)
    Me.gbAmountSummary.Controls.Add(Me.txtVAT_Percent)
    Me.gbAmountSummary.Controls.Add(Me.lblSubtotal)
    Me.gbAmountSummary.Controls.Add(Me.txtDiscount_Amt)
    Me.gbAmountSummary.Controls.Add(Me.txtDiscount_Percent)
    Me.gbAmountSummary.Location = New System.Drawing.Point(497, 3)
    Me.gbAmountSummary.Name = "gbAmountSummary"
    Me.gbAmountSummary.Size = New System.Drawing.Size(489, 161)
    Me.gbAmountSummary.TabIndex = 238
    Me.gbAmountSummary.TabStop = False
    Me.gbAmountSummary.Text = "สรุปยอดเงิน"
    Me.txtStr10.Location = New System.Drawing.Point(77, 126)
    Me.txtStr10.Multiline = True
    Me.txtStr10.Name = "txtStr10"
    Me.txtStr10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtStr10.Size = New System.Drawing.Size(352, 29)
    Me.txtStr10.TabIndex = 255
    Me.lblStr10.Location = New System.Drawing.Point(8, 121)
    Me.lblStr10.Name = "lblStr10"
    Me.lblStr10.Size = New System.Drawing.Size(65, 40)
    Me.lblStr10.TabIndex = 256
    Me.lblStr10.Text = "หมายเหตุ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ส่วนลด"
    Me.lblStr10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.tbpVisible.Controls.Add(Me.btnPayment)
    Me.tbpVisible.Location = New System.Drawing.Point(4, 22)
    Me.tbpVisible.Name = "tbpVisible"
    Me.tbpVisible.Padding = New System.Windows.Forms.Padding(3)
    Me.tbpVisible.Size = New System.Drawing.Size(992, 167)
    Me.tbpVisible.TabIndex = 2
    Me.tbpVisible.Text = "ซ่อน"
    Me.tbpVisible.UseVisualStyleBackColor = True
    Me.btnPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.btnPayment.Image = CType(resources.GetObject("btnPayment.Image"), System.Drawing.Image)
    Me.btnPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnPayment.Location = New System.Drawing.Point(476, 59)
    Me.btnPayment.Name = "btnPayment"
    Me.btnPayment.Size = New System.Drawing.Size(107, 38)
    Me.btnPayment.TabIndex = 260
    Me.btnPayment.Text = "    Payment"
    Me.btnPayment.UseVisualStyleBackColor = True
    Me.btnPayment.Visible = False
    Me.gbPrintReport.Controls.Add(Me.btnPrint)
    Me.gbPrintReport.Controls.Add(Me.lblHideWeight)
    Me.gbPrintReport.Controls.Add(Me.cboPrint)
    Me.gbPrintReport.Location = New System.Drawing.Point(546, 651)
    Me.gbPrintReport.Name = "gbPrintReport"
    Me.gbPrintReport.Size = New System.Drawing.Size(334, 53)
    Me.gbPrintReport.TabIndex = 256
    Me.gbPrintReport.TabStop = False
    Me.gbPrintReport.Text = "รายงาน"
    Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
    Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnPrint.Location = New System.Drawing.Point(214, 10)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(106, 38)
    Me.btnPrint.TabIndex = 3
    Me.btnPrint.Text = "     พิมพ์"
    Me.btnPrint.UseVisualStyleBackColor = True
    Me.lblHideWeight.AutoSize = True
    Me.lblHideWeight.Location = New System.Drawing.Point(298, 23)
    Me.lblHideWeight.Name = "lblHideWeight"
    Me.lblHideWeight.Size = New System.Drawing.Size(39, 13)
    Me.lblHideWeight.TabIndex = 3
    Me.lblHideWeight.Text = "Label3"
    Me.lblHideWeight.Visible = False
    Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboPrint.FormattingEnabled = True
    Me.cboPrint.Location = New System.Drawing.Point(6, 15)
    Me.cboPrint.Name = "cboPrint"
    Me.cboPrint.Size = New System.Drawing.Size(202, 21)
    Me.cboPrint.TabIndex = 2
    Me.btnEdit.Image = Global.BelvaLia.My.Resources.Resources.แก้ไขรายการ
    Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnEdit.Location = New System.Drawing.Point(116, 654)
    Me.btnEdit.Name = "btnEdit"
    Me.btnEdit.Size = New System.Drawing.Size(106, 38)
    Me.btnEdit.TabIndex = 257
    Me.btnEdit.Text = "     แก้ไข(F2)"
    Me.btnEdit.UseVisualStyleBackColor = True
    Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
    Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCancel.Location = New System.Drawing.Point(434, 654)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(106, 38)
    Me.btnCancel.TabIndex = 258
    Me.btnCancel.Text = "ยกเลิก"
    Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCancel.UseVisualStyleBackColor = True
    Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.btnConfirm.Image = Global.BelvaLia.My.Resources.Resources.ยืนยันรายการ
    Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnConfirm.Location = New System.Drawing.Point(222, 654)
    Me.btnConfirm.Name = "btnConfirm"
    Me.btnConfirm.Size = New System.Drawing.Size(106, 38)
    Me.btnConfirm.TabIndex = 259
    Me.btnConfirm.Text = "      ยืนยัน"
    Me.btnConfirm.UseVisualStyleBackColor = True
    Me.BackgroundWorker1.WorkerReportsProgress = True
    Me.BackgroundWorker1.WorkerSupportsCancellation = True
    Me.CmdResetStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.CmdResetStatus.Image = Global.BelvaLia.My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
    Me.CmdResetStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.CmdResetStatus.Location = New System.Drawing.Point(328, 654)
    Me.CmdResetStatus.Name = "CmdResetStatus"
    Me.CmdResetStatus.Size = New System.Drawing.Size(106, 38)
    Me.CmdResetStatus.TabIndex = 260
    Me.CmdResetStatus.Text = "     คืนสถาานะ"
    Me.CmdResetStatus.UseVisualStyleBackColor = True
    Me.TabPage3.Controls.Add(Me.grdStorageCharge)
    Me.TabPage3.Controls.Add(Me.btn_Show_Storage)
    Me.TabPage3.Location = New System.Drawing.Point(4, 22)
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage3.Size = New System.Drawing.Size(988, 433)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "รายการค่าบริการต่อวัน"
    Me.TabPage3.UseVisualStyleBackColor = True
    Me.grdStorageCharge.AllowUserToAddRows = False
    Me.grdStorageCharge.AllowUserToDeleteRows = False
    Me.grdStorageCharge.AllowUserToOrderColumns = True
    Me.grdStorageCharge.AllowUserToResizeRows = False
    Me.grdStorageCharge.BackgroundColor = System.Drawing.Color.White
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.grdStorageCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.grdStorageCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.grdStorageCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.add_Date, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.Column9, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.Column11, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.Column12, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.Column13, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn38, Me.Column3, Me.Column4, Me.Column14, Me.Column6, Me.Charge_Value, Me.Unit, Me.col_StorageDay, Me.col_StorageGroupDay, Me.Column7, Me.Column5, Me.Column8, Me.Charge_Storage, Me.OverFlow_Rental_Unit_Charge_desc, Me.Storage_Charge, Me.Column10, Me.OverFlow, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn41, Me.Total_Qty_OverFlow_BF, Me.Total_Qty_OverFlow_IN, Me.Total_Qty_OverFlow_OUT, Me.Total_Qty_OverFlow_BAL, Me.Total_Qty_OverFlow, Me.Weight_OverFlow_BF, Me.Weight_OverFlow_IN, Me.Weight_OverFlow_OUT, Me.Weight_OverFlow_BAL, Me.Weight_OverFlow, Me.Volume_OverFlow_BF, Me.Volume_OverFlow_IN, Me.Volume_OverFlow_OUT, Me.Volume_OverFlow_BAL, Me.Volume_OverFlow, Me.RT_OverFlow_BF, Me.RT_OverFlow_IN, Me.RT_OverFlow_OUT, Me.RT_OverFlow_BAL, Me.RT_OverFlow, Me.Pallet_OverFlow_BF, Me.Pallet_OverFlow_IN, Me.Pallet_OverFlow_OUT, Me.Pallet_OverFlow_BAL, Me.Pallet_OverFlow, Me.Overflow_Value, Me.Overflow_Value_StorageDay, Me.OverFlow_Rental_Unit_desc, Me.Charge_Overflow, Me.Overflow_Charge, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.RentalFix_Storage_Charge, Me.FreeDay, Me.Total_Qty_FreeDay, Me.Weight_FreeDay, Me.Volume_FreeDay, Me.Pallet_FreeDay, Me.DataGridViewTextBoxColumn44})
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.grdStorageCharge.DefaultCellStyle = DataGridViewCellStyle2
    Me.grdStorageCharge.Location = New System.Drawing.Point(3, 3)
    Me.grdStorageCharge.Name = "grdStorageCharge"
    Me.grdStorageCharge.RowHeadersWidth = 25
    Me.grdStorageCharge.Size = New System.Drawing.Size(979, 388)
    Me.grdStorageCharge.TabIndex = 261
    Me.add_Date.DataPropertyName = "Transaction_Date"
    DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    DataGridViewCellStyle3.Format = "dd/MM/yyyy"
    Me.add_Date.DefaultCellStyle = DataGridViewCellStyle3
    Me.add_Date.Frozen = True
    Me.add_Date.HeaderText = "Charge Date."
    Me.add_Date.Name = "add_Date"
    Me.add_Date.ReadOnly = True
    Me.add_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn20.DataPropertyName = "Total_Qty_BF"
    DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle4.Format = "N4"
    Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle4
    Me.DataGridViewTextBoxColumn20.HeaderText = "จำนวน(ยกมา)"
    Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
    Me.DataGridViewTextBoxColumn20.ReadOnly = True
    Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn21.DataPropertyName = "Weight_BF"
    DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle5.Format = "N4"
    Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle5
    Me.DataGridViewTextBoxColumn21.HeaderText = "น้ำหนัก(ยกมา)"
    Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
    Me.DataGridViewTextBoxColumn21.ReadOnly = True
    Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn22.DataPropertyName = "Volume_BF"
    DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle6.Format = "N4"
    Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle6
    Me.DataGridViewTextBoxColumn22.HeaderText = "ปริมาตร(ยกมา)"
    Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
    Me.DataGridViewTextBoxColumn22.ReadOnly = True
    Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column9.DataPropertyName = "RT_BF"
    DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle7.Format = "N4"
    Me.Column9.DefaultCellStyle = DataGridViewCellStyle7
    Me.Column9.HeaderText = "RT(ยกมา)"
    Me.Column9.Name = "Column9"
    Me.Column9.ReadOnly = True
    Me.DataGridViewTextBoxColumn23.DataPropertyName = "Pallet_BF"
    DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle8
    Me.DataGridViewTextBoxColumn23.HeaderText = "Pallet(ยกมา)"
    Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
    Me.DataGridViewTextBoxColumn23.ReadOnly = True
    Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn24.DataPropertyName = "Total_Qty_In"
    DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle9.Format = "N4"
    Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle9
    Me.DataGridViewTextBoxColumn24.HeaderText = "จำนวน(เข้า)"
    Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
    Me.DataGridViewTextBoxColumn24.ReadOnly = True
    Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn25.DataPropertyName = "Weight_In"
    DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle10.Format = "N4"
    Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle10
    Me.DataGridViewTextBoxColumn25.HeaderText = "น้ำหนัก(เข้า)"
    Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
    Me.DataGridViewTextBoxColumn25.ReadOnly = True
    Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn26.DataPropertyName = "Volume_In"
    DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle11.Format = "N4"
    Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle11
    Me.DataGridViewTextBoxColumn26.HeaderText = "ปริมาตร(เข้า)"
    Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
    Me.DataGridViewTextBoxColumn26.ReadOnly = True
    Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column11.DataPropertyName = "RT_In"
    DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle12.Format = "N4"
    Me.Column11.DefaultCellStyle = DataGridViewCellStyle12
    Me.Column11.HeaderText = "RT(เข้า)"
    Me.Column11.Name = "Column11"
    Me.Column11.ReadOnly = True
    Me.DataGridViewTextBoxColumn27.DataPropertyName = "Pallet_In"
    DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle13
    Me.DataGridViewTextBoxColumn27.HeaderText = "Pallet(เข้า)"
    Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
    Me.DataGridViewTextBoxColumn27.ReadOnly = True
    Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn28.DataPropertyName = "Total_Qty_Out"
    DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle14.Format = "N4"
    Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle14
    Me.DataGridViewTextBoxColumn28.HeaderText = "จำนวน(ออก)"
    Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
    Me.DataGridViewTextBoxColumn28.ReadOnly = True
    Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn29.DataPropertyName = "Weight_Out"
    DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle15.Format = "N4"
    Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle15
    Me.DataGridViewTextBoxColumn29.HeaderText = "น้ำหนัก(ออก)"
    Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
    Me.DataGridViewTextBoxColumn29.ReadOnly = True
    Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn30.DataPropertyName = "Volume_Out"
    DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle16.Format = "N4"
    Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle16
    Me.DataGridViewTextBoxColumn30.HeaderText = "ปริมาตร(ออก)"
    Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
    Me.DataGridViewTextBoxColumn30.ReadOnly = True
    Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column12.DataPropertyName = "RT_Out"
    DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle17.Format = "N4"
    Me.Column12.DefaultCellStyle = DataGridViewCellStyle17
    Me.Column12.HeaderText = "RT(ออก)"
    Me.Column12.Name = "Column12"
    Me.Column12.ReadOnly = True
    Me.DataGridViewTextBoxColumn31.DataPropertyName = "Pallet_Out"
    DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle18
    Me.DataGridViewTextBoxColumn31.HeaderText = "Pallet(ออก)"
    Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
    Me.DataGridViewTextBoxColumn31.ReadOnly = True
    Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn32.DataPropertyName = "Total_Qty_Bal"
    DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle19.Format = "N4"
    Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle19
    Me.DataGridViewTextBoxColumn32.HeaderText = "จำนวน(เหลือ)"
    Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
    Me.DataGridViewTextBoxColumn32.ReadOnly = True
    Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn33.DataPropertyName = "Weight_Bal"
    DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle20.Format = "N4"
    Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle20
    Me.DataGridViewTextBoxColumn33.HeaderText = "น้ำหนัก(เหลือ)"
    Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
    Me.DataGridViewTextBoxColumn33.ReadOnly = True
    Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn34.DataPropertyName = "Volume_Bal"
    DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    DataGridViewCellStyle21.Format = "N4"
    Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle21
    Me.DataGridViewTextBoxColumn34.HeaderText = "ปริมาตร(เหลือ)"
    Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
    Me.DataGridViewTextBoxColumn34.ReadOnly = True
    Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column13.DataPropertyName = "RT_Bal"
  End Sub
 End Class
