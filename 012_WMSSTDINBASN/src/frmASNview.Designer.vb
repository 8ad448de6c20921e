<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASNview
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASNview))
        Me.lblCountRows = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdASNView = New System.Windows.Forms.DataGridView()
        Me.Col_ASN_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ASN_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoSupplier_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Status_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ASN_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SumQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SumWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SumVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_add_by = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_comment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.grbCondition = New System.Windows.Forms.GroupBox()
        Me.lbl_to = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpBeginDate = New System.Windows.Forms.DateTimePicker()
        Me.txtKeySearch = New System.Windows.Forms.TextBox()
        Me.rdbCustomer_Name = New System.Windows.Forms.RadioButton()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.rdbSupplier_Name = New System.Windows.Forms.RadioButton()
        Me.rdbASNNo = New System.Windows.Forms.RadioButton()
        Me.rdbASNDate = New System.Windows.Forms.RadioButton()
        Me.gbPrintReport = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblSelectReport = New System.Windows.Forms.Label()
        Me.cboPrint = New System.Windows.Forms.ComboBox()
        Me.lblHideWeight = New System.Windows.Forms.Label()
        Me.gbFilter = New System.Windows.Forms.GroupBox()
        Me.lblstadoc = New System.Windows.Forms.Label()
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox()
        CType(Me.grdASNView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCondition.SuspendLayout()
        Me.gbPrintReport.SuspendLayout()
        Me.gbFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCountRows
        '
        Me.lblCountRows.AutoSize = True
        Me.lblCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lblCountRows.Location = New System.Drawing.Point(141, 602)
        Me.lblCountRows.Name = "lblCountRows"
        Me.lblCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lblCountRows.TabIndex = 4
        Me.lblCountRows.Text = "ไม่พบรายการ"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่เอกสาร"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "วันที่ออกเอกสาร "
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'grdASNView
        '
        Me.grdASNView.AllowUserToAddRows = False
        Me.grdASNView.AllowUserToDeleteRows = False
        Me.grdASNView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdASNView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdASNView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdASNView.BackgroundColor = System.Drawing.Color.White
        Me.grdASNView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdASNView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_ASN_No, Me.Col_ASN_Date, Me.Col_Status, Me.Col_CustomerName, Me.CoSupplier_Name, Me.Col_Status_Desc, Me.Col_ASN_Index, Me.Col_SumQty, Me.Col_SumWeight, Me.Col_SumVolume, Me.col_add_by, Me.col_comment})
        Me.grdASNView.Location = New System.Drawing.Point(144, 7)
        Me.grdASNView.MultiSelect = False
        Me.grdASNView.Name = "grdASNView"
        Me.grdASNView.ReadOnly = True
        Me.grdASNView.RowHeadersVisible = False
        Me.grdASNView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdASNView.Size = New System.Drawing.Size(864, 592)
        Me.grdASNView.TabIndex = 3
        '
        'Col_ASN_No
        '
        Me.Col_ASN_No.DataPropertyName = "AdvanceShipNotice_No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_ASN_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_ASN_No.Frozen = True
        Me.Col_ASN_No.HeaderText = "เลขที่ใบแจ้งรับสินค้า"
        Me.Col_ASN_No.Name = "Col_ASN_No"
        Me.Col_ASN_No.ReadOnly = True
        Me.Col_ASN_No.Width = 150
        '
        'Col_ASN_Date
        '
        Me.Col_ASN_Date.DataPropertyName = "AdvanceShipNotice_Date"
        Me.Col_ASN_Date.HeaderText = "วันที่ใบแจ้ง"
        Me.Col_ASN_Date.Name = "Col_ASN_Date"
        Me.Col_ASN_Date.ReadOnly = True
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "Status"
        Me.Col_Status.HeaderText = "Col_Status"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        Me.Col_Status.Visible = False
        '
        'Col_CustomerName
        '
        Me.Col_CustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_CustomerName.DataPropertyName = "Customer_Name"
        Me.Col_CustomerName.HeaderText = "ลูกค้า"
        Me.Col_CustomerName.Name = "Col_CustomerName"
        Me.Col_CustomerName.ReadOnly = True
        '
        'CoSupplier_Name
        '
        Me.CoSupplier_Name.DataPropertyName = "Supplier_Name"
        Me.CoSupplier_Name.HeaderText = "ผู้ขาย"
        Me.CoSupplier_Name.Name = "CoSupplier_Name"
        Me.CoSupplier_Name.ReadOnly = True
        Me.CoSupplier_Name.Width = 150
        '
        'Col_Status_Desc
        '
        Me.Col_Status_Desc.DataPropertyName = "Description"
        Me.Col_Status_Desc.HeaderText = "สถานะ"
        Me.Col_Status_Desc.Name = "Col_Status_Desc"
        Me.Col_Status_Desc.ReadOnly = True
        '
        'Col_ASN_Index
        '
        Me.Col_ASN_Index.DataPropertyName = "AdvanceShipNotice_Index"
        Me.Col_ASN_Index.HeaderText = "AdvanceShipNotice_Index"
        Me.Col_ASN_Index.Name = "Col_ASN_Index"
        Me.Col_ASN_Index.ReadOnly = True
        Me.Col_ASN_Index.Visible = False
        '
        'Col_SumQty
        '
        Me.Col_SumQty.DataPropertyName = "QTY"
        Me.Col_SumQty.HeaderText = "รวมจำนวน"
        Me.Col_SumQty.Name = "Col_SumQty"
        Me.Col_SumQty.ReadOnly = True
        '
        'Col_SumWeight
        '
        Me.Col_SumWeight.DataPropertyName = "Weight"
        Me.Col_SumWeight.HeaderText = "น้ำหนัก"
        Me.Col_SumWeight.Name = "Col_SumWeight"
        Me.Col_SumWeight.ReadOnly = True
        Me.Col_SumWeight.Visible = False
        '
        'Col_SumVolume
        '
        Me.Col_SumVolume.DataPropertyName = "Volume"
        Me.Col_SumVolume.HeaderText = "ปริมาตร"
        Me.Col_SumVolume.Name = "Col_SumVolume"
        Me.Col_SumVolume.ReadOnly = True
        Me.Col_SumVolume.Visible = False
        '
        'col_add_by
        '
        Me.col_add_by.DataPropertyName = "add_by"
        Me.col_add_by.HeaderText = "ผู้ทำรายการ"
        Me.col_add_by.Name = "col_add_by"
        Me.col_add_by.ReadOnly = True
        '
        'col_comment
        '
        Me.col_comment.DataPropertyName = "Remark"
        Me.col_comment.FillWeight = 150.0!
        Me.col_comment.HeaderText = "หมายเหตุ"
        Me.col_comment.Name = "col_comment"
        Me.col_comment.ReadOnly = True
        Me.col_comment.Width = 150
        '
        'btnConfirm
        '
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = Global.WMS_STD_INB_ASN.My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(484, 622)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(107, 38)
        Me.btnConfirm.TabIndex = 8
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(901, 622)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(371, 622)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "ยกเลิกรายการ"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(258, 622)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 6
        Me.btnEdit.Text = "แก้ไขรายการ"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Image = Global.WMS_STD_INB_ASN.My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(145, 622)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'grbCondition
        '
        Me.grbCondition.Controls.Add(Me.lbl_to)
        Me.grbCondition.Controls.Add(Me.dtpEndDate)
        Me.grbCondition.Controls.Add(Me.dtpBeginDate)
        Me.grbCondition.Controls.Add(Me.txtKeySearch)
        Me.grbCondition.Controls.Add(Me.rdbCustomer_Name)
        Me.grbCondition.Controls.Add(Me.btnSearch)
        Me.grbCondition.Controls.Add(Me.rdbSupplier_Name)
        Me.grbCondition.Controls.Add(Me.rdbASNNo)
        Me.grbCondition.Controls.Add(Me.rdbASNDate)
        Me.grbCondition.Location = New System.Drawing.Point(7, 2)
        Me.grbCondition.Name = "grbCondition"
        Me.grbCondition.Size = New System.Drawing.Size(131, 247)
        Me.grbCondition.TabIndex = 0
        Me.grbCondition.TabStop = False
        Me.grbCondition.Text = "เงื่อนไข"
        '
        'lbl_to
        '
        Me.lbl_to.AutoSize = True
        Me.lbl_to.Location = New System.Drawing.Point(49, 145)
        Me.lbl_to.Name = "lbl_to"
        Me.lbl_to.Size = New System.Drawing.Size(19, 13)
        Me.lbl_to.TabIndex = 5
        Me.lbl_to.Text = "ถึง"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(14, 163)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate.TabIndex = 6
        '
        'dtpBeginDate
        '
        Me.dtpBeginDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBeginDate.Location = New System.Drawing.Point(14, 117)
        Me.dtpBeginDate.Name = "dtpBeginDate"
        Me.dtpBeginDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpBeginDate.TabIndex = 4
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(13, 117)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'rdbCustomer_Name
        '
        Me.rdbCustomer_Name.AutoSize = True
        Me.rdbCustomer_Name.Location = New System.Drawing.Point(14, 88)
        Me.rdbCustomer_Name.Name = "rdbCustomer_Name"
        Me.rdbCustomer_Name.Size = New System.Drawing.Size(63, 17)
        Me.rdbCustomer_Name.TabIndex = 3
        Me.rdbCustomer_Name.Text = "ชื่อลูกค้า"
        Me.rdbCustomer_Name.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(13, 203)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbSupplier_Name
        '
        Me.rdbSupplier_Name.AutoSize = True
        Me.rdbSupplier_Name.Location = New System.Drawing.Point(14, 65)
        Me.rdbSupplier_Name.Name = "rdbSupplier_Name"
        Me.rdbSupplier_Name.Size = New System.Drawing.Size(63, 17)
        Me.rdbSupplier_Name.TabIndex = 2
        Me.rdbSupplier_Name.Text = "ชื่อผู้ขาย"
        Me.rdbSupplier_Name.UseVisualStyleBackColor = True
        '
        'rdbASNNo
        '
        Me.rdbASNNo.AutoSize = True
        Me.rdbASNNo.Location = New System.Drawing.Point(14, 42)
        Me.rdbASNNo.Name = "rdbASNNo"
        Me.rdbASNNo.Size = New System.Drawing.Size(81, 17)
        Me.rdbASNNo.TabIndex = 1
        Me.rdbASNNo.Text = "เลขที่ใบแจ้ง"
        Me.rdbASNNo.UseVisualStyleBackColor = True
        '
        'rdbASNDate
        '
        Me.rdbASNDate.AutoSize = True
        Me.rdbASNDate.Checked = True
        Me.rdbASNDate.Location = New System.Drawing.Point(14, 19)
        Me.rdbASNDate.Name = "rdbASNDate"
        Me.rdbASNDate.Size = New System.Drawing.Size(104, 17)
        Me.rdbASNDate.TabIndex = 0
        Me.rdbASNDate.TabStop = True
        Me.rdbASNDate.Text = "วันที่แจ้งรับสินค้า"
        Me.rdbASNDate.UseVisualStyleBackColor = True
        '
        'gbPrintReport
        '
        Me.gbPrintReport.Controls.Add(Me.btnPrint)
        Me.gbPrintReport.Controls.Add(Me.lblSelectReport)
        Me.gbPrintReport.Controls.Add(Me.cboPrint)
        Me.gbPrintReport.Controls.Add(Me.lblHideWeight)
        Me.gbPrintReport.Location = New System.Drawing.Point(7, 329)
        Me.gbPrintReport.Name = "gbPrintReport"
        Me.gbPrintReport.Size = New System.Drawing.Size(131, 109)
        Me.gbPrintReport.TabIndex = 2
        Me.gbPrintReport.TabStop = False
        Me.gbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(13, 62)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 38)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblSelectReport
        '
        Me.lblSelectReport.AutoSize = True
        Me.lblSelectReport.Location = New System.Drawing.Point(11, 17)
        Me.lblSelectReport.Name = "lblSelectReport"
        Me.lblSelectReport.Size = New System.Drawing.Size(79, 13)
        Me.lblSelectReport.TabIndex = 0
        Me.lblSelectReport.Text = "ประเภทเอกสาร"
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Location = New System.Drawing.Point(13, 35)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(100, 21)
        Me.cboPrint.TabIndex = 1
        '
        'lblHideWeight
        '
        Me.lblHideWeight.AutoSize = True
        Me.lblHideWeight.Location = New System.Drawing.Point(38, 62)
        Me.lblHideWeight.Name = "lblHideWeight"
        Me.lblHideWeight.Size = New System.Drawing.Size(39, 13)
        Me.lblHideWeight.TabIndex = 3
        Me.lblHideWeight.Text = "Label3"
        Me.lblHideWeight.Visible = False
        '
        'gbFilter
        '
        Me.gbFilter.Controls.Add(Me.lblstadoc)
        Me.gbFilter.Controls.Add(Me.cboDocumentStatus)
        Me.gbFilter.Location = New System.Drawing.Point(7, 255)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(131, 68)
        Me.gbFilter.TabIndex = 1
        Me.gbFilter.TabStop = False
        Me.gbFilter.Text = "กรองรายการ"
        '
        'lblstadoc
        '
        Me.lblstadoc.AutoSize = True
        Me.lblstadoc.Location = New System.Drawing.Point(12, 19)
        Me.lblstadoc.Name = "lblstadoc"
        Me.lblstadoc.Size = New System.Drawing.Size(73, 13)
        Me.lblstadoc.TabIndex = 0
        Me.lblstadoc.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(13, 35)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(100, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'frmASNview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 744)
        Me.Controls.Add(Me.gbPrintReport)
        Me.Controls.Add(Me.gbFilter)
        Me.Controls.Add(Me.grbCondition)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grdASNView)
        Me.Controls.Add(Me.lblCountRows)
        Me.KeyPreview = True
        Me.Name = "frmASNview"
        Me.ShowInTaskbar = False
        Me.Text = "รายการใบแจ้งรับสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdASNView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCondition.ResumeLayout(False)
        Me.grbCondition.PerformLayout()
        Me.gbPrintReport.ResumeLayout(False)
        Me.gbPrintReport.PerformLayout()
        Me.gbFilter.ResumeLayout(False)
        Me.gbFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCountRows As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdASNView As System.Windows.Forms.DataGridView
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents grbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_to As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents rdbCustomer_Name As System.Windows.Forms.RadioButton
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbSupplier_Name As System.Windows.Forms.RadioButton
    Friend WithEvents rdbASNNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdbASNDate As System.Windows.Forms.RadioButton
    Friend WithEvents gbPrintReport As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblSelectReport As System.Windows.Forms.Label
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents lblHideWeight As System.Windows.Forms.Label
    Friend WithEvents gbFilter As System.Windows.Forms.GroupBox
    Friend WithEvents lblstadoc As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Col_ASN_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ASN_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoSupplier_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ASN_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SumQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SumWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SumVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_add_by As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_comment As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
