<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport_Order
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport_Order))
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.txtWorkSheet = New System.Windows.Forms.TextBox
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.gbInitialValue = New System.Windows.Forms.GroupBox
        Me.cboSKU_Package = New System.Windows.Forms.ComboBox
        Me.lblSKU_Package = New System.Windows.Forms.Label
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.btnSeachSku = New System.Windows.Forms.Button
        Me.txtSku_Id = New System.Windows.Forms.TextBox
        Me.lblSKU = New System.Windows.Forms.Label
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.gbBrowseFile = New System.Windows.Forms.GroupBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.lblWorkSheet = New System.Windows.Forms.Label
        Me.lblFilePath = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.gbPreview = New System.Windows.Forms.GroupBox
        Me.grdPreviewData = New System.Windows.Forms.DataGridView
        Me.Col_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocumentType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_MAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_HAWB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Delivery_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Delivery_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Delivery_Adress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Comment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblSumQty = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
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
        Me.gbInitialValue.SuspendLayout()
        Me.gbBrowseFile.SuspendLayout()
        Me.gbPreview.SuspendLayout()
        CType(Me.grdPreviewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(111, 17)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(375, 21)
        Me.cboDocumentType.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "*.xls"
        Me.OpenFileDialog1.Filter = "Excel File|*.xls"
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'lblItemStatus
        '
        Me.lblItemStatus.AutoSize = True
        Me.lblItemStatus.Location = New System.Drawing.Point(34, 71)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(70, 13)
        Me.lblItemStatus.TabIndex = 6
        Me.lblItemStatus.Text = "สถานะสินค้า :"
        '
        'lblDocumentType
        '
        Me.lblDocumentType.AutoSize = True
        Me.lblDocumentType.Location = New System.Drawing.Point(19, 20)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(85, 13)
        Me.lblDocumentType.TabIndex = 0
        Me.lblDocumentType.Text = "ประเภทเอกสาร :"
        '
        'txtWorkSheet
        '
        Me.txtWorkSheet.Location = New System.Drawing.Point(111, 45)
        Me.txtWorkSheet.Name = "txtWorkSheet"
        Me.txtWorkSheet.Size = New System.Drawing.Size(262, 20)
        Me.txtWorkSheet.TabIndex = 3
        Me.txtWorkSheet.Text = "Sheet1"
        '
        'txtFilePath
        '
        Me.txtFilePath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFilePath.Location = New System.Drawing.Point(111, 19)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(262, 20)
        Me.txtFilePath.TabIndex = 1
        '
        'gbInitialValue
        '
        Me.gbInitialValue.Controls.Add(Me.cboSKU_Package)
        Me.gbInitialValue.Controls.Add(Me.lblSKU_Package)
        Me.gbInitialValue.Controls.Add(Me.txtSku_Name)
        Me.gbInitialValue.Controls.Add(Me.btnSeachSku)
        Me.gbInitialValue.Controls.Add(Me.txtSku_Id)
        Me.gbInitialValue.Controls.Add(Me.lblSKU)
        Me.gbInitialValue.Controls.Add(Me.cboItemStatus)
        Me.gbInitialValue.Controls.Add(Me.lblItemStatus)
        Me.gbInitialValue.Controls.Add(Me.cboDocumentType)
        Me.gbInitialValue.Controls.Add(Me.lblDocumentType)
        Me.gbInitialValue.Location = New System.Drawing.Point(14, 88)
        Me.gbInitialValue.Name = "gbInitialValue"
        Me.gbInitialValue.Size = New System.Drawing.Size(593, 102)
        Me.gbInitialValue.TabIndex = 1
        Me.gbInitialValue.TabStop = False
        Me.gbInitialValue.Text = "กำหนดค่าเริ่มต้น"
        '
        'cboSKU_Package
        '
        Me.cboSKU_Package.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSKU_Package.FormattingEnabled = True
        Me.cboSKU_Package.Location = New System.Drawing.Point(370, 69)
        Me.cboSKU_Package.Name = "cboSKU_Package"
        Me.cboSKU_Package.Size = New System.Drawing.Size(116, 21)
        Me.cboSKU_Package.TabIndex = 9
        '
        'lblSKU_Package
        '
        Me.lblSKU_Package.AutoSize = True
        Me.lblSKU_Package.Location = New System.Drawing.Point(277, 71)
        Me.lblSKU_Package.Name = "lblSKU_Package"
        Me.lblSKU_Package.Size = New System.Drawing.Size(87, 13)
        Me.lblSKU_Package.TabIndex = 8
        Me.lblSKU_Package.Text = "หน่วยย่อยสินค้า :"
        '
        'txtSku_Name
        '
        Me.txtSku_Name.Location = New System.Drawing.Point(257, 43)
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.Size = New System.Drawing.Size(229, 20)
        Me.txtSku_Name.TabIndex = 5
        '
        'btnSeachSku
        '
        Me.btnSeachSku.Location = New System.Drawing.Point(227, 40)
        Me.btnSeachSku.Name = "btnSeachSku"
        Me.btnSeachSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSku.TabIndex = 4
        Me.btnSeachSku.Text = "..."
        Me.btnSeachSku.UseVisualStyleBackColor = True
        '
        'txtSku_Id
        '
        Me.txtSku_Id.Location = New System.Drawing.Point(111, 42)
        Me.txtSku_Id.MaxLength = 100
        Me.txtSku_Id.Name = "txtSku_Id"
        Me.txtSku_Id.Size = New System.Drawing.Size(110, 20)
        Me.txtSku_Id.TabIndex = 3
        '
        'lblSKU
        '
        Me.lblSKU.AutoSize = True
        Me.lblSKU.Location = New System.Drawing.Point(47, 43)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(57, 13)
        Me.lblSKU.TabIndex = 2
        Me.lblSKU.Text = "รหัส SKU :"
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(111, 67)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(140, 21)
        Me.cboItemStatus.TabIndex = 7
        '
        'gbBrowseFile
        '
        Me.gbBrowseFile.Controls.Add(Me.btnBrowse)
        Me.gbBrowseFile.Controls.Add(Me.txtWorkSheet)
        Me.gbBrowseFile.Controls.Add(Me.txtFilePath)
        Me.gbBrowseFile.Controls.Add(Me.lblWorkSheet)
        Me.gbBrowseFile.Controls.Add(Me.lblFilePath)
        Me.gbBrowseFile.Location = New System.Drawing.Point(14, 4)
        Me.gbBrowseFile.Name = "gbBrowseFile"
        Me.gbBrowseFile.Size = New System.Drawing.Size(593, 77)
        Me.gbBrowseFile.TabIndex = 0
        Me.gbBrowseFile.TabStop = False
        Me.gbBrowseFile.Text = "เลือก File "
        '
        'btnBrowse
        '
        Me.btnBrowse.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBrowse.Location = New System.Drawing.Point(379, 19)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(107, 38)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "เลือก..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'lblWorkSheet
        '
        Me.lblWorkSheet.AutoSize = True
        Me.lblWorkSheet.Location = New System.Drawing.Point(18, 48)
        Me.lblWorkSheet.Name = "lblWorkSheet"
        Me.lblWorkSheet.Size = New System.Drawing.Size(86, 13)
        Me.lblWorkSheet.TabIndex = 2
        Me.lblWorkSheet.Text = "ชื่อ Work Sheet :"
        '
        'lblFilePath
        '
        Me.lblFilePath.AutoSize = True
        Me.lblFilePath.Location = New System.Drawing.Point(17, 22)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(87, 13)
        Me.lblFilePath.TabIndex = 0
        Me.lblFilePath.Text = "ระบุที่อยู่ของ File :"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(500, 495)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(14, 495)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(115, 38)
        Me.btnImport.TabIndex = 3
        Me.btnImport.Text = "เริ่มนำเข้าข้อมูล"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'gbPreview
        '
        Me.gbPreview.Controls.Add(Me.grdPreviewData)
        Me.gbPreview.Controls.Add(Me.lblTotal)
        Me.gbPreview.Controls.Add(Me.lblSumQty)
        Me.gbPreview.Location = New System.Drawing.Point(13, 196)
        Me.gbPreview.Name = "gbPreview"
        Me.gbPreview.Size = New System.Drawing.Size(593, 293)
        Me.gbPreview.TabIndex = 2
        Me.gbPreview.TabStop = False
        Me.gbPreview.Text = "Preview Data"
        '
        'grdPreviewData
        '
        Me.grdPreviewData.AllowUserToAddRows = False
        Me.grdPreviewData.AllowUserToDeleteRows = False
        Me.grdPreviewData.AllowUserToOrderColumns = True
        Me.grdPreviewData.AllowUserToResizeColumns = False
        Me.grdPreviewData.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.grdPreviewData.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.grdPreviewData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPreviewData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_No, Me.Col_Customer, Me.Col_DocumentType, Me.Col_MAWB, Me.Col_HAWB, Me.Col_Qty, Me.Col_Weight, Me.Col_Delivery_No, Me.Col_Delivery_Date, Me.Col_Delivery_Adress, Me.Col_Comment})
        Me.grdPreviewData.Location = New System.Drawing.Point(6, 19)
        Me.grdPreviewData.Name = "grdPreviewData"
        Me.grdPreviewData.RowHeadersVisible = False
        Me.grdPreviewData.Size = New System.Drawing.Size(581, 247)
        Me.grdPreviewData.TabIndex = 0
        '
        'Col_No
        '
        Me.Col_No.DataPropertyName = "No"
        Me.Col_No.HeaderText = "ลำดับ"
        Me.Col_No.Name = "Col_No"
        Me.Col_No.Width = 57
        '
        'Col_Customer
        '
        Me.Col_Customer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Customer.DataPropertyName = "Customer"
        Me.Col_Customer.HeaderText = "บริษัท"
        Me.Col_Customer.Name = "Col_Customer"
        Me.Col_Customer.Width = 120
        '
        'Col_DocumentType
        '
        Me.Col_DocumentType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_DocumentType.DataPropertyName = "DocumentType"
        Me.Col_DocumentType.HeaderText = "ประเภทใบขน"
        Me.Col_DocumentType.Name = "Col_DocumentType"
        Me.Col_DocumentType.Width = 120
        '
        'Col_MAWB
        '
        Me.Col_MAWB.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_MAWB.DataPropertyName = "MAWB"
        Me.Col_MAWB.HeaderText = "M.A.W.B"
        Me.Col_MAWB.Name = "Col_MAWB"
        '
        'Col_HAWB
        '
        Me.Col_HAWB.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_HAWB.DataPropertyName = "HAWB"
        Me.Col_HAWB.HeaderText = "H.A.W.B"
        Me.Col_HAWB.Name = "Col_HAWB"
        '
        'Col_Qty
        '
        Me.Col_Qty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Qty.DataPropertyName = "Qty"
        Me.Col_Qty.HeaderText = "จำนวน"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.Width = 65
        '
        'Col_Weight
        '
        Me.Col_Weight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Weight.DataPropertyName = "Weight"
        Me.Col_Weight.HeaderText = "น้ำหนัก"
        Me.Col_Weight.Name = "Col_Weight"
        '
        'Col_Delivery_No
        '
        Me.Col_Delivery_No.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Delivery_No.DataPropertyName = "Delivery_No"
        Me.Col_Delivery_No.HeaderText = "เลขที่ใบส่งสินค้า"
        Me.Col_Delivery_No.Name = "Col_Delivery_No"
        Me.Col_Delivery_No.Width = 150
        '
        'Col_Delivery_Date
        '
        Me.Col_Delivery_Date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Delivery_Date.DataPropertyName = "Delivery_Date"
        Me.Col_Delivery_Date.HeaderText = "วันที่ส่งของ"
        Me.Col_Delivery_Date.Name = "Col_Delivery_Date"
        Me.Col_Delivery_Date.Width = 120
        '
        'Col_Delivery_Adress
        '
        Me.Col_Delivery_Adress.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Delivery_Adress.DataPropertyName = "Delivery_Adress"
        Me.Col_Delivery_Adress.HeaderText = "สถานที่ส่งของ"
        Me.Col_Delivery_Adress.Name = "Col_Delivery_Adress"
        Me.Col_Delivery_Adress.Width = 150
        '
        'Col_Comment
        '
        Me.Col_Comment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Comment.DataPropertyName = "Comment"
        Me.Col_Comment.HeaderText = "หมายเหตุ"
        Me.Col_Comment.Name = "Col_Comment"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(78, 273)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(52, 13)
        Me.lblTotal.TabIndex = 2
        Me.lblTotal.Text = "0 รายการ"
        '
        'lblSumQty
        '
        Me.lblSumQty.AutoSize = True
        Me.lblSumQty.Location = New System.Drawing.Point(6, 273)
        Me.lblSumQty.Name = "lblSumQty"
        Me.lblSumQty.Size = New System.Drawing.Size(65, 13)
        Me.lblSumQty.TabIndex = 1
        Me.lblSumQty.Text = "รวมทั้งหมด :"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(135, 495)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "ตกลง"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Customer"
        Me.DataGridViewTextBoxColumn1.HeaderText = "บริษัท"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DocumentType"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ประเภทใบขน"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 76
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "MAWB"
        Me.DataGridViewTextBoxColumn3.HeaderText = "M.A.W.B"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 75
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "HAWB"
        Me.DataGridViewTextBoxColumn4.HeaderText = "H.A.W.B"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 74
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Total_Qty"
        Me.DataGridViewTextBoxColumn5.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 65
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn6.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 67
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Delivery_No"
        Me.DataGridViewTextBoxColumn7.HeaderText = "เลขที่ใบส่งสินค้า"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 74
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Delivery_Date"
        Me.DataGridViewTextBoxColumn8.HeaderText = "วันที่ส่งของ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Delivery_Adress"
        Me.DataGridViewTextBoxColumn9.HeaderText = "สถานที่ส่งของ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Comment"
        Me.DataGridViewTextBoxColumn10.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 71
        '
        'frmImport_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(622, 540)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbInitialValue)
        Me.Controls.Add(Me.gbBrowseFile)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.gbPreview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "นำเข้าข้อมูลรับสินค้า"
        Me.gbInitialValue.ResumeLayout(False)
        Me.gbInitialValue.PerformLayout()
        Me.gbBrowseFile.ResumeLayout(False)
        Me.gbBrowseFile.PerformLayout()
        Me.gbPreview.ResumeLayout(False)
        Me.gbPreview.PerformLayout()
        CType(Me.grdPreviewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents txtWorkSheet As System.Windows.Forms.TextBox
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents gbInitialValue As System.Windows.Forms.GroupBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents gbBrowseFile As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblWorkSheet As System.Windows.Forms.Label
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents gbPreview As System.Windows.Forms.GroupBox
    Friend WithEvents lblSKU As System.Windows.Forms.Label
    Friend WithEvents txtSku_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachSku As System.Windows.Forms.Button
    Friend WithEvents txtSku_Id As System.Windows.Forms.TextBox
    Friend WithEvents grdPreviewData As System.Windows.Forms.DataGridView
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSumQty As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSKU_Package As System.Windows.Forms.Label
    Friend WithEvents cboSKU_Package As System.Windows.Forms.ComboBox
    Friend WithEvents Col_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocumentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_MAWB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_HAWB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Delivery_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Delivery_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Delivery_Adress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Comment As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
