<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTOGroupItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTOGroupItem))
        Me.gbSOHeader = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboVehicleType = New System.Windows.Forms.ComboBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.dtpTime_DocPickup = New System.Windows.Forms.DateTimePicker
        Me.lblTime_DocPickup = New System.Windows.Forms.Label
        Me.dtpDue_Date = New System.Windows.Forms.DateTimePicker
        Me.dtpSO_Date = New System.Windows.Forms.DateTimePicker
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.lblDue_Date = New System.Windows.Forms.Label
        Me.lblRef2 = New System.Windows.Forms.Label
        Me.txtRef2 = New System.Windows.Forms.TextBox
        Me.lblRef1 = New System.Windows.Forms.Label
        Me.txtRef1 = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.lblSO_Date = New System.Windows.Forms.Label
        Me.btnSearchCustomer = New System.Windows.Forms.Button
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.grdSOItem = New System.Windows.Forms.DataGridView
        Me.Col_SO_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CustomerShipping = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_District = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Province = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Btn_GetSKU = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_UOM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PLot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SOItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblRoute = New System.Windows.Forms.Label
        Me.cboRoute = New System.Windows.Forms.ComboBox
        Me.lblDistributionCenter = New System.Windows.Forms.Label
        Me.lblSubRoute = New System.Windows.Forms.Label
        Me.cboDistributionCenter = New System.Windows.Forms.ComboBox
        Me.cboSubRoute = New System.Windows.Forms.ComboBox
        Me.gbSOHeader.SuspendLayout()
        CType(Me.grdSOItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSOHeader
        '
        Me.gbSOHeader.Controls.Add(Me.lblRoute)
        Me.gbSOHeader.Controls.Add(Me.cboRoute)
        Me.gbSOHeader.Controls.Add(Me.lblDistributionCenter)
        Me.gbSOHeader.Controls.Add(Me.lblSubRoute)
        Me.gbSOHeader.Controls.Add(Me.cboDistributionCenter)
        Me.gbSOHeader.Controls.Add(Me.cboSubRoute)
        Me.gbSOHeader.Controls.Add(Me.Label1)
        Me.gbSOHeader.Controls.Add(Me.cboVehicleType)
        Me.gbSOHeader.Controls.Add(Me.lblVehicleType)
        Me.gbSOHeader.Controls.Add(Me.TextBox1)
        Me.gbSOHeader.Controls.Add(Me.TextBox2)
        Me.gbSOHeader.Controls.Add(Me.lblDepartment)
        Me.gbSOHeader.Controls.Add(Me.txtDepartment_Id)
        Me.gbSOHeader.Controls.Add(Me.Button1)
        Me.gbSOHeader.Controls.Add(Me.txtDepartment_Name)
        Me.gbSOHeader.Controls.Add(Me.btnSeachDepartment)
        Me.gbSOHeader.Controls.Add(Me.dtpTime_DocPickup)
        Me.gbSOHeader.Controls.Add(Me.lblTime_DocPickup)
        Me.gbSOHeader.Controls.Add(Me.dtpDue_Date)
        Me.gbSOHeader.Controls.Add(Me.dtpSO_Date)
        Me.gbSOHeader.Controls.Add(Me.lblDocumentType)
        Me.gbSOHeader.Controls.Add(Me.cboDocumentType)
        Me.gbSOHeader.Controls.Add(Me.lblDue_Date)
        Me.gbSOHeader.Controls.Add(Me.lblRef2)
        Me.gbSOHeader.Controls.Add(Me.txtRef2)
        Me.gbSOHeader.Controls.Add(Me.lblRef1)
        Me.gbSOHeader.Controls.Add(Me.txtRef1)
        Me.gbSOHeader.Controls.Add(Me.txtUser)
        Me.gbSOHeader.Controls.Add(Me.lblUser)
        Me.gbSOHeader.Controls.Add(Me.txtCustomer_Id)
        Me.gbSOHeader.Controls.Add(Me.txtCustomer_Name)
        Me.gbSOHeader.Controls.Add(Me.lblSO_Date)
        Me.gbSOHeader.Controls.Add(Me.btnSearchCustomer)
        Me.gbSOHeader.Controls.Add(Me.lblSupplier)
        Me.gbSOHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbSOHeader.Location = New System.Drawing.Point(12, 8)
        Me.gbSOHeader.Name = "gbSOHeader"
        Me.gbSOHeader.Size = New System.Drawing.Size(970, 143)
        Me.gbSOHeader.TabIndex = 1
        Me.gbSOHeader.TabStop = False
        Me.gbSOHeader.Text = "รายการหัวใบงาน"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 343
        Me.Label1.Text = "สินค้า"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboVehicleType
        '
        Me.cboVehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVehicleType.FormattingEnabled = True
        Me.cboVehicleType.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboVehicleType.Location = New System.Drawing.Point(124, 113)
        Me.cboVehicleType.Name = "cboVehicleType"
        Me.cboVehicleType.Size = New System.Drawing.Size(133, 21)
        Me.cboVehicleType.TabIndex = 342
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleType.Location = New System.Drawing.Point(17, 114)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(98, 19)
        Me.lblVehicleType.TabIndex = 341
        Me.lblVehicleType.Text = "ประเภทพาหนะ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(124, 90)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(106, 20)
        Me.TextBox1.TabIndex = 344
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(263, 90)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(218, 20)
        Me.TextBox2.TabIndex = 346
        '
        'lblDepartment
        '
        Me.lblDepartment.Location = New System.Drawing.Point(10, 69)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(109, 13)
        Me.lblDepartment.TabIndex = 45
        Me.lblDepartment.Text = "แผนกผู้แจ้งงาน"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.Location = New System.Drawing.Point(124, 66)
        Me.txtDepartment_Id.MaxLength = 100
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.Size = New System.Drawing.Size(106, 20)
        Me.txtDepartment_Id.TabIndex = 46
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(233, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 23)
        Me.Button1.TabIndex = 345
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.Location = New System.Drawing.Point(263, 66)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.Size = New System.Drawing.Size(218, 20)
        Me.txtDepartment_Name.TabIndex = 48
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(233, 65)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 47
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'dtpTime_DocPickup
        '
        Me.dtpTime_DocPickup.CustomFormat = "dd/MM/yyyy"
        Me.dtpTime_DocPickup.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime_DocPickup.Location = New System.Drawing.Point(623, 19)
        Me.dtpTime_DocPickup.Name = "dtpTime_DocPickup"
        Me.dtpTime_DocPickup.Size = New System.Drawing.Size(122, 20)
        Me.dtpTime_DocPickup.TabIndex = 42
        '
        'lblTime_DocPickup
        '
        Me.lblTime_DocPickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTime_DocPickup.Location = New System.Drawing.Point(518, 22)
        Me.lblTime_DocPickup.Name = "lblTime_DocPickup"
        Me.lblTime_DocPickup.Size = New System.Drawing.Size(99, 15)
        Me.lblTime_DocPickup.TabIndex = 41
        Me.lblTime_DocPickup.Text = "วันที่รับใบแจ้งงาน"
        Me.lblTime_DocPickup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDue_Date
        '
        Me.dtpDue_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpDue_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDue_Date.Location = New System.Drawing.Point(836, 19)
        Me.dtpDue_Date.Name = "dtpDue_Date"
        Me.dtpDue_Date.Size = New System.Drawing.Size(122, 20)
        Me.dtpDue_Date.TabIndex = 39
        '
        'dtpSO_Date
        '
        Me.dtpSO_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpSO_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSO_Date.Location = New System.Drawing.Point(124, 19)
        Me.dtpSO_Date.Name = "dtpSO_Date"
        Me.dtpSO_Date.Size = New System.Drawing.Size(106, 20)
        Me.dtpSO_Date.TabIndex = 3
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(241, 20)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(91, 17)
        Me.lblDocumentType.TabIndex = 14
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(333, 18)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(148, 21)
        Me.cboDocumentType.TabIndex = 15
        '
        'lblDue_Date
        '
        Me.lblDue_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDue_Date.Location = New System.Drawing.Point(757, 21)
        Me.lblDue_Date.Name = "lblDue_Date"
        Me.lblDue_Date.Size = New System.Drawing.Size(75, 15)
        Me.lblDue_Date.TabIndex = 38
        Me.lblDue_Date.Text = "วันที่กำหนดส่ง"
        Me.lblDue_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef2
        '
        Me.lblRef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef2.Location = New System.Drawing.Point(751, 46)
        Me.lblRef2.Name = "lblRef2"
        Me.lblRef2.Size = New System.Drawing.Size(81, 15)
        Me.lblRef2.TabIndex = 28
        Me.lblRef2.Text = "เอกสารอ้างอิง 2"
        Me.lblRef2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef2
        '
        Me.txtRef2.Location = New System.Drawing.Point(836, 43)
        Me.txtRef2.Name = "txtRef2"
        Me.txtRef2.Size = New System.Drawing.Size(122, 20)
        Me.txtRef2.TabIndex = 29
        '
        'lblRef1
        '
        Me.lblRef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef1.Location = New System.Drawing.Point(532, 47)
        Me.lblRef1.Name = "lblRef1"
        Me.lblRef1.Size = New System.Drawing.Size(84, 15)
        Me.lblRef1.TabIndex = 24
        Me.lblRef1.Text = "เอกสารอ้างอิง 1"
        Me.lblRef1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef1
        '
        Me.txtRef1.Location = New System.Drawing.Point(623, 43)
        Me.txtRef1.Name = "txtRef1"
        Me.txtRef1.Size = New System.Drawing.Size(122, 20)
        Me.txtRef1.TabIndex = 25
        '
        'txtUser
        '
        Me.txtUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUser.Location = New System.Drawing.Point(359, 114)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(122, 20)
        Me.txtUser.TabIndex = 27
        '
        'lblUser
        '
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUser.Location = New System.Drawing.Point(276, 115)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(77, 15)
        Me.lblUser.TabIndex = 26
        Me.lblUser.Text = "ผู้ออกเอกสาร"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(124, 42)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(106, 20)
        Me.txtCustomer_Id.TabIndex = 5
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(262, 43)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(219, 20)
        Me.txtCustomer_Name.TabIndex = 7
        '
        'lblSO_Date
        '
        Me.lblSO_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSO_Date.Location = New System.Drawing.Point(43, 23)
        Me.lblSO_Date.Name = "lblSO_Date"
        Me.lblSO_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblSO_Date.TabIndex = 2
        Me.lblSO_Date.Text = "วันที่เอกสาร"
        Me.lblSO_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearchCustomer
        '
        Me.btnSearchCustomer.Location = New System.Drawing.Point(233, 40)
        Me.btnSearchCustomer.Name = "btnSearchCustomer"
        Me.btnSearchCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchCustomer.TabIndex = 6
        Me.btnSearchCustomer.Text = "..."
        Me.btnSearchCustomer.UseVisualStyleBackColor = True
        '
        'lblSupplier
        '
        Me.lblSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSupplier.Location = New System.Drawing.Point(17, 46)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(104, 13)
        Me.lblSupplier.TabIndex = 4
        Me.lblSupplier.Text = "ลูกค้า/เจ้าของงาน"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdSOItem
        '
        Me.grdSOItem.AllowUserToDeleteRows = False
        Me.grdSOItem.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdSOItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSOItem.BackgroundColor = System.Drawing.Color.White
        Me.grdSOItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSOItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SO_No, Me.Col_CustomerShipping, Me.Col_District, Me.Col_Province, Me.Col_SKU_ID, Me.Col_Description, Me.Col_Btn_GetSKU, Me.Col_Qty, Me.Col_UOM, Me.Col_Amount, Me.Col_Weight, Me.Col_Volume, Me.Col_PLot, Me.Col_SOItem_Index, Me.Col_Reserve_index, Me.Col_Remark})
        Me.grdSOItem.Location = New System.Drawing.Point(12, 157)
        Me.grdSOItem.Name = "grdSOItem"
        Me.grdSOItem.RowHeadersVisible = False
        Me.grdSOItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdSOItem.Size = New System.Drawing.Size(970, 468)
        Me.grdSOItem.TabIndex = 2
        '
        'Col_SO_No
        '
        Me.Col_SO_No.HeaderText = "เลขที่บิล"
        Me.Col_SO_No.Name = "Col_SO_No"
        '
        'Col_CustomerShipping
        '
        Me.Col_CustomerShipping.FillWeight = 130.0!
        Me.Col_CustomerShipping.HeaderText = "ชื่อผู้รับ/ร้านค้า"
        Me.Col_CustomerShipping.Name = "Col_CustomerShipping"
        Me.Col_CustomerShipping.Width = 130
        '
        'Col_District
        '
        Me.Col_District.HeaderText = "อำเภอ"
        Me.Col_District.Name = "Col_District"
        '
        'Col_Province
        '
        Me.Col_Province.HeaderText = "จังหวัด"
        Me.Col_Province.Name = "Col_Province"
        '
        'Col_SKU_ID
        '
        Me.Col_SKU_ID.HeaderText = "รหัส SKU"
        Me.Col_SKU_ID.Name = "Col_SKU_ID"
        Me.Col_SKU_ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_SKU_ID.Visible = False
        '
        'Col_Description
        '
        Me.Col_Description.FillWeight = 150.0!
        Me.Col_Description.HeaderText = "สินค้า"
        Me.Col_Description.Name = "Col_Description"
        Me.Col_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Description.Width = 150
        '
        'Col_Btn_GetSKU
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "..."
        Me.Col_Btn_GetSKU.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_Btn_GetSKU.HeaderText = ""
        Me.Col_Btn_GetSKU.Name = "Col_Btn_GetSKU"
        Me.Col_Btn_GetSKU.Width = 25
        '
        'Col_Qty
        '
        DataGridViewCellStyle3.NullValue = "0"
        Me.Col_Qty.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_Qty.HeaderText = "จำนวนกล่อง/แพ็ค"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Qty.Width = 120
        '
        'Col_UOM
        '
        Me.Col_UOM.HeaderText = "หน่วย"
        Me.Col_UOM.Name = "Col_UOM"
        Me.Col_UOM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Amount
        '
        DataGridViewCellStyle4.NullValue = "0"
        Me.Col_Amount.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_Amount.HeaderText = "มูลค่า"
        Me.Col_Amount.Name = "Col_Amount"
        Me.Col_Amount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Weight
        '
        Me.Col_Weight.HeaderText = "น้ำหนัก (กก.)"
        Me.Col_Weight.Name = "Col_Weight"
        '
        'Col_Volume
        '
        Me.Col_Volume.FillWeight = 110.0!
        Me.Col_Volume.HeaderText = "ปริมาตร (ลบ.ม.)"
        Me.Col_Volume.Name = "Col_Volume"
        Me.Col_Volume.Visible = False
        Me.Col_Volume.Width = 110
        '
        'Col_PLot
        '
        Me.Col_PLot.FillWeight = 120.0!
        Me.Col_PLot.HeaderText = "Lot / Pack"
        Me.Col_PLot.Name = "Col_PLot"
        Me.Col_PLot.Width = 120
        '
        'Col_SOItem_Index
        '
        Me.Col_SOItem_Index.HeaderText = "Col_SOItem_Index"
        Me.Col_SOItem_Index.Name = "Col_SOItem_Index"
        Me.Col_SOItem_Index.Visible = False
        '
        'Col_Reserve_index
        '
        Me.Col_Reserve_index.HeaderText = "Col_Reserve_index"
        Me.Col_Reserve_index.Name = "Col_Reserve_index"
        Me.Col_Reserve_index.Visible = False
        '
        'Col_Remark
        '
        Me.Col_Remark.FillWeight = 200.0!
        Me.Col_Remark.HeaderText = "รายละเอียดงาน/หมายเหตุ"
        Me.Col_Remark.Name = "Col_Remark"
        Me.Col_Remark.Width = 200
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(875, 659)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 659)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblRoute
        '
        Me.lblRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoute.Location = New System.Drawing.Point(544, 70)
        Me.lblRoute.Name = "lblRoute"
        Me.lblRoute.Size = New System.Drawing.Size(71, 16)
        Me.lblRoute.TabIndex = 351
        Me.lblRoute.Text = "เส้นทางหลัก"
        Me.lblRoute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboRoute
        '
        Me.cboRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoute.FormattingEnabled = True
        Me.cboRoute.Location = New System.Drawing.Point(623, 67)
        Me.cboRoute.Name = "cboRoute"
        Me.cboRoute.Size = New System.Drawing.Size(122, 21)
        Me.cboRoute.TabIndex = 352
        '
        'lblDistributionCenter
        '
        Me.lblDistributionCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDistributionCenter.Location = New System.Drawing.Point(759, 70)
        Me.lblDistributionCenter.Name = "lblDistributionCenter"
        Me.lblDistributionCenter.Size = New System.Drawing.Size(71, 16)
        Me.lblDistributionCenter.TabIndex = 349
        Me.lblDistributionCenter.Text = "ศูนย์กระจาย"
        Me.lblDistributionCenter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSubRoute
        '
        Me.lblSubRoute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubRoute.Location = New System.Drawing.Point(544, 95)
        Me.lblSubRoute.Name = "lblSubRoute"
        Me.lblSubRoute.Size = New System.Drawing.Size(71, 16)
        Me.lblSubRoute.TabIndex = 347
        Me.lblSubRoute.Text = "เส้นทางย่อย"
        Me.lblSubRoute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDistributionCenter
        '
        Me.cboDistributionCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistributionCenter.FormattingEnabled = True
        Me.cboDistributionCenter.Location = New System.Drawing.Point(836, 67)
        Me.cboDistributionCenter.Name = "cboDistributionCenter"
        Me.cboDistributionCenter.Size = New System.Drawing.Size(122, 21)
        Me.cboDistributionCenter.TabIndex = 350
        '
        'cboSubRoute
        '
        Me.cboSubRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubRoute.FormattingEnabled = True
        Me.cboSubRoute.Location = New System.Drawing.Point(623, 93)
        Me.cboSubRoute.Name = "cboSubRoute"
        Me.cboSubRoute.Size = New System.Drawing.Size(122, 21)
        Me.cboSubRoute.TabIndex = 348
        '
        'frmTOGroupItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 709)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grdSOItem)
        Me.Controls.Add(Me.gbSOHeader)
        Me.Name = "frmTOGroupItem"
        Me.Text = "สร้างใบงานส่งสินค้ารวม"
        Me.gbSOHeader.ResumeLayout(False)
        Me.gbSOHeader.PerformLayout()
        CType(Me.grdSOItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSOHeader As System.Windows.Forms.GroupBox
    Friend WithEvents cboVehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents txtDepartment_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachDepartment As System.Windows.Forms.Button
    Friend WithEvents dtpTime_DocPickup As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime_DocPickup As System.Windows.Forms.Label
    Friend WithEvents dtpDue_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSO_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblDue_Date As System.Windows.Forms.Label
    Friend WithEvents lblRef2 As System.Windows.Forms.Label
    Friend WithEvents txtRef2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef1 As System.Windows.Forms.Label
    Friend WithEvents txtRef1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblSO_Date As System.Windows.Forms.Label
    Friend WithEvents btnSearchCustomer As System.Windows.Forms.Button
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents grdSOItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Col_SO_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerShipping As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_District As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Province As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Btn_GetSKU As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_UOM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SOItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblRoute As System.Windows.Forms.Label
    Friend WithEvents cboRoute As System.Windows.Forms.ComboBox
    Friend WithEvents lblDistributionCenter As System.Windows.Forms.Label
    Friend WithEvents lblSubRoute As System.Windows.Forms.Label
    Friend WithEvents cboDistributionCenter As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubRoute As System.Windows.Forms.ComboBox
End Class
