<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderBarcode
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderBarcode))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.lblQty = New System.Windows.Forms.Label
        Me.grbSku_Detail = New System.Windows.Forms.GroupBox
        Me.grdSku_Detail = New System.Windows.Forms.DataGridView
        Me.col_Barcode1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_BarcodePackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Des_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Des_eng = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_Package = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_ItemStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbCondition = New System.Windows.Forms.GroupBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblPlot = New System.Windows.Forms.Label
        Me.txtPlot = New System.Windows.Forms.TextBox
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.txtBarCode = New System.Windows.Forms.TextBox
        Me.cbo_Pack = New System.Windows.Forms.ComboBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbSku_Detail.SuspendLayout()
        CType(Me.grdSku_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(440, 19)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(118, 20)
        Me.txtQty.TabIndex = 3
        Me.txtQty.Text = "1"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQty.Location = New System.Drawing.Point(368, 22)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(66, 13)
        Me.lblQty.TabIndex = 2
        Me.lblQty.Text = "จำนวนสินค้า"
        '
        'grbSku_Detail
        '
        Me.grbSku_Detail.Controls.Add(Me.grdSku_Detail)
        Me.grbSku_Detail.Location = New System.Drawing.Point(8, 97)
        Me.grbSku_Detail.Name = "grbSku_Detail"
        Me.grbSku_Detail.Size = New System.Drawing.Size(565, 360)
        Me.grbSku_Detail.TabIndex = 1
        Me.grbSku_Detail.TabStop = False
        Me.grbSku_Detail.Text = "รายการสินค้า"
        '
        'grdSku_Detail
        '
        Me.grdSku_Detail.AllowUserToAddRows = False
        Me.grdSku_Detail.AllowUserToDeleteRows = False
        Me.grdSku_Detail.AllowUserToResizeRows = False
        Me.grdSku_Detail.BackgroundColor = System.Drawing.Color.White
        Me.grdSku_Detail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSku_Detail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Barcode1, Me.col_BarcodePackage, Me.col_Sku_ID, Me.col_Sku_Index, Me.col_Sku_Des_th, Me.col_Sku_Des_eng, Me.cbo_Package, Me.col_Package, Me.col_Package_Index, Me.col_Qty, Me.cbo_ItemStatus, Me.col_Plot})
        Me.grdSku_Detail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSku_Detail.Location = New System.Drawing.Point(3, 16)
        Me.grdSku_Detail.Name = "grdSku_Detail"
        Me.grdSku_Detail.RowHeadersVisible = False
        Me.grdSku_Detail.Size = New System.Drawing.Size(559, 341)
        Me.grdSku_Detail.TabIndex = 0
        '
        'col_Barcode1
        '
        Me.col_Barcode1.DataPropertyName = "Barcode1"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Yellow
        Me.col_Barcode1.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Barcode1.HeaderText = "บาร์โค้ดสินค้า"
        Me.col_Barcode1.Name = "col_Barcode1"
        Me.col_Barcode1.Visible = False
        '
        'col_BarcodePackage
        '
        Me.col_BarcodePackage.DataPropertyName = "Barcode"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_BarcodePackage.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_BarcodePackage.HeaderText = "บาร์โค้ด Package"
        Me.col_BarcodePackage.Name = "col_BarcodePackage"
        Me.col_BarcodePackage.Width = 150
        '
        'col_Sku_ID
        '
        Me.col_Sku_ID.DataPropertyName = "Sku_ID"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Sku_ID.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Sku_ID.HeaderText = "รหัส SKU"
        Me.col_Sku_ID.Name = "col_Sku_ID"
        Me.col_Sku_ID.ReadOnly = True
        Me.col_Sku_ID.Width = 150
        '
        'col_Sku_Index
        '
        Me.col_Sku_Index.DataPropertyName = "Sku_Index"
        Me.col_Sku_Index.HeaderText = "sku_index"
        Me.col_Sku_Index.Name = "col_Sku_Index"
        Me.col_Sku_Index.ReadOnly = True
        Me.col_Sku_Index.Visible = False
        '
        'col_Sku_Des_th
        '
        Me.col_Sku_Des_th.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Sku_Des_th.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Sku_Des_th.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.col_Sku_Des_th.Name = "col_Sku_Des_th"
        Me.col_Sku_Des_th.ReadOnly = True
        Me.col_Sku_Des_th.Width = 200
        '
        'col_Sku_Des_eng
        '
        Me.col_Sku_Des_eng.DataPropertyName = "Product_Name_eng"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Sku_Des_eng.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Sku_Des_eng.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.col_Sku_Des_eng.Name = "col_Sku_Des_eng"
        Me.col_Sku_Des_eng.ReadOnly = True
        Me.col_Sku_Des_eng.Width = 150
        '
        'cbo_Package
        '
        Me.cbo_Package.DataPropertyName = "Package_Index"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbo_Package.DefaultCellStyle = DataGridViewCellStyle4
        Me.cbo_Package.HeaderText = "หน่วยที่เบิก"
        Me.cbo_Package.Name = "cbo_Package"
        Me.cbo_Package.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbo_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_Package
        '
        Me.col_Package.DataPropertyName = "Package"
        Me.col_Package.HeaderText = "Package"
        Me.col_Package.Name = "col_Package"
        Me.col_Package.Visible = False
        '
        'col_Package_Index
        '
        Me.col_Package_Index.DataPropertyName = "Package_Index"
        Me.col_Package_Index.HeaderText = "Package_Index"
        Me.col_Package_Index.Name = "col_Package_Index"
        Me.col_Package_Index.ReadOnly = True
        Me.col_Package_Index.Visible = False
        '
        'col_Qty
        '
        Me.col_Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle7.NullValue = "0"
        Me.col_Qty.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_Qty.HeaderText = "จำนวนสินค้า"
        Me.col_Qty.Name = "col_Qty"
        Me.col_Qty.Width = 120
        '
        'cbo_ItemStatus
        '
        Me.cbo_ItemStatus.DataPropertyName = "Status"
        Me.cbo_ItemStatus.HeaderText = "สถานะสินค้า"
        Me.cbo_ItemStatus.Name = "cbo_ItemStatus"
        Me.cbo_ItemStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbo_ItemStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_Plot
        '
        Me.col_Plot.DataPropertyName = "Plot"
        Me.col_Plot.HeaderText = "Lot/Batch"
        Me.col_Plot.Name = "col_Plot"
        '
        'grbCondition
        '
        Me.grbCondition.Controls.Add(Me.cboStatus)
        Me.grbCondition.Controls.Add(Me.lblStatus)
        Me.grbCondition.Controls.Add(Me.lblPlot)
        Me.grbCondition.Controls.Add(Me.txtPlot)
        Me.grbCondition.Controls.Add(Me.lblBarcode)
        Me.grbCondition.Controls.Add(Me.txtBarCode)
        Me.grbCondition.Controls.Add(Me.lblQty)
        Me.grbCondition.Controls.Add(Me.txtQty)
        Me.grbCondition.Controls.Add(Me.cbo_Pack)
        Me.grbCondition.Location = New System.Drawing.Point(8, 4)
        Me.grbCondition.Name = "grbCondition"
        Me.grbCondition.Size = New System.Drawing.Size(564, 87)
        Me.grbCondition.TabIndex = 0
        Me.grbCondition.TabStop = False
        Me.grbCondition.Text = "ค้นหาสินค้า"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(440, 48)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(121, 21)
        Me.cboStatus.TabIndex = 7
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(368, 52)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(64, 13)
        Me.lblStatus.TabIndex = 6
        Me.lblStatus.Text = "สถานะสินค้า"
        '
        'lblPlot
        '
        Me.lblPlot.AutoSize = True
        Me.lblPlot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPlot.Location = New System.Drawing.Point(17, 48)
        Me.lblPlot.Name = "lblPlot"
        Me.lblPlot.Size = New System.Drawing.Size(55, 13)
        Me.lblPlot.TabIndex = 4
        Me.lblPlot.Text = "Lot/Batch"
        '
        'txtPlot
        '
        Me.txtPlot.Location = New System.Drawing.Point(78, 45)
        Me.txtPlot.Name = "txtPlot"
        Me.txtPlot.Size = New System.Drawing.Size(251, 20)
        Me.txtPlot.TabIndex = 5
        '
        'lblBarcode
        '
        Me.lblBarcode.AutoSize = True
        Me.lblBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBarcode.Location = New System.Drawing.Point(28, 22)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(44, 13)
        Me.lblBarcode.TabIndex = 0
        Me.lblBarcode.Text = "บาร์โค้ด"
        '
        'txtBarCode
        '
        Me.txtBarCode.Location = New System.Drawing.Point(78, 19)
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(251, 20)
        Me.txtBarCode.TabIndex = 1
        '
        'cbo_Pack
        '
        Me.cbo_Pack.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Pack.FormattingEnabled = True
        Me.cbo_Pack.Location = New System.Drawing.Point(440, 48)
        Me.cbo_Pack.Name = "cbo_Pack"
        Me.cbo_Pack.Size = New System.Drawing.Size(25, 21)
        Me.cbo_Pack.TabIndex = 3
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(472, 463)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(7, 463)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(100, 38)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "ตกลง"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(113, 463)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(107, 38)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "       ลบรายการ"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Barcode1"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Yellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "บาร์โค้ด"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Barcode"
        Me.DataGridViewTextBoxColumn2.HeaderText = "บาร์โค้ด"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Sku_ID"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn4.HeaderText = "sku_index"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Product_Name_eng"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn6.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Package_Index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Qty"
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Plot"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Lot/Batch"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'frmOrderBarcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 513)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.grbCondition)
        Me.Controls.Add(Me.grbSku_Detail)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btnSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderBarcode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รับแบบบาร์โค้ด"
        Me.grbSku_Detail.ResumeLayout(False)
        CType(Me.grdSku_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCondition.ResumeLayout(False)
        Me.grbCondition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents grbSku_Detail As System.Windows.Forms.GroupBox
    Friend WithEvents grbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtBarCode As System.Windows.Forms.TextBox
    Friend WithEvents grdSku_Detail As System.Windows.Forms.DataGridView
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents lblPlot As System.Windows.Forms.Label
    Friend WithEvents txtPlot As System.Windows.Forms.TextBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_Pack As System.Windows.Forms.ComboBox
    Friend WithEvents col_Barcode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_BarcodePackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Des_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Des_eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_Package As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_ItemStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
