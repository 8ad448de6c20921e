<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttach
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grbdata = New System.Windows.Forms.GroupBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.grdAttach = New System.Windows.Forms.DataGridView
        Me.Col_SkuIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SkuID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SkuDes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PLOT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_AttachNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Attach_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Attach_FileName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSeachSupplier = New System.Windows.Forms.Button
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox
        Me.lblSupplier_Index = New System.Windows.Forms.Label
        Me.grpSearchCarrie = New System.Windows.Forms.GroupBox
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        Me.grbImageProduct = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.btnSeachSku = New System.Windows.Forms.Button
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtPLOT = New System.Windows.Forms.TextBox
        Me.txtDocument_No = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbdata.SuspendLayout()
        CType(Me.grdAttach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchCarrie.SuspendLayout()
        Me.grbImageProduct.SuspendLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbdata
        '
        Me.grbdata.Controls.Add(Me.btnEdit)
        Me.grbdata.Controls.Add(Me.btnDelete)
        Me.grbdata.Controls.Add(Me.btnAdd)
        Me.grbdata.Controls.Add(Me.grdAttach)
        Me.grbdata.Location = New System.Drawing.Point(4, 72)
        Me.grbdata.Name = "grbdata"
        Me.grbdata.Size = New System.Drawing.Size(478, 604)
        Me.grbdata.TabIndex = 3
        Me.grbdata.TabStop = False
        Me.grbdata.Text = "รายการสินค้า"
        '
        'btnEdit
        '
        Me.btnEdit.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(114, 560)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(100, 38)
        Me.btnEdit.TabIndex = 9
        Me.btnEdit.Text = "แก้ไข"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(220, 560)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(8, 560)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'grdAttach
        '
        Me.grdAttach.AllowUserToAddRows = False
        Me.grdAttach.AllowUserToDeleteRows = False
        Me.grdAttach.AllowUserToResizeRows = False
        Me.grdAttach.BackgroundColor = System.Drawing.Color.White
        Me.grdAttach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SkuIndex, Me.Col_SkuID, Me.Col_SkuDes, Me.Col_PLOT, Me.Col_AttachNo, Me.Col_Supplier, Me.Col_Attach_Index, Me.Col_Attach_FileName})
        Me.grdAttach.Location = New System.Drawing.Point(8, 19)
        Me.grdAttach.Name = "grdAttach"
        Me.grdAttach.ReadOnly = True
        Me.grdAttach.RowHeadersVisible = False
        Me.grdAttach.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAttach.Size = New System.Drawing.Size(466, 535)
        Me.grdAttach.TabIndex = 6
        '
        'Col_SkuIndex
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SkuIndex.DefaultCellStyle = DataGridViewCellStyle1
        Me.Col_SkuIndex.HeaderText = "SkuIndex"
        Me.Col_SkuIndex.Name = "Col_SkuIndex"
        Me.Col_SkuIndex.ReadOnly = True
        Me.Col_SkuIndex.Visible = False
        '
        'Col_SkuID
        '
        Me.Col_SkuID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SkuID.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_SkuID.HeaderText = "รหัสสินค้า"
        Me.Col_SkuID.Name = "Col_SkuID"
        Me.Col_SkuID.ReadOnly = True
        Me.Col_SkuID.Width = 150
        '
        'Col_SkuDes
        '
        Me.Col_SkuDes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SkuDes.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_SkuDes.HeaderText = "ชื่อสินค้า"
        Me.Col_SkuDes.Name = "Col_SkuDes"
        Me.Col_SkuDes.ReadOnly = True
        Me.Col_SkuDes.Width = 180
        '
        'Col_PLOT
        '
        Me.Col_PLOT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_PLOT.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_PLOT.HeaderText = "LOT ผลิต"
        Me.Col_PLOT.Name = "Col_PLOT"
        Me.Col_PLOT.ReadOnly = True
        '
        'Col_AttachNo
        '
        Me.Col_AttachNo.HeaderText = "เลขที่เอกสาร"
        Me.Col_AttachNo.Name = "Col_AttachNo"
        Me.Col_AttachNo.ReadOnly = True
        Me.Col_AttachNo.Width = 150
        '
        'Col_Supplier
        '
        Me.Col_Supplier.HeaderText = "ผู้ขาย"
        Me.Col_Supplier.Name = "Col_Supplier"
        Me.Col_Supplier.ReadOnly = True
        Me.Col_Supplier.Width = 150
        '
        'Col_Attach_Index
        '
        Me.Col_Attach_Index.HeaderText = "Col_Attach_Index"
        Me.Col_Attach_Index.Name = "Col_Attach_Index"
        Me.Col_Attach_Index.ReadOnly = True
        Me.Col_Attach_Index.Visible = False
        '
        'Col_Attach_FileName
        '
        Me.Col_Attach_FileName.HeaderText = "Col_Attach_FileName"
        Me.Col_Attach_FileName.Name = "Col_Attach_FileName"
        Me.Col_Attach_FileName.ReadOnly = True
        Me.Col_Attach_FileName.Visible = False
        '
        'btnSeachSupplier
        '
        Me.btnSeachSupplier.Location = New System.Drawing.Point(206, 18)
        Me.btnSeachSupplier.Name = "btnSeachSupplier"
        Me.btnSeachSupplier.Size = New System.Drawing.Size(24, 22)
        Me.btnSeachSupplier.TabIndex = 22
        Me.btnSeachSupplier.Text = "..."
        Me.btnSeachSupplier.UseVisualStyleBackColor = True
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.White
        Me.txtSupplier_Name.Location = New System.Drawing.Point(231, 19)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(219, 20)
        Me.txtSupplier_Name.TabIndex = 23
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.BackColor = System.Drawing.Color.White
        Me.txtSupplier_Id.Location = New System.Drawing.Point(63, 19)
        Me.txtSupplier_Id.MaxLength = 100
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.ReadOnly = True
        Me.txtSupplier_Id.Size = New System.Drawing.Size(143, 20)
        Me.txtSupplier_Id.TabIndex = 21
        '
        'lblSupplier_Index
        '
        Me.lblSupplier_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSupplier_Index.Location = New System.Drawing.Point(14, 21)
        Me.lblSupplier_Index.Name = "lblSupplier_Index"
        Me.lblSupplier_Index.Size = New System.Drawing.Size(48, 16)
        Me.lblSupplier_Index.TabIndex = 20
        Me.lblSupplier_Index.Text = "ผู้ขาย "
        Me.lblSupplier_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpSearchCarrie
        '
        Me.grpSearchCarrie.Controls.Add(Me.lblSearchfrom)
        Me.grpSearchCarrie.Controls.Add(Me.btnSearch)
        Me.grpSearchCarrie.Controls.Add(Me.cboSearch)
        Me.grpSearchCarrie.Controls.Add(Me.txtSearchKey)
        Me.grpSearchCarrie.Location = New System.Drawing.Point(12, 7)
        Me.grpSearchCarrie.Name = "grpSearchCarrie"
        Me.grpSearchCarrie.Size = New System.Drawing.Size(470, 59)
        Me.grpSearchCarrie.TabIndex = 5
        Me.grpSearchCarrie.TabStop = False
        Me.grpSearchCarrie.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 24)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 3
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(337, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"รหัสสินค้า", "ชื่อสินค้า", "LOT ผลิต"})
        Me.cboSearch.Location = New System.Drawing.Point(55, 20)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(113, 21)
        Me.cboSearch.TabIndex = 0
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(174, 20)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(150, 20)
        Me.txtSearchKey.TabIndex = 1
        '
        'grbImageProduct
        '
        Me.grbImageProduct.Controls.Add(Me.Label4)
        Me.grbImageProduct.Controls.Add(Me.txtFileName)
        Me.grbImageProduct.Controls.Add(Me.btnPrint)
        Me.grbImageProduct.Controls.Add(Me.btnBrowse)
        Me.grbImageProduct.Controls.Add(Me.imgPreview)
        Me.grbImageProduct.Controls.Add(Me.btnSave)
        Me.grbImageProduct.Location = New System.Drawing.Point(494, 107)
        Me.grbImageProduct.Name = "grbImageProduct"
        Me.grbImageProduct.Size = New System.Drawing.Size(468, 569)
        Me.grbImageProduct.TabIndex = 4
        Me.grbImageProduct.TabStop = False
        Me.grbImageProduct.Text = "รูปสินค้า"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 23)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "File Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.Color.White
        Me.txtFileName.Location = New System.Drawing.Point(69, 18)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(290, 20)
        Me.txtFileName.TabIndex = 11
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(112, 525)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 38)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnBrowse
        '
        Me.btnBrowse.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBrowse.Location = New System.Drawing.Point(365, 10)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(100, 29)
        Me.btnBrowse.TabIndex = 10
        Me.btnBrowse.Text = "เพิ่มรูปภาพ"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'imgPreview
        '
        Me.imgPreview.BackColor = System.Drawing.Color.White
        Me.imgPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgPreview.Location = New System.Drawing.Point(6, 45)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(456, 474)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPreview.TabIndex = 9
        Me.imgPreview.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(6, 525)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(862, 682)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSku_Name)
        Me.GroupBox1.Controls.Add(Me.txtSKU_ID)
        Me.GroupBox1.Controls.Add(Me.btnSeachSku)
        Me.GroupBox1.Controls.Add(Me.lblSku)
        Me.GroupBox1.Controls.Add(Me.btnSeachSupplier)
        Me.GroupBox1.Controls.Add(Me.txtPLOT)
        Me.GroupBox1.Controls.Add(Me.txtDocument_No)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSupplier_Id)
        Me.GroupBox1.Controls.Add(Me.lblSupplier_Index)
        Me.GroupBox1.Controls.Add(Me.txtSupplier_Name)
        Me.GroupBox1.Location = New System.Drawing.Point(494, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(459, 99)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลเอกสารแนบ"
        '
        'txtSku_Name
        '
        Me.txtSku_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Name.Location = New System.Drawing.Point(231, 42)
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(219, 20)
        Me.txtSku_Name.TabIndex = 26
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.White
        Me.txtSKU_ID.Location = New System.Drawing.Point(63, 42)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(143, 20)
        Me.txtSKU_ID.TabIndex = 25
        '
        'btnSeachSku
        '
        Me.btnSeachSku.Location = New System.Drawing.Point(206, 41)
        Me.btnSeachSku.Name = "btnSeachSku"
        Me.btnSeachSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSku.TabIndex = 27
        Me.btnSeachSku.Text = "..."
        Me.btnSeachSku.UseVisualStyleBackColor = True
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(29, 47)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(33, 13)
        Me.lblSku.TabIndex = 24
        Me.lblSku.Text = "สินค้า"
        '
        'txtPLOT
        '
        Me.txtPLOT.BackColor = System.Drawing.Color.White
        Me.txtPLOT.Location = New System.Drawing.Point(288, 65)
        Me.txtPLOT.MaxLength = 100
        Me.txtPLOT.Name = "txtPLOT"
        Me.txtPLOT.Size = New System.Drawing.Size(162, 20)
        Me.txtPLOT.TabIndex = 21
        '
        'txtDocument_No
        '
        Me.txtDocument_No.BackColor = System.Drawing.Color.White
        Me.txtDocument_No.Location = New System.Drawing.Point(63, 65)
        Me.txtDocument_No.MaxLength = 100
        Me.txtDocument_No.Name = "txtDocument_No"
        Me.txtDocument_No.Size = New System.Drawing.Size(143, 20)
        Me.txtDocument_No.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(209, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 15)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Lot/Batch"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "เลขที่เอกสาร"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Order_No"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบรับสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Str1"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn4.HeaderText = "LOT ผลิต"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PLot"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn5.HeaderText = "LOT ผลิต"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Attach_Index"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Col_Attach_Index"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Attach_FileName"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Col_Attach_FileName"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Col_Attach_FileName"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'frmAttach
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 723)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpSearchCarrie)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbImageProduct)
        Me.Controls.Add(Me.grbdata)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttach"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เอกสารแนบ"
        Me.grbdata.ResumeLayout(False)
        CType(Me.grdAttach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchCarrie.ResumeLayout(False)
        Me.grpSearchCarrie.PerformLayout()
        Me.grbImageProduct.ResumeLayout(False)
        Me.grbImageProduct.PerformLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbdata As System.Windows.Forms.GroupBox
    Friend WithEvents grbImageProduct As System.Windows.Forms.GroupBox
    Friend WithEvents grpSearchCarrie As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdAttach As System.Windows.Forms.DataGridView
    Friend WithEvents imgPreview As System.Windows.Forms.PictureBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSeachSupplier As System.Windows.Forms.Button
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSupplier_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier_Index As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPLOT As System.Windows.Forms.TextBox
    Friend WithEvents txtDocument_No As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtSku_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Public WithEvents btnSeachSku As System.Windows.Forms.Button
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SkuIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SkuID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SkuDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PLOT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_AttachNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Attach_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Attach_FileName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
