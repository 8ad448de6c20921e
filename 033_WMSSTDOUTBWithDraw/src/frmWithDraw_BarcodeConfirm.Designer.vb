<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWithDraw_BarcodeConfirm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWithDraw_BarcodeConfirm))
        Me.txtBarcode_No = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grbPlan = New System.Windows.Forms.GroupBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.txtWithDraw_no = New System.Windows.Forms.TextBox()
        Me.lblWithDraw_no = New System.Windows.Forms.Label()
        Me.lblBarcode_No = New System.Windows.Forms.Label()
        Me.grbDetail = New System.Windows.Forms.GroupBox()
        Me.grdWithDrawItem_Barcode = New System.Windows.Forms.DataGridView()
        Me.col_Row = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_WithDraw_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_BarCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Product_Name_en = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_chkTotal_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbPlan.SuspendLayout()
        Me.grbDetail.SuspendLayout()
        CType(Me.grdWithDrawItem_Barcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtBarcode_No
        '
        Me.txtBarcode_No.Location = New System.Drawing.Point(113, 53)
        Me.txtBarcode_No.MaxLength = 200
        Me.txtBarcode_No.Name = "txtBarcode_No"
        Me.txtBarcode_No.Size = New System.Drawing.Size(190, 20)
        Me.txtBarcode_No.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Image = Global.WMS_STD_OUTB_WithDraw.My.Resources.Resources.ออกจากระบบ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(611, 487)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 38)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grbPlan
        '
        Me.grbPlan.Controls.Add(Me.txtQty)
        Me.grbPlan.Controls.Add(Me.lblQty)
        Me.grbPlan.Controls.Add(Me.txtWithDraw_no)
        Me.grbPlan.Controls.Add(Me.lblWithDraw_no)
        Me.grbPlan.Controls.Add(Me.txtBarcode_No)
        Me.grbPlan.Controls.Add(Me.lblBarcode_No)
        Me.grbPlan.Location = New System.Drawing.Point(8, 7)
        Me.grbPlan.Name = "grbPlan"
        Me.grbPlan.Size = New System.Drawing.Size(703, 86)
        Me.grbPlan.TabIndex = 0
        Me.grbPlan.TabStop = False
        Me.grbPlan.Text = "ข้อมูลการเบิกสินค้า"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(360, 53)
        Me.txtQty.MaxLength = 20
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(95, 20)
        Me.txtQty.TabIndex = 2
        Me.txtQty.Text = "1"
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQty.Location = New System.Drawing.Point(309, 56)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(45, 13)
        Me.lblQty.TabIndex = 4
        Me.lblQty.Text = "จำนวน"
        '
        'txtWithDraw_no
        '
        Me.txtWithDraw_no.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWithDraw_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWithDraw_no.Location = New System.Drawing.Point(113, 22)
        Me.txtWithDraw_no.Name = "txtWithDraw_no"
        Me.txtWithDraw_no.ReadOnly = True
        Me.txtWithDraw_no.Size = New System.Drawing.Size(190, 20)
        Me.txtWithDraw_no.TabIndex = 0
        '
        'lblWithDraw_no
        '
        Me.lblWithDraw_no.AutoSize = True
        Me.lblWithDraw_no.Location = New System.Drawing.Point(31, 25)
        Me.lblWithDraw_no.Name = "lblWithDraw_no"
        Me.lblWithDraw_no.Size = New System.Drawing.Size(63, 13)
        Me.lblWithDraw_no.TabIndex = 2
        Me.lblWithDraw_no.Text = "เลขที่ใบเบิก"
        '
        'lblBarcode_No
        '
        Me.lblBarcode_No.AutoSize = True
        Me.lblBarcode_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBarcode_No.Location = New System.Drawing.Point(6, 56)
        Me.lblBarcode_No.Name = "lblBarcode_No"
        Me.lblBarcode_No.Size = New System.Drawing.Size(101, 13)
        Me.lblBarcode_No.TabIndex = 3
        Me.lblBarcode_No.Text = "ตรวจสอบบาร์โค้ด"
        '
        'grbDetail
        '
        Me.grbDetail.Controls.Add(Me.grdWithDrawItem_Barcode)
        Me.grbDetail.Location = New System.Drawing.Point(8, 99)
        Me.grbDetail.Name = "grbDetail"
        Me.grbDetail.Size = New System.Drawing.Size(703, 382)
        Me.grbDetail.TabIndex = 18
        Me.grbDetail.TabStop = False
        Me.grbDetail.Text = "รายการที่เบิก"
        '
        'grdWithDrawItem_Barcode
        '
        Me.grdWithDrawItem_Barcode.AllowUserToAddRows = False
        Me.grdWithDrawItem_Barcode.AllowUserToDeleteRows = False
        Me.grdWithDrawItem_Barcode.AllowUserToResizeRows = False
        Me.grdWithDrawItem_Barcode.BackgroundColor = System.Drawing.Color.White
        Me.grdWithDrawItem_Barcode.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Row, Me.col_WithDraw_Index, Me.col_BarCode, Me.col_Sku_Id, Me.col_Sku_Index, Me.col_Product_Name_th, Me.col_Product_Name_en, Me.col_Total_Qty, Me.col_chkTotal_Qty})
        Me.grdWithDrawItem_Barcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWithDrawItem_Barcode.Location = New System.Drawing.Point(3, 16)
        Me.grdWithDrawItem_Barcode.Name = "grdWithDrawItem_Barcode"
        Me.grdWithDrawItem_Barcode.ReadOnly = True
        Me.grdWithDrawItem_Barcode.RowHeadersVisible = False
        Me.grdWithDrawItem_Barcode.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdWithDrawItem_Barcode.Size = New System.Drawing.Size(697, 363)
        Me.grdWithDrawItem_Barcode.TabIndex = 0
        '
        'col_Row
        '
        Me.col_Row.HeaderText = "Row"
        Me.col_Row.Name = "col_Row"
        Me.col_Row.ReadOnly = True
        Me.col_Row.Visible = False
        '
        'col_WithDraw_Index
        '
        Me.col_WithDraw_Index.DataPropertyName = "WithDraw_Index"
        Me.col_WithDraw_Index.HeaderText = "Document_Index"
        Me.col_WithDraw_Index.Name = "col_WithDraw_Index"
        Me.col_WithDraw_Index.ReadOnly = True
        Me.col_WithDraw_Index.Visible = False
        '
        'col_BarCode
        '
        Me.col_BarCode.DataPropertyName = "Barcode1"
        Me.col_BarCode.HeaderText = "บาร์โค้ด"
        Me.col_BarCode.Name = "col_BarCode"
        Me.col_BarCode.ReadOnly = True
        '
        'col_Sku_Id
        '
        Me.col_Sku_Id.DataPropertyName = "Sku_Id"
        Me.col_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.col_Sku_Id.Name = "col_Sku_Id"
        Me.col_Sku_Id.ReadOnly = True
        Me.col_Sku_Id.Width = 120
        '
        'col_Sku_Index
        '
        Me.col_Sku_Index.DataPropertyName = "Sku_Index"
        Me.col_Sku_Index.HeaderText = "Sku_Index"
        Me.col_Sku_Index.Name = "col_Sku_Index"
        Me.col_Sku_Index.ReadOnly = True
        Me.col_Sku_Index.Visible = False
        '
        'col_Product_Name_th
        '
        Me.col_Product_Name_th.DataPropertyName = "Product_Name_th"
        Me.col_Product_Name_th.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.col_Product_Name_th.Name = "col_Product_Name_th"
        Me.col_Product_Name_th.ReadOnly = True
        Me.col_Product_Name_th.Width = 120
        '
        'col_Product_Name_en
        '
        Me.col_Product_Name_en.DataPropertyName = "Product_Name_en"
        Me.col_Product_Name_en.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.col_Product_Name_en.Name = "col_Product_Name_en"
        Me.col_Product_Name_en.ReadOnly = True
        Me.col_Product_Name_en.Width = 150
        '
        'col_Total_Qty
        '
        Me.col_Total_Qty.DataPropertyName = "Total_Qty"
        Me.col_Total_Qty.HeaderText = "จำนวนที่เบิก"
        Me.col_Total_Qty.Name = "col_Total_Qty"
        Me.col_Total_Qty.ReadOnly = True
        '
        'col_chkTotal_Qty
        '
        Me.col_chkTotal_Qty.DataPropertyName = "chkTotal_Qty"
        Me.col_chkTotal_Qty.HeaderText = "จำนวนตรวจสอบ"
        Me.col_chkTotal_Qty.Name = "col_chkTotal_Qty"
        Me.col_chkTotal_Qty.ReadOnly = True
        '
        'btnConfirm
        '
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = CType(resources.GetObject("btnConfirm.Image"), System.Drawing.Image)
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(12, 487)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(110, 38)
        Me.btnConfirm.TabIndex = 1
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Plan_Type"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Document_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Document_No"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Document_Date"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Document_Type"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Product_Name_en"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Total_Qty"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวนที่เบิก"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "chkTotal_Qty"
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนตรวจสอบ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'frmWithDraw_BarcodeConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 534)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.grbDetail)
        Me.Controls.Add(Me.grbPlan)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWithDraw_BarcodeConfirm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ค้นหาเอกสารอ้างอิงการเบิก"
        Me.grbPlan.ResumeLayout(False)
        Me.grbPlan.PerformLayout()
        Me.grbDetail.ResumeLayout(False)
        CType(Me.grdWithDrawItem_Barcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBarcode_No As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grbPlan As System.Windows.Forms.GroupBox
    Friend WithEvents lblBarcode_No As System.Windows.Forms.Label
    Friend WithEvents grbDetail As System.Windows.Forms.GroupBox
    Friend WithEvents grdWithDrawItem_Barcode As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtWithDraw_no As System.Windows.Forms.TextBox
    Friend WithEvents lblWithDraw_no As System.Windows.Forms.Label
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Row As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_WithDraw_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_BarCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_Name_en As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_chkTotal_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
