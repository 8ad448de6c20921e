Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoice))
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'col_Type_Desc
        '
        Me.col_Type_Desc.ReadOnly = True
        '
        'Container_desc
        '
        Me.Container_desc.DataPropertyName = "Container_desc"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Container_desc.DefaultCellStyle = DataGridViewCellStyle26
        Me.Container_desc.HeaderText = "ประเภทตู้"
        Me.Container_desc.Name = "Container_desc"
        Me.Container_desc.ReadOnly = True
        '
        'VehicleType_desc
        '
        Me.VehicleType_desc.DataPropertyName = "VehicleType_desc"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.VehicleType_desc.DefaultCellStyle = DataGridViewCellStyle27
        Me.VehicleType_desc.HeaderText = "ประเภทรถ"
        Me.VehicleType_desc.Name = "VehicleType_desc"
        Me.VehicleType_desc.ReadOnly = True
        '
        'col_HandlingType_Desc
        '
        Me.col_HandlingType_Desc.DataPropertyName = "HandlingType_Desc"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_HandlingType_Desc.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_HandlingType_Desc.HeaderText = "HandlingType"
        Me.col_HandlingType_Desc.Name = "col_HandlingType_Desc"
        Me.col_HandlingType_Desc.ReadOnly = True
        '
        'col_Type_Index
        '
        Me.col_Type_Index.DataPropertyName = "Type_Index"
        Me.col_Type_Index.HeaderText = "Type_Index"
        Me.col_Type_Index.Name = "col_Type_Index"
        Me.col_Type_Index.Visible = False
        '
        'Col_Memo_Index
        '
        Me.Col_Memo_Index.DataPropertyName = "Memo_Index"
        Me.Col_Memo_Index.HeaderText = "Memo_Index"
        Me.Col_Memo_Index.Name = "Col_Memo_Index"
        Me.Col_Memo_Index.ReadOnly = True
        Me.Col_Memo_Index.Visible = False
        '
        'col_Memo_Item_Index
        '
        Me.col_Memo_Item_Index.DataPropertyName = "Memo_Item_Index"
        Me.col_Memo_Item_Index.HeaderText = "Memo_Item_Index"
        Me.col_Memo_Item_Index.Name = "col_Memo_Item_Index"
        Me.col_Memo_Item_Index.Visible = False
        '
        'ServiceChargeGroup_Index
        '
        Me.ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.Name = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.Visible = False
        '
        'Container_Index
        '
        Me.Container_Index.DataPropertyName = "Container_Index"
        Me.Container_Index.HeaderText = "Container_Index"
        Me.Container_Index.Name = "Container_Index"
        Me.Container_Index.Visible = False
        '
        'VehicleType_Index
        '
        Me.VehicleType_Index.DataPropertyName = "VehicleType_Index"
        Me.VehicleType_Index.HeaderText = "VehicleType_Index"
        Me.VehicleType_Index.Name = "VehicleType_Index"
        Me.VehicleType_Index.Visible = False
        '
        'Sku_Index
        '
        Me.Sku_Index.DataPropertyName = "Sku_Index"
        Me.Sku_Index.HeaderText = "Sku_Index"
        Me.Sku_Index.Name = "Sku_Index"
        Me.Sku_Index.Visible = False
        '
        'Col_SVIndex
        '
        Me.Col_SVIndex.DataPropertyName = "ServiceCharge_Index"
        Me.Col_SVIndex.HeaderText = "ServiceCharge_Index"
        Me.Col_SVIndex.Name = "Col_SVIndex"
        Me.Col_SVIndex.ReadOnly = True
        Me.Col_SVIndex.Visible = False
        '
        'ColDescription
        '
        Me.ColDescription.DataPropertyName = "Description"
        Me.ColDescription.HeaderText = "รายละเอียด/Unit"
        Me.ColDescription.Name = "ColDescription"
        Me.ColDescription.Visible = False
        Me.ColDescription.Width = 180
        '
        'ColPackage
        '
        Me.ColPackage.DataPropertyName = "Package"
        Me.ColPackage.HeaderText = "หน่วย"
        Me.ColPackage.Name = "ColPackage"
        Me.ColPackage.Visible = False
        Me.ColPackage.Width = 80
        '
        'ColCurrency
        '
        Me.ColCurrency.DataPropertyName = "Currency"
        Me.ColCurrency.HeaderText = "สกุลเงิน"
        Me.ColCurrency.Name = "ColCurrency"
        Me.ColCurrency.Visible = False
        Me.ColCurrency.Width = 80
        '
        'ColIndex
        '
        Me.ColIndex.DataPropertyName = "InvoiceItem_Index"
        Me.ColIndex.HeaderText = "ColIndex"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.Visible = False
        '
        'ColId
        '
        Me.ColId.DataPropertyName = "Charge_Status"
        Me.ColId.HeaderText = "ColId"
        Me.ColId.Name = "ColId"
        Me.ColId.Visible = False
        '
        'ServiceCharge_Type
        '
        Me.ServiceCharge_Type.DataPropertyName = "ServiceCharge_Type"
        Me.ServiceCharge_Type.HeaderText = "ServiceCharge_Type"
        Me.ServiceCharge_Type.Name = "ServiceCharge_Type"
        Me.ServiceCharge_Type.Visible = False
        '
        'NewRow
        '
        Me.NewRow.DataPropertyName = "NewRow"
        Me.NewRow.HeaderText = "NewRow"
        Me.NewRow.Name = "NewRow"
        Me.NewRow.Visible = False
        '
        'DocumentPlan_Index
        '
        Me.DocumentPlan_Index.DataPropertyName = "DocumentPlan_Index"
        Me.DocumentPlan_Index.HeaderText = "DocumentPlan_Index"
        Me.DocumentPlan_Index.Name = "DocumentPlan_Index"
        Me.DocumentPlan_Index.Visible = False
        Me.DocumentPlan_Index.Width = 120
        '
        'DocumentPlan_No
        '
        Me.DocumentPlan_No.DataPropertyName = "DocumentPlan_No"
        Me.DocumentPlan_No.HeaderText = "เลขที่เอกสารตั้งต้น"
        Me.DocumentPlan_No.Name = "DocumentPlan_No"
        Me.DocumentPlan_No.Width = 120
        '
        'DocumentPlan_Date
        '
        Me.DocumentPlan_Date.DataPropertyName = "DocumentPlan_Date"
        Me.DocumentPlan_Date.HeaderText = "วันที่เอกสารตั้งต้น"
        Me.DocumentPlan_Date.Name = "DocumentPlan_Date"
        Me.DocumentPlan_Date.Width = 120
        '
        'Process_Id
        '
        Me.Process_Id.DataPropertyName = "Process_Id"
        Me.Process_Id.HeaderText = "Process_Id"
        Me.Process_Id.Name = "Process_Id"
        Me.Process_Id.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(568, 386)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(101, 38)
        Me.btnDelete.TabIndex = 231
        Me.btnDelete.Text = "ลบรายการ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnStorageCharge
        '
        Me.btnStorageCharge.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnStorageCharge.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnStorageCharge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStorageCharge.Location = New System.Drawing.Point(2, 386)
        Me.btnStorageCharge.Name = "btnStorageCharge"
        Me.btnStorageCharge.Size = New System.Drawing.Size(117, 38)
        Me.btnStorageCharge.TabIndex = 259
        Me.btnStorageCharge.Text = "ค่าบริการรายวัน"
        Me.btnStorageCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStorageCharge.UseVisualStyleBackColor = True
        '
        'btnSVChargeOther
        '
        Me.btnSVChargeOther.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSVChargeOther.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSVChargeOther.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSVChargeOther.Location = New System.Drawing.Point(236, 386)
        Me.btnSVChargeOther.Name = "btnSVChargeOther"
        Me.btnSVChargeOther.Size = New System.Drawing.Size(104, 38)
        Me.btnSVChargeOther.TabIndex = 252
        Me.btnSVChargeOther.Text = "คิดเงินเพิ่มเติม"
        Me.btnSVChargeOther.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSVChargeOther.UseVisualStyleBackColor = True
        '
        'btnSelectMemo
        '
        Me.btnSelectMemo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSelectMemo.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnSelectMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectMemo.Location = New System.Drawing.Point(121, 386)
        Me.btnSelectMemo.Name = "btnSelectMemo"
        Me.btnSelectMemo.Size = New System.Drawing.Size(113, 38)
        Me.btnSelectMemo.TabIndex = 250
        Me.btnSelectMemo.Text = "เอกสาร Memo"
        Me.btnSelectMemo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectMemo.UseVisualStyleBackColor = True
        '
        'btnAutoMemo
        '
        Me.btnAutoMemo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAutoMemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAutoMemo.Image = My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
        Me.btnAutoMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoMemo.Location = New System.Drawing.Point(343, 386)
        Me.btnAutoMemo.Name = "btnAutoMemo"
        Me.btnAutoMemo.Size = New System.Drawing.Size(107, 38)
        Me.btnAutoMemo.TabIndex = 254
        Me.btnAutoMemo.Text = "ดึงข้อมูลอัตโมัติ"
        Me.btnAutoMemo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAutoMemo.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(2, 194)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(996, 459)
        Me.TabControl1.TabIndex = 292
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(435, 30)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 262
        Me.Label22.Text = "บาท"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFlo5
        '
        Me.lblFlo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblFlo5.Location = New System.Drawing.Point(329, 14)
        Me.lblFlo5.Name = "lblFlo5"
        Me.lblFlo5.Size = New System.Drawing.Size(154, 13)
        Me.lblFlo5.TabIndex = 261
        Me.lblFlo5.Text = "คิดเงินขั้นต่ำ/ใบแจ้งหนี้"
        Me.lblFlo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFlo5
        '
        Me.txtFlo5.Location = New System.Drawing.Point(329, 30)
        Me.txtFlo5.Name = "txtFlo5"
        Me.txtFlo5.Size = New System.Drawing.Size(100, 20)
        Me.txtFlo5.TabIndex = 260
        Me.txtFlo5.Text = "0"
        Me.txtFlo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.pnlCharge_ServiceChargeGroup)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CmdResetStatus)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.gbPrintReport)
        Me.Controls.Add(Me.tbHeader)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInvoice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบแจ้งหนี้ วางบิล"
        Me.pnlCharge_ServiceChargeGroup.ResumeLayout(False)
        Me.pnlCharge_ServiceChargeGroup.PerformLayout()
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbHeader.ResumeLayout(False)
        Me.tbpHeader1.ResumeLayout(False)
        Me.tbpHeader1.PerformLayout()
        Me.tbpHeader2.ResumeLayout(False)
        Me.grbCustomer.ResumeLayout(False)
        Me.grbCustomer.PerformLayout()
        Me.gbShippingAddress.ResumeLayout(False)
        Me.gbShippingAddress.PerformLayout()
        Me.gbAmountSummary.ResumeLayout(False)
        Me.gbAmountSummary.PerformLayout()
        Me.tbpVisible.ResumeLayout(False)
        Me.gbPrintReport.ResumeLayout(False)
        Me.gbPrintReport.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdStorageCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdOtherCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.gbInvoiceItem.ResumeLayout(False)
        Me.gbInvoiceItem.PerformLayout()
        Me.pnlProgressBar.ResumeLayout(False)
        Me.pnlProgressBar.PerformLayout()
        Me.pnlSvChargeOther.ResumeLayout(False)
        Me.pnlSvChargeOther.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grdInvoiceItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
