<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPackingToOrder2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPackingToOrder2))
        Me.btnAddSku = New System.Windows.Forms.Button()
        Me.lblInvoiceNo = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.txtOrder_No = New System.Windows.Forms.TextBox()
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.DateTimePicker()
        Me.lblOrder_Date = New System.Windows.Forms.Label()
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox()
        Me.txtRef_No1 = New System.Windows.Forms.TextBox()
        Me.lblRef_No5 = New System.Windows.Forms.Label()
        Me.lblLot_No = New System.Windows.Forms.Label()
        Me.txtRef_No5 = New System.Windows.Forms.TextBox()
        Me.txtRef_No4 = New System.Windows.Forms.TextBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.txtRef_No2 = New System.Windows.Forms.TextBox()
        Me.txtRef_No3 = New System.Windows.Forms.TextBox()
        Me.lblDocumentType_Index = New System.Windows.Forms.Label()
        Me.lblRef_No4 = New System.Windows.Forms.Label()
        Me.btnConsignee = New System.Windows.Forms.Button()
        Me.lblRef_No2 = New System.Windows.Forms.Label()
        Me.txtLot_No = New System.Windows.Forms.TextBox()
        Me.lblRef_No3 = New System.Windows.Forms.Label()
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox()
        Me.lblRef_No1 = New System.Windows.Forms.Label()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.lbConsignee = New System.Windows.Forms.Label()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.dtpOrder_Date = New System.Windows.Forms.DateTimePicker()
        Me.lblCustomer_Index = New System.Windows.Forms.Label()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.lblOrder_No = New System.Windows.Forms.Label()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.lblSupplier_Index = New System.Windows.Forms.Label()
        Me.cboContact_Name = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox()
        Me.btnSeachDepartment = New System.Windows.Forms.Button()
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox()
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox()
        Me.btnSeachSupplier = New System.Windows.Forms.Button()
        Me.lblDepartment_Index = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnDelete_temp = New System.Windows.Forms.Button()
        Me.btnSaveIn_temp = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAddSku
        '
        Me.btnAddSku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddSku.Location = New System.Drawing.Point(781, 145)
        Me.btnAddSku.Name = "btnAddSku"
        Me.btnAddSku.Size = New System.Drawing.Size(107, 38)
        Me.btnAddSku.TabIndex = 26
        Me.btnAddSku.Text = "เพิ่มสินค้า"
        Me.btnAddSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddSku.UseVisualStyleBackColor = True
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Location = New System.Drawing.Point(455, 164)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Size = New System.Drawing.Size(103, 18)
        Me.lblInvoiceNo.TabIndex = 190
        Me.lblInvoiceNo.Text = "Invoice No (AUTO)"
        Me.lblInvoiceNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(682, 72)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(89, 13)
        Me.lblType.TabIndex = 191
        Me.lblType.Text = "ประเภท Handling"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(564, 163)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(112, 20)
        Me.txtInvoiceNo.TabIndex = 25
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Onpallet", "Nonpallet"})
        Me.cboType.Location = New System.Drawing.Point(776, 68)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(112, 21)
        Me.cboType.TabIndex = 23
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtOrder_No.ForeColor = System.Drawing.Color.White
        Me.txtOrder_No.Location = New System.Drawing.Point(120, 20)
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtOrder_No.TabIndex = 0
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.Location = New System.Drawing.Point(120, 118)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.Size = New System.Drawing.Size(81, 20)
        Me.txtConsignee_ID.TabIndex = 9
        Me.txtConsignee_ID.TabStop = False
        '
        'txtTime
        '
        Me.txtTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.txtTime.Location = New System.Drawing.Point(342, 45)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.ShowUpDown = True
        Me.txtTime.Size = New System.Drawing.Size(106, 20)
        Me.txtTime.TabIndex = 3
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(35, 48)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblOrder_Date.TabIndex = 1
        Me.lblOrder_Date.Text = "วันที่รับสินค้า"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.BackColor = System.Drawing.SystemColors.Window
        Me.txtDepartment_Name.Location = New System.Drawing.Point(229, 164)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtDepartment_Name.TabIndex = 17
        Me.txtDepartment_Name.TabStop = False
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(564, 20)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No1.TabIndex = 18
        '
        'lblRef_No5
        '
        Me.lblRef_No5.Location = New System.Drawing.Point(466, 72)
        Me.lblRef_No5.Name = "lblRef_No5"
        Me.lblRef_No5.Size = New System.Drawing.Size(92, 13)
        Me.lblRef_No5.TabIndex = 1
        Me.lblRef_No5.Text = "เอกสารอ้างอิง5"
        Me.lblRef_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLot_No
        '
        Me.lblLot_No.Location = New System.Drawing.Point(261, 23)
        Me.lblLot_No.Name = "lblLot_No"
        Me.lblLot_No.Size = New System.Drawing.Size(79, 13)
        Me.lblLot_No.TabIndex = 1
        Me.lblLot_No.Text = "เลขที่ Lot คลัง"
        Me.lblLot_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No5
        '
        Me.txtRef_No5.BackColor = System.Drawing.SystemColors.Window
        Me.txtRef_No5.Location = New System.Drawing.Point(564, 69)
        Me.txtRef_No5.Name = "txtRef_No5"
        Me.txtRef_No5.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No5.TabIndex = 22
        '
        'txtRef_No4
        '
        Me.txtRef_No4.Location = New System.Drawing.Point(776, 45)
        Me.txtRef_No4.Name = "txtRef_No4"
        Me.txtRef_No4.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No4.TabIndex = 21
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(259, 49)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 1
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.Location = New System.Drawing.Point(776, 20)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No2.TabIndex = 19
        '
        'txtRef_No3
        '
        Me.txtRef_No3.Location = New System.Drawing.Point(564, 45)
        Me.txtRef_No3.Name = "txtRef_No3"
        Me.txtRef_No3.Size = New System.Drawing.Size(112, 20)
        Me.txtRef_No3.TabIndex = 20
        '
        'lblDocumentType_Index
        '
        Me.lblDocumentType_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType_Index.Location = New System.Drawing.Point(23, 72)
        Me.lblDocumentType_Index.Name = "lblDocumentType_Index"
        Me.lblDocumentType_Index.Size = New System.Drawing.Size(87, 13)
        Me.lblDocumentType_Index.TabIndex = 1
        Me.lblDocumentType_Index.Text = "ประเภทการรับ"
        Me.lblDocumentType_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No4
        '
        Me.lblRef_No4.Location = New System.Drawing.Point(685, 48)
        Me.lblRef_No4.Name = "lblRef_No4"
        Me.lblRef_No4.Size = New System.Drawing.Size(86, 13)
        Me.lblRef_No4.TabIndex = 1
        Me.lblRef_No4.Text = "เอกสารอ้างอิง4"
        Me.lblRef_No4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(203, 116)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 10
        Me.btnConsignee.TabStop = False
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(685, 23)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(86, 13)
        Me.lblRef_No2.TabIndex = 1
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot_No
        '
        Me.txtLot_No.Location = New System.Drawing.Point(342, 20)
        Me.txtLot_No.Name = "txtLot_No"
        Me.txtLot_No.Size = New System.Drawing.Size(107, 20)
        Me.txtLot_No.TabIndex = 1
        '
        'lblRef_No3
        '
        Me.lblRef_No3.Location = New System.Drawing.Point(472, 49)
        Me.lblRef_No3.Name = "lblRef_No3"
        Me.lblRef_No3.Size = New System.Drawing.Size(86, 13)
        Me.lblRef_No3.TabIndex = 1
        Me.lblRef_No3.Text = "เอกสารอ้างอิง3"
        Me.lblRef_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.Location = New System.Drawing.Point(229, 118)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtConsignee_Name.TabIndex = 11
        Me.txtConsignee_Name.TabStop = False
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(472, 23)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(86, 13)
        Me.lblRef_No1.TabIndex = 2
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComment
        '
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Location = New System.Drawing.Point(564, 92)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(324, 43)
        Me.txtComment.TabIndex = 24
        '
        'lbConsignee
        '
        Me.lbConsignee.Location = New System.Drawing.Point(21, 122)
        Me.lbConsignee.Name = "lbConsignee"
        Me.lbConsignee.Size = New System.Drawing.Size(95, 13)
        Me.lbConsignee.TabIndex = 188
        Me.lbConsignee.Text = "Consignee (ผู้รับ)"
        Me.lbConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.FormatString = "dd/MM/yyyy"
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(120, 69)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(133, 21)
        Me.cboDocumentType.TabIndex = 4
        '
        'dtpOrder_Date
        '
        Me.dtpOrder_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpOrder_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrder_Date.Location = New System.Drawing.Point(120, 45)
        Me.dtpOrder_Date.Name = "dtpOrder_Date"
        Me.dtpOrder_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpOrder_Date.TabIndex = 2
        '
        'lblCustomer_Index
        '
        Me.lblCustomer_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer_Index.Location = New System.Drawing.Point(24, 97)
        Me.lblCustomer_Index.Name = "lblCustomer_Index"
        Me.lblCustomer_Index.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer_Index.TabIndex = 19
        Me.lblCustomer_Index.Text = "ลูกค้า"
        Me.lblCustomer_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(120, 94)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 6
        Me.txtCustomer_Id.TabStop = False
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(229, 94)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtCustomer_Name.TabIndex = 8
        Me.txtCustomer_Name.TabStop = False
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_No.Location = New System.Drawing.Point(11, 23)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(109, 13)
        Me.lblOrder_No.TabIndex = 1
        Me.lblOrder_No.Text = "เลขที่ใบรับสินค้า "
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(203, 93)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 7
        Me.btnSeachCustomer.TabStop = False
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'lblSupplier_Index
        '
        Me.lblSupplier_Index.Location = New System.Drawing.Point(26, 145)
        Me.lblSupplier_Index.Name = "lblSupplier_Index"
        Me.lblSupplier_Index.Size = New System.Drawing.Size(87, 13)
        Me.lblSupplier_Index.TabIndex = 29
        Me.lblSupplier_Index.Text = "Shipper (ผู้ขาย)"
        Me.lblSupplier_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboContact_Name
        '
        Me.cboContact_Name.FormattingEnabled = True
        Me.cboContact_Name.Location = New System.Drawing.Point(342, 69)
        Me.cboContact_Name.Name = "cboContact_Name"
        Me.cboContact_Name.Size = New System.Drawing.Size(107, 21)
        Me.cboContact_Name.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(259, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "ผู้ติดต่อ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(489, 95)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(69, 13)
        Me.lblComment.TabIndex = 37
        Me.lblComment.Text = "หมายเหตุ"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.Location = New System.Drawing.Point(120, 141)
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtSupplier_Id.TabIndex = 12
        Me.txtSupplier_Id.TabStop = False
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(203, 163)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 16
        Me.btnSeachDepartment.TabStop = False
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.Location = New System.Drawing.Point(229, 141)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtSupplier_Name.TabIndex = 14
        Me.txtSupplier_Name.TabStop = False
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.BackColor = System.Drawing.SystemColors.Window
        Me.txtDepartment_Id.Location = New System.Drawing.Point(120, 164)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtDepartment_Id.TabIndex = 15
        Me.txtDepartment_Id.TabStop = False
        '
        'btnSeachSupplier
        '
        Me.btnSeachSupplier.Location = New System.Drawing.Point(203, 140)
        Me.btnSeachSupplier.Name = "btnSeachSupplier"
        Me.btnSeachSupplier.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSupplier.TabIndex = 13
        Me.btnSeachSupplier.TabStop = False
        Me.btnSeachSupplier.Text = "..."
        Me.btnSeachSupplier.UseVisualStyleBackColor = True
        '
        'lblDepartment_Index
        '
        Me.lblDepartment_Index.Location = New System.Drawing.Point(15, 168)
        Me.lblDepartment_Index.Name = "lblDepartment_Index"
        Me.lblDepartment_Index.Size = New System.Drawing.Size(97, 13)
        Me.lblDepartment_Index.TabIndex = 33
        Me.lblDepartment_Index.Text = "Forwarder/Carrier"
        Me.lblDepartment_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(683, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "ประเภท Handling"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Onpallet", "Nonpallet"})
        Me.ComboBox1.Location = New System.Drawing.Point(777, 54)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox1.TabIndex = 23
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(121, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(133, 20)
        Me.TextBox2.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(121, 104)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(81, 20)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.TabStop = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(343, 31)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(106, 20)
        Me.DateTimePicker1.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "วันที่รับสินค้า"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(565, 6)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(112, 20)
        Me.TextBox5.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(467, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "เอกสารอ้างอิง5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(262, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "เลขที่ Lot คลัง"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox6.Location = New System.Drawing.Point(565, 55)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(112, 20)
        Me.TextBox6.TabIndex = 22
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(777, 31)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 20)
        Me.TextBox7.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(260, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "เวลา"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(777, 6)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(112, 20)
        Me.TextBox8.TabIndex = 19
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(565, 31)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(112, 20)
        Me.TextBox9.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "ประเภทการรับ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(685, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "เอกสารอ้างอิง4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(204, 102)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.TabStop = False
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(685, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "เอกสารอ้างอิง2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(343, 6)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(107, 20)
        Me.TextBox10.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(473, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "เอกสารอ้างอิง3"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(230, 104)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(220, 20)
        Me.TextBox11.TabIndex = 11
        Me.TextBox11.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(473, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "เอกสารอ้างอิง1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox12.Location = New System.Drawing.Point(565, 78)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(324, 43)
        Me.TextBox12.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(22, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 188
        Me.Label13.Text = "Consignee (ผู้รับ)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox2
        '
        Me.ComboBox2.FormatString = "dd/MM/yyyy"
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(121, 55)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(133, 21)
        Me.ComboBox2.TabIndex = 4
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(121, 31)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(133, 20)
        Me.DateTimePicker2.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(25, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "ลูกค้า"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(121, 80)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(81, 20)
        Me.TextBox13.TabIndex = 6
        Me.TextBox13.TabStop = False
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(230, 80)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(220, 20)
        Me.TextBox14.TabIndex = 8
        Me.TextBox14.TabStop = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "เลขที่ใบรับสินค้า "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(204, 79)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.TabStop = False
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(343, 55)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(107, 21)
        Me.ComboBox3.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(260, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 13)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "ผู้ติดต่อ"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(490, 81)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "หมายเหตุ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(781, 427)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 38)
        Me.Button1.TabIndex = 195
        Me.Button1.Text = "ออก"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnDelete_temp
        '
        Me.btnDelete_temp.Location = New System.Drawing.Point(417, 190)
        Me.btnDelete_temp.Name = "btnDelete_temp"
        Me.btnDelete_temp.Size = New System.Drawing.Size(72, 34)
        Me.btnDelete_temp.TabIndex = 192
        Me.btnDelete_temp.Text = "<<"
        Me.btnDelete_temp.UseVisualStyleBackColor = True
        '
        'btnSaveIn_temp
        '
        Me.btnSaveIn_temp.Location = New System.Drawing.Point(417, 150)
        Me.btnSaveIn_temp.Name = "btnSaveIn_temp"
        Me.btnSaveIn_temp.Size = New System.Drawing.Size(72, 34)
        Me.btnSaveIn_temp.TabIndex = 193
        Me.btnSaveIn_temp.Text = ">>"
        Me.btnSaveIn_temp.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(15, 427)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 194
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DataGridView1.Location = New System.Drawing.Point(15, 150)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(391, 258)
        Me.DataGridView1.TabIndex = 196
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(495, 150)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(394, 258)
        Me.DataGridView2.TabIndex = 197
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(121, 130)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox1.TabIndex = 198
        Me.CheckBox1.Text = "รับและจัดเก็บ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'frmPackingToOrder2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 477)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnDelete_temp)
        Me.Controls.Add(Me.btnSaveIn_temp)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label9)
        Me.Name = "frmPackingToOrder2"
        Me.Text = "Form1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAddSku As System.Windows.Forms.Button
    Friend WithEvents lblInvoiceNo As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents txtOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents txtDepartment_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No5 As System.Windows.Forms.Label
    Friend WithEvents lblLot_No As System.Windows.Forms.Label
    Friend WithEvents txtRef_No5 As System.Windows.Forms.TextBox
    Friend WithEvents txtRef_No4 As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtRef_No2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRef_No3 As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumentType_Index As System.Windows.Forms.Label
    Friend WithEvents lblRef_No4 As System.Windows.Forms.Label
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents lblRef_No2 As System.Windows.Forms.Label
    Friend WithEvents txtLot_No As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No3 As System.Windows.Forms.Label
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No1 As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents lbConsignee As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents dtpOrder_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCustomer_Index As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_No As System.Windows.Forms.Label
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents lblSupplier_Index As System.Windows.Forms.Label
    Friend WithEvents cboContact_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Id As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachDepartment As System.Windows.Forms.Button
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment_Id As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachSupplier As System.Windows.Forms.Button
    Friend WithEvents lblDepartment_Index As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnDelete_temp As System.Windows.Forms.Button
    Friend WithEvents btnSaveIn_temp As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
