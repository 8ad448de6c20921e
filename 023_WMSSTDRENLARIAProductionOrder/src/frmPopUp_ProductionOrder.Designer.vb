<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUp_ProductionOrder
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopUp_ProductionOrder))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label
        Me.gbPDOrder = New System.Windows.Forms.GroupBox
        Me.grdProductionOrder = New System.Windows.Forms.DataGridView
        Me.grbSearch = New System.Windows.Forms.GroupBox
        Me.chkRemain = New System.Windows.Forms.CheckBox
        Me.chkDate = New System.Windows.Forms.CheckBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.cboSearchCriteria = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Shift_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Machinery_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plant_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PackageDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colselectPackingBill = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colPack_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPack_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCountProduct = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Received_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Remain_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEmDoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_Name_en = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStatus_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Doctype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_Per_Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductionLine_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbPDOrder.SuspendLayout()
        CType(Me.grdProductionOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "ประเภทเอกสาร"
        '
        'gbPDOrder
        '
        Me.gbPDOrder.Controls.Add(Me.grdProductionOrder)
        Me.gbPDOrder.Location = New System.Drawing.Point(21, 118)
        Me.gbPDOrder.Name = "gbPDOrder"
        Me.gbPDOrder.Size = New System.Drawing.Size(864, 349)
        Me.gbPDOrder.TabIndex = 5
        Me.gbPDOrder.TabStop = False
        Me.gbPDOrder.Text = "ข้อมูลProductionOrder"
        '
        'grdProductionOrder
        '
        Me.grdProductionOrder.AllowUserToAddRows = False
        Me.grdProductionOrder.AllowUserToDeleteRows = False
        Me.grdProductionOrder.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductionOrder.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductionOrder.BackgroundColor = System.Drawing.Color.White
        Me.grdProductionOrder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductionOrder.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDate, Me.col_Shift_Index, Me.col_Machinery_Index, Me.col_Plant_Index, Me.col_PackageDesc, Me.col_Package_Index, Me.col_Sku_Index, Me.colselectPackingBill, Me.colPack_No, Me.colDoc, Me.colSku_Id, Me.colPack_index, Me.colCountProduct, Me.col_Received_Qty, Me.col_Remain_Qty, Me.colEmDoc, Me.col_Product_Name_th, Me.col_Product_Name_en, Me.colIndex, Me.colStatus_Id, Me.Col_Customer_index, Me.Col_Doctype, Me.Col_Qty_Per_Pallet, Me.col_ProductionLine_Index})
        Me.grdProductionOrder.Location = New System.Drawing.Point(6, 19)
        Me.grdProductionOrder.Name = "grdProductionOrder"
        Me.grdProductionOrder.RowHeadersVisible = False
        Me.grdProductionOrder.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductionOrder.Size = New System.Drawing.Size(853, 324)
        Me.grdProductionOrder.TabIndex = 2
        '
        'grbSearch
        '
        Me.grbSearch.Controls.Add(Me.chkRemain)
        Me.grbSearch.Controls.Add(Me.chkDate)
        Me.grbSearch.Controls.Add(Me.Label3)
        Me.grbSearch.Controls.Add(Me.cboDocumentType)
        Me.grbSearch.Controls.Add(Me.Label1)
        Me.grbSearch.Controls.Add(Me.DateTimePicker2)
        Me.grbSearch.Controls.Add(Me.DateTimePicker1)
        Me.grbSearch.Controls.Add(Me.lblSearchfrom)
        Me.grbSearch.Controls.Add(Me.cboSearchCriteria)
        Me.grbSearch.Controls.Add(Me.txtSearchKey)
        Me.grbSearch.Controls.Add(Me.btnSearch)
        Me.grbSearch.Location = New System.Drawing.Point(21, 12)
        Me.grbSearch.Name = "grbSearch"
        Me.grbSearch.Size = New System.Drawing.Size(864, 100)
        Me.grbSearch.TabIndex = 4
        Me.grbSearch.TabStop = False
        Me.grbSearch.Text = "ค้นหา"
        '
        'chkRemain
        '
        Me.chkRemain.AutoSize = True
        Me.chkRemain.Checked = True
        Me.chkRemain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemain.Location = New System.Drawing.Point(256, 20)
        Me.chkRemain.Name = "chkRemain"
        Me.chkRemain.Size = New System.Drawing.Size(107, 17)
        Me.chkRemain.TabIndex = 12
        Me.chkRemain.Text = "จำนวนค้างรับ > 0"
        Me.chkRemain.UseVisualStyleBackColor = True
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(24, 67)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(71, 17)
        Me.chkDate.TabIndex = 10
        Me.chkDate.Text = "วันสั่งผลิต"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(93, 16)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(142, 21)
        Me.cboDocumentType.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(219, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ถึง"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(257, 68)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker2.TabIndex = 5
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(96, 68)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(101, 20)
        Me.DateTimePicker1.TabIndex = 4
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(43, 46)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 0
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'cboSearchCriteria
        '
        Me.cboSearchCriteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchCriteria.FormattingEnabled = True
        Me.cboSearchCriteria.Items.AddRange(New Object() {"เลขที่เอกสาร", "รหัสสินค้า"})
        Me.cboSearchCriteria.Location = New System.Drawing.Point(93, 43)
        Me.cboSearchCriteria.Name = "cboSearchCriteria"
        Me.cboSearchCriteria.Size = New System.Drawing.Size(142, 21)
        Me.cboSearchCriteria.TabIndex = 1
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(256, 43)
        Me.txtSearchKey.MaxLength = 100
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(241, 20)
        Me.txtSearchKey.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(731, 22)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(123, 59)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(21, 473)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(100, 38)
        Me.btnSelect.TabIndex = 6
        Me.btnSelect.Text = "เลือก"
        Me.btnSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(775, 473)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'colDate
        '
        Me.colDate.DataPropertyName = "ProductionOrder_date"
        Me.colDate.HeaderText = "วันที่"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        '
        'col_Shift_Index
        '
        Me.col_Shift_Index.DataPropertyName = "Shift_Index"
        Me.col_Shift_Index.HeaderText = "Shift_Index"
        Me.col_Shift_Index.Name = "col_Shift_Index"
        Me.col_Shift_Index.Visible = False
        '
        'col_Machinery_Index
        '
        Me.col_Machinery_Index.DataPropertyName = "Machinery_Index"
        Me.col_Machinery_Index.HeaderText = "Machinery_Index"
        Me.col_Machinery_Index.Name = "col_Machinery_Index"
        Me.col_Machinery_Index.Visible = False
        '
        'col_Plant_Index
        '
        Me.col_Plant_Index.DataPropertyName = "Plant_Index"
        Me.col_Plant_Index.HeaderText = "Plant_Index"
        Me.col_Plant_Index.Name = "col_Plant_Index"
        Me.col_Plant_Index.Visible = False
        '
        'col_PackageDesc
        '
        Me.col_PackageDesc.DataPropertyName = "PackageDesc"
        Me.col_PackageDesc.HeaderText = "PackageDesc"
        Me.col_PackageDesc.Name = "col_PackageDesc"
        Me.col_PackageDesc.Visible = False
        '
        'col_Package_Index
        '
        Me.col_Package_Index.DataPropertyName = "Package_Index"
        Me.col_Package_Index.HeaderText = "Package_Index"
        Me.col_Package_Index.Name = "col_Package_Index"
        Me.col_Package_Index.Visible = False
        '
        'col_Sku_Index
        '
        Me.col_Sku_Index.DataPropertyName = "Sku_Index"
        Me.col_Sku_Index.HeaderText = "Sku_Index"
        Me.col_Sku_Index.Name = "col_Sku_Index"
        Me.col_Sku_Index.Visible = False
        '
        'colselectPackingBill
        '
        Me.colselectPackingBill.DataPropertyName = "selected"
        Me.colselectPackingBill.FalseValue = "0"
        Me.colselectPackingBill.HeaderText = "เลือกรับ"
        Me.colselectPackingBill.IndeterminateValue = "0"
        Me.colselectPackingBill.Name = "colselectPackingBill"
        Me.colselectPackingBill.ReadOnly = True
        Me.colselectPackingBill.TrueValue = "1"
        Me.colselectPackingBill.Visible = False
        Me.colselectPackingBill.Width = 50
        '
        'colPack_No
        '
        Me.colPack_No.DataPropertyName = "ProductionOrder_No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPack_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPack_No.HeaderText = "เลขที่ใบแผนการผลิต"
        Me.colPack_No.Name = "colPack_No"
        Me.colPack_No.ReadOnly = True
        Me.colPack_No.Width = 140
        '
        'colDoc
        '
        Me.colDoc.DataPropertyName = "Document"
        Me.colDoc.HeaderText = "ประเภทงาน"
        Me.colDoc.Name = "colDoc"
        Me.colDoc.ReadOnly = True
        Me.colDoc.Width = 150
        '
        'colSku_Id
        '
        Me.colSku_Id.DataPropertyName = "Sku_Id"
        Me.colSku_Id.HeaderText = "รหัสสินค้า"
        Me.colSku_Id.Name = "colSku_Id"
        Me.colSku_Id.ReadOnly = True
        '
        'colPack_index
        '
        Me.colPack_index.DataPropertyName = "PackageDesc"
        Me.colPack_index.HeaderText = "หน่วย"
        Me.colPack_index.Name = "colPack_index"
        Me.colPack_index.ReadOnly = True
        '
        'colCountProduct
        '
        Me.colCountProduct.DataPropertyName = "Qty_Product"
        Me.colCountProduct.HeaderText = "จำนวนสินค้า"
        Me.colCountProduct.Name = "colCountProduct"
        Me.colCountProduct.ReadOnly = True
        '
        'col_Received_Qty
        '
        Me.col_Received_Qty.DataPropertyName = "Qty_Receive"
        Me.col_Received_Qty.HeaderText = "จำนวนที่รับ"
        Me.col_Received_Qty.Name = "col_Received_Qty"
        Me.col_Received_Qty.ReadOnly = True
        '
        'col_Remain_Qty
        '
        Me.col_Remain_Qty.DataPropertyName = "Remain_Qty"
        Me.col_Remain_Qty.HeaderText = "ค้างรับ"
        Me.col_Remain_Qty.Name = "col_Remain_Qty"
        Me.col_Remain_Qty.ReadOnly = True
        '
        'colEmDoc
        '
        Me.colEmDoc.DataPropertyName = "add_by"
        Me.colEmDoc.HeaderText = "ผู้ออกเอกสาร"
        Me.colEmDoc.Name = "colEmDoc"
        Me.colEmDoc.ReadOnly = True
        Me.colEmDoc.Width = 120
        '
        'col_Product_Name_th
        '
        Me.col_Product_Name_th.DataPropertyName = "Product_Name_th"
        Me.col_Product_Name_th.HeaderText = "Product_Name_th"
        Me.col_Product_Name_th.Name = "col_Product_Name_th"
        Me.col_Product_Name_th.Visible = False
        '
        'col_Product_Name_en
        '
        Me.col_Product_Name_en.DataPropertyName = "Product_Name_en"
        Me.col_Product_Name_en.HeaderText = "Product_Name_en"
        Me.col_Product_Name_en.Name = "col_Product_Name_en"
        Me.col_Product_Name_en.Visible = False
        '
        'colIndex
        '
        Me.colIndex.DataPropertyName = "ProductionOrder_Index"
        Me.colIndex.HeaderText = "Column1"
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Visible = False
        '
        'colStatus_Id
        '
        Me.colStatus_Id.DataPropertyName = "Status"
        Me.colStatus_Id.HeaderText = "Status_Id"
        Me.colStatus_Id.Name = "colStatus_Id"
        Me.colStatus_Id.ReadOnly = True
        Me.colStatus_Id.Visible = False
        '
        'Col_Customer_index
        '
        Me.Col_Customer_index.DataPropertyName = "Customer_index"
        Me.Col_Customer_index.HeaderText = "Customer_index"
        Me.Col_Customer_index.Name = "Col_Customer_index"
        Me.Col_Customer_index.ReadOnly = True
        Me.Col_Customer_index.Visible = False
        '
        'Col_Doctype
        '
        Me.Col_Doctype.DataPropertyName = "DocumentType_Index"
        Me.Col_Doctype.HeaderText = "Col_Doctype"
        Me.Col_Doctype.Name = "Col_Doctype"
        Me.Col_Doctype.ReadOnly = True
        Me.Col_Doctype.Visible = False
        '
        'Col_Qty_Per_Pallet
        '
        Me.Col_Qty_Per_Pallet.DataPropertyName = "Qty_Per_Pallet"
        Me.Col_Qty_Per_Pallet.HeaderText = "Qty_Per_Pallet"
        Me.Col_Qty_Per_Pallet.Name = "Col_Qty_Per_Pallet"
        Me.Col_Qty_Per_Pallet.Visible = False
        '
        'col_ProductionLine_Index
        '
        Me.col_ProductionLine_Index.HeaderText = "ProductionLine_Index"
        Me.col_ProductionLine_Index.Name = "col_ProductionLine_Index"
        Me.col_ProductionLine_Index.Visible = False
        '
        'frmPopUp_ProductionOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 545)
        Me.Controls.Add(Me.gbPDOrder)
        Me.Controls.Add(Me.grbSearch)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmPopUp_ProductionOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เลือกรายการ"
        Me.gbPDOrder.ResumeLayout(False)
        CType(Me.grdProductionOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSearch.ResumeLayout(False)
        Me.grbSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbPDOrder As System.Windows.Forms.GroupBox
    Friend WithEvents grbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents cboSearchCriteria As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemain As System.Windows.Forms.CheckBox
    Friend WithEvents grdProductionOrder As System.Windows.Forms.DataGridView
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Shift_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Machinery_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plant_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackageDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colselectPackingBill As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colPack_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPack_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCountProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Received_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Remain_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Product_Name_en As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Doctype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_Per_Pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductionLine_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
