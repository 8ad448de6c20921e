Partial Class frmBorrow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle258 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle259 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle260 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle261 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle262 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle263 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle264 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBorrow))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle290 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle291 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle292 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle293 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle294 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grbBorrow = New System.Windows.Forms.GroupBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtBorrowName = New System.Windows.Forms.TextBox
        Me.btnSeachEmployee = New System.Windows.Forms.Button
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.dtpBorrow_Date = New System.Windows.Forms.DateTimePicker
        Me.lblOrder_Date = New System.Windows.Forms.Label
        Me.lblBorrow = New System.Windows.Forms.Label
        Me.lblReturn = New System.Windows.Forms.Label
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.dtpExpectedReturn_Date = New System.Windows.Forms.DateTimePicker
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lbEmail = New System.Windows.Forms.Label
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.lblBorrowName = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtBorrow_No = New System.Windows.Forms.TextBox
        Me.lblOrder_No = New System.Windows.Forms.Label
        Me.grbBorrowLocation = New System.Windows.Forms.GroupBox
        Me.grdBorrowLocation = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtNW = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSumVolum = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAddItem = New System.Windows.Forms.Button
        Me.btnDeleteItem = New System.Windows.Forms.Button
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.lblPrintChoice = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.colseq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_BorrowLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Asset_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_AssetLocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str3_Sku_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Brand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_declarationIN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Lot_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PalletType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Move_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_From_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_To_Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_NetW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_New_ItemStatus_Des = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Col_New_ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_From_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_To_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Item_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CustomerIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pall_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Mfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Exp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbBorrow.SuspendLayout()
        Me.grbBorrowLocation.SuspendLayout()
        CType(Me.grdBorrowLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.grbPrintReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbBorrow
        '
        Me.grbBorrow.Controls.Add(Me.txtCustomer_Name)
        Me.grbBorrow.Controls.Add(Me.txtBorrowName)
        Me.grbBorrow.Controls.Add(Me.btnSeachEmployee)
        Me.grbBorrow.Controls.Add(Me.btnSeachCustomer)
        Me.grbBorrow.Controls.Add(Me.dtpBorrow_Date)
        Me.grbBorrow.Controls.Add(Me.lblOrder_Date)
        Me.grbBorrow.Controls.Add(Me.lblBorrow)
        Me.grbBorrow.Controls.Add(Me.lblReturn)
        Me.grbBorrow.Controls.Add(Me.cboDocumentType)
        Me.grbBorrow.Controls.Add(Me.dtpExpectedReturn_Date)
        Me.grbBorrow.Controls.Add(Me.txtCustomer_Id)
        Me.grbBorrow.Controls.Add(Me.txtTel)
        Me.grbBorrow.Controls.Add(Me.Label3)
        Me.grbBorrow.Controls.Add(Me.lblTel)
        Me.grbBorrow.Controls.Add(Me.txtDepartment_Name)
        Me.grbBorrow.Controls.Add(Me.btnSeachDepartment)
        Me.grbBorrow.Controls.Add(Me.txtDepartment_Id)
        Me.grbBorrow.Controls.Add(Me.txtEmail)
        Me.grbBorrow.Controls.Add(Me.lbEmail)
        Me.grbBorrow.Controls.Add(Me.lblDepartment)
        Me.grbBorrow.Controls.Add(Me.lblBorrowName)
        Me.grbBorrow.Controls.Add(Me.lblComment)
        Me.grbBorrow.Controls.Add(Me.txtComment)
        Me.grbBorrow.Controls.Add(Me.txtBorrow_No)
        Me.grbBorrow.Controls.Add(Me.lblOrder_No)
        Me.grbBorrow.Location = New System.Drawing.Point(12, 12)
        Me.grbBorrow.Name = "grbBorrow"
        Me.grbBorrow.Size = New System.Drawing.Size(956, 121)
        Me.grbBorrow.TabIndex = 0
        Me.grbBorrow.TabStop = False
        Me.grbBorrow.Text = "รายละเอียดการนำของออก"
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(210, 70)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(151, 20)
        Me.txtCustomer_Name.TabIndex = 193
        '
        'txtBorrowName
        '
        Me.txtBorrowName.Location = New System.Drawing.Point(427, 23)
        Me.txtBorrowName.Name = "txtBorrowName"
        Me.txtBorrowName.Size = New System.Drawing.Size(256, 20)
        Me.txtBorrowName.TabIndex = 4
        '
        'btnSeachEmployee
        '
        Me.btnSeachEmployee.Location = New System.Drawing.Point(683, 21)
        Me.btnSeachEmployee.Name = "btnSeachEmployee"
        Me.btnSeachEmployee.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachEmployee.TabIndex = 5
        Me.btnSeachEmployee.Text = "..."
        Me.btnSeachEmployee.UseVisualStyleBackColor = True
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(182, 68)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 1
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'dtpBorrow_Date
        '
        Me.dtpBorrow_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBorrow_Date.Location = New System.Drawing.Point(112, 94)
        Me.dtpBorrow_Date.Name = "dtpBorrow_Date"
        Me.dtpBorrow_Date.Size = New System.Drawing.Size(94, 20)
        Me.dtpBorrow_Date.TabIndex = 2
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.AutoSize = True
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(31, 98)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(77, 13)
        Me.lblOrder_Date.TabIndex = 143
        Me.lblOrder_Date.Text = "วันที่นำของออก"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBorrow
        '
        Me.lblBorrow.AutoSize = True
        Me.lblBorrow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBorrow.Location = New System.Drawing.Point(35, 50)
        Me.lblBorrow.Name = "lblBorrow"
        Me.lblBorrow.Size = New System.Drawing.Size(73, 13)
        Me.lblBorrow.TabIndex = 186
        Me.lblBorrow.Text = "ประเภทคำร้อง"
        '
        'lblReturn
        '
        Me.lblReturn.AutoSize = True
        Me.lblReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReturn.Location = New System.Drawing.Point(209, 98)
        Me.lblReturn.Name = "lblReturn"
        Me.lblReturn.Size = New System.Drawing.Size(56, 13)
        Me.lblReturn.TabIndex = 164
        Me.lblReturn.Text = "กำหนดคืน"
        Me.lblReturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(112, 46)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(249, 21)
        Me.cboDocumentType.TabIndex = 0
        '
        'dtpExpectedReturn_Date
        '
        Me.dtpExpectedReturn_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpExpectedReturn_Date.Location = New System.Drawing.Point(267, 94)
        Me.dtpExpectedReturn_Date.Name = "dtpExpectedReturn_Date"
        Me.dtpExpectedReturn_Date.Size = New System.Drawing.Size(94, 20)
        Me.dtpExpectedReturn_Date.TabIndex = 3
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(112, 70)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(67, 20)
        Me.txtCustomer_Id.TabIndex = 191
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(427, 95)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(280, 20)
        Me.txtTel.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(72, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 190
        Me.Label3.Text = "ลูกค้า"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTel.Location = New System.Drawing.Point(364, 98)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(64, 13)
        Me.lblTel.TabIndex = 184
        Me.lblTel.Text = "สถานที่จัดส่ง"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Name.Location = New System.Drawing.Point(528, 46)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.ReadOnly = True
        Me.txtDepartment_Name.Size = New System.Drawing.Size(179, 20)
        Me.txtDepartment_Name.TabIndex = 1
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(498, 44)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 6
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Id.Location = New System.Drawing.Point(427, 46)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.ReadOnly = True
        Me.txtDepartment_Id.Size = New System.Drawing.Size(66, 20)
        Me.txtDepartment_Id.TabIndex = 181
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(427, 70)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(280, 20)
        Me.txtEmail.TabIndex = 7
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbEmail.Location = New System.Drawing.Point(364, 73)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(60, 13)
        Me.lbEmail.TabIndex = 179
        Me.lbEmail.Text = "เลขที่Memo"
        Me.lbEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDepartment.Location = New System.Drawing.Point(382, 50)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(31, 13)
        Me.lblDepartment.TabIndex = 163
        Me.lblDepartment.Text = "ผู้ยืม"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBorrowName
        '
        Me.lblBorrowName.AutoSize = True
        Me.lblBorrowName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBorrowName.Location = New System.Drawing.Point(367, 26)
        Me.lblBorrowName.Name = "lblBorrowName"
        Me.lblBorrowName.Size = New System.Drawing.Size(52, 13)
        Me.lblBorrowName.TabIndex = 162
        Me.lblBorrowName.Text = "ผู้นำออก"
        Me.lblBorrowName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblComment
        '
        Me.lblComment.AutoSize = True
        Me.lblComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblComment.Location = New System.Drawing.Point(710, 10)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(52, 13)
        Me.lblComment.TabIndex = 161
        Me.lblComment.Text = "หมายเหตุ"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(713, 26)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(232, 89)
        Me.txtComment.TabIndex = 9
        '
        'txtBorrow_No
        '
        Me.txtBorrow_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtBorrow_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBorrow_No.ForeColor = System.Drawing.Color.Black
        Me.txtBorrow_No.Location = New System.Drawing.Point(112, 23)
        Me.txtBorrow_No.Name = "txtBorrow_No"
        Me.txtBorrow_No.Size = New System.Drawing.Size(249, 20)
        Me.txtBorrow_No.TabIndex = 1
        '
        'lblOrder_No
        '
        Me.lblOrder_No.AutoSize = True
        Me.lblOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_No.Location = New System.Drawing.Point(39, 26)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(69, 13)
        Me.lblOrder_No.TabIndex = 142
        Me.lblOrder_No.Text = "เลขที่คำร้อง"
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbBorrowLocation
        '
        Me.grbBorrowLocation.Controls.Add(Me.grdBorrowLocation)
        Me.grbBorrowLocation.Controls.Add(Me.Panel1)
        Me.grbBorrowLocation.Location = New System.Drawing.Point(12, 139)
        Me.grbBorrowLocation.Name = "grbBorrowLocation"
        Me.grbBorrowLocation.Size = New System.Drawing.Size(951, 427)
        Me.grbBorrowLocation.TabIndex = 1
        Me.grbBorrowLocation.TabStop = False
        Me.grbBorrowLocation.Text = "รายการอุปกรณ์นำออก"
        '
        'grdBorrowLocation
        '
        Me.grdBorrowLocation.AllowUserToAddRows = False
        Me.grdBorrowLocation.AllowUserToDeleteRows = False
        Me.grdBorrowLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdBorrowLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colseq, Me.col_BorrowLocation_Index, Me.col_TID, Me.col_MID, Me.col_serial_No, Me.col_Asset_No, Me.col_AssetLocationBalance_Index, Me.Col_Sku_ID, Me.Product_Name_th, Me.col_Str3_Sku_Name, Me.Col_Product_Name_th, Me.col_Brand, Me.col_Model, Me.col_declarationIN, Me.Col_LocationBalance_Index, Me.Col_Lot_No, Me.Col_Pallet_Qty, Me.Col_PalletType_Index, Me.Col_Order_Index, Me.col_OrderItem_Index, Me.Col_Sku_Index, Me.Col_Qty_Bal, Me.col_Package_Index, Me.Col_Tag_No, Me.Col_Plot, Me.Col_Move_Total_Qty, Me.Col_Sku_Package, Me.Col_From_Location_Alias, Me.Col_To_Location_Alias, Me.col_NetW, Me.Col_ItemStatus_Des, Me.Col_New_ItemStatus_Des, Me.Col_New_ItemStatus_Index, Me.Col_ItemStatus_Index, Me.Col_From_Location_Index, Me.Col_To_Location_Index, Me.col_ItemQty, Me.Col_Item_Package_Index, Me.Col_Weight, Me.Col_Volume, Me.col_Price, Me.Col_Customer_Name, Me.Col_CustomerIndex, Me.Col_Pall_No, Me.Col_Mfg_Date, Me.Col_Exp_Date})
        Me.grdBorrowLocation.GridColor = System.Drawing.Color.DarkGray
        Me.grdBorrowLocation.Location = New System.Drawing.Point(6, 19)
        Me.grdBorrowLocation.Name = "grdBorrowLocation"
        Me.grdBorrowLocation.RowHeadersVisible = False
        Me.grdBorrowLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdBorrowLocation.Size = New System.Drawing.Size(939, 350)
        Me.grdBorrowLocation.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtNW)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtSumVolum)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtSumQty)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnAddItem)
        Me.Panel1.Controls.Add(Me.btnDeleteItem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(945, 49)
        Me.Panel1.TabIndex = 171
        '
        'txtNW
        '
        Me.txtNW.Location = New System.Drawing.Point(821, 23)
        Me.txtNW.Name = "txtNW"
        Me.txtNW.Size = New System.Drawing.Size(105, 20)
        Me.txtNW.TabIndex = 67
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(720, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "น้ำหนัก(N.W.) รวม"
        '
        'txtSumVolum
        '
        Me.txtSumVolum.Location = New System.Drawing.Point(609, 23)
        Me.txtSumVolum.Name = "txtSumVolum"
        Me.txtSumVolum.Size = New System.Drawing.Size(105, 20)
        Me.txtSumVolum.TabIndex = 65
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(544, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "มูลค่ารวม"
        '
        'txtSumQty
        '
        Me.txtSumQty.Location = New System.Drawing.Point(421, 23)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.Size = New System.Drawing.Size(105, 20)
        Me.txtSumQty.TabIndex = 63
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(344, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "จำนวนรวม"
        '
        'btnAddItem
        '
        Me.btnAddItem.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddItem.Location = New System.Drawing.Point(3, 5)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(107, 38)
        Me.btnAddItem.TabIndex = 0
        Me.btnAddItem.Text = "เพิ่มรายการ"
        Me.btnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddItem.UseVisualStyleBackColor = True
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Image = My.Resources.Resources.ลบรายการ
        Me.btnDeleteItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteItem.Location = New System.Drawing.Point(110, 5)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(107, 38)
        Me.btnDeleteItem.TabIndex = 1
        Me.btnDeleteItem.Text = "ลบรายการ"
        Me.btnDeleteItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "AssetLocationBalance_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "TransferStatusLocation_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Serial_No"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "AssetLocationBalance_Index1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Asset_No"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Order_date"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "SKU_Index"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Qty_Bal"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "SKU_Id"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Is_SN"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Sku_Description"
        DataGridViewCellStyle258.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle258
        Me.DataGridViewTextBoxColumn6.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Brand"
        DataGridViewCellStyle259.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle259
        Me.DataGridViewTextBoxColumn7.HeaderText = "Lot_No"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Model"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.HeaderText = "ProductType_Index"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle260.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle260
        Me.DataGridViewTextBoxColumn9.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Product_Index"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "LocationBalance_Index"
        DataGridViewCellStyle261.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle261
        Me.DataGridViewTextBoxColumn10.HeaderText = "Pallet_Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn11.HeaderText = "Order_Index"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Lot_No"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tag_No"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Borrow_No"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn13.HeaderText = "Plot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Borrow_Name"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Package_sku"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Department_name"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Borrow_Date"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Customer_Name"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Comment"
        Me.DataGridViewTextBoxColumn17.HeaderText = "CustomerIndex"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn18.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Lot_No"
        DataGridViewCellStyle262.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle262
        Me.DataGridViewTextBoxColumn19.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Tag_No"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn20.HeaderText = "SKU_Index"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Serial_No"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn21.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "MID"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Asset_No"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn22.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "TID"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Serial_No"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn23.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "S/N"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Asset_No"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn24.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "A/N"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Plot"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn25.HeaderText = "รหัส SKU "
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Package_sku"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn26.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 120
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle263.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle263
        Me.DataGridViewTextBoxColumn27.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "ยี่ห้อ"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 50
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle264.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle264
        Me.DataGridViewTextBoxColumn28.HeaderText = "รุ่น"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Mfg_Date"
        Me.DataGridViewTextBoxColumn29.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 50
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn30.HeaderText = "สถานะเดิม"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Status_Index_Old"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Order_date"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn32.HeaderText = "Location เดิม"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "ProductType_Index"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Location_Index_old"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 80
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Serial_No"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn34.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "SKU_Index"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 120
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Asset_No"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn35.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "รหัส SKU "
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 80
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Serial_No"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn36.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "S/N"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 120
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Asset_No"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn37.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn37.HeaderText = "A/N"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 120
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Department_Index"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn38.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "BorrowItem_Index"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn39.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn39.HeaderText = "Brand"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 50
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Borrows_Index"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn40.HeaderText = "Model"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 80
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn41.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 50
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn42.HeaderText = "TID"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Width = 80
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Serial_No"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn43.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn43.HeaderText = "MID"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Width = 80
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Asset_No"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn44.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn44.HeaderText = "สถานะเดิม"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 120
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn45.HeaderText = "สถานะใหม่"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Serial_No"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn46.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn46.HeaderText = "Location เดิม"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 130
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Asset_No"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn47.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn47.HeaderText = "Location ใหม่"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 120
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn48.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn48.HeaderText = "S/N"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Width = 130
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Asset_No"
        Me.DataGridViewTextBoxColumn49.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn49.HeaderText = "A/N / เลขที่อ้างอิง "
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Width = 120
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn50.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn50.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Width = 170
        '
        'DataGridViewTextBoxColumn51
        '
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn51.HeaderText = "สถานะเดิม"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn52.HeaderText = "สถานะใหม่"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn53.HeaderText = "Location เดิม"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn54.HeaderText = "Location ใหม่"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn55.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn55.HeaderText = "S/N"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Width = 130
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "Asset_No"
        Me.DataGridViewTextBoxColumn56.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn56.HeaderText = "A/N / เลขที่อ้างอิง "
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Width = 120
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn57.FillWeight = 170.0!
        Me.DataGridViewTextBoxColumn57.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Width = 170
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(861, 569)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grbPrintReport
        '
        Me.grbPrintReport.Controls.Add(Me.lblPrintChoice)
        Me.grbPrintReport.Controls.Add(Me.btnPrint)
        Me.grbPrintReport.Controls.Add(Me.cboPrint)
        Me.grbPrintReport.Location = New System.Drawing.Point(128, 566)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Size = New System.Drawing.Size(389, 51)
        Me.grbPrintReport.TabIndex = 61
        Me.grbPrintReport.TabStop = False
        Me.grbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'lblPrintChoice
        '
        Me.lblPrintChoice.AutoSize = True
        Me.lblPrintChoice.Location = New System.Drawing.Point(12, 19)
        Me.lblPrintChoice.Name = "lblPrintChoice"
        Me.lblPrintChoice.Size = New System.Drawing.Size(79, 13)
        Me.lblPrintChoice.TabIndex = 0
        Me.lblPrintChoice.Text = "ประเภทเอกสาร"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(270, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.Enabled = False
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Items.AddRange(New Object() {"ใบสั่งงานนำสินค้าออก"})
        Me.cboPrint.Location = New System.Drawing.Point(99, 16)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(165, 21)
        Me.cboPrint.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(15, 569)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'colseq
        '
        Me.colseq.HeaderText = "ลำดับที่"
        Me.colseq.Name = "colseq"
        Me.colseq.Width = 50
        '
        'col_BorrowLocation_Index
        '
        Me.col_BorrowLocation_Index.DataPropertyName = "BorrowLocation_Index"
        Me.col_BorrowLocation_Index.HeaderText = "BorrowLocation_Index"
        Me.col_BorrowLocation_Index.Name = "col_BorrowLocation_Index"
        Me.col_BorrowLocation_Index.Visible = False
        '
        'col_TID
        '
        Me.col_TID.DataPropertyName = "str1"
        Me.col_TID.HeaderText = "TID"
        Me.col_TID.Name = "col_TID"
        Me.col_TID.Visible = False
        '
        'col_MID
        '
        Me.col_MID.DataPropertyName = "str2"
        Me.col_MID.HeaderText = "MID"
        Me.col_MID.Name = "col_MID"
        Me.col_MID.Visible = False
        '
        'col_serial_No
        '
        Me.col_serial_No.DataPropertyName = "AssetSerial_No"
        Me.col_serial_No.HeaderText = "Serial No"
        Me.col_serial_No.Name = "col_serial_No"
        Me.col_serial_No.ToolTipText = "AssetSerial_No"
        Me.col_serial_No.Visible = False
        '
        'col_Asset_No
        '
        Me.col_Asset_No.DataPropertyName = "Asset_No"
        Me.col_Asset_No.HeaderText = "Asset No"
        Me.col_Asset_No.Name = "col_Asset_No"
        Me.col_Asset_No.Visible = False
        '
        'col_AssetLocationBalance_Index
        '
        Me.col_AssetLocationBalance_Index.DataPropertyName = "AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.HeaderText = "col_AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.Name = "col_AssetLocationBalance_Index"
        Me.col_AssetLocationBalance_Index.ReadOnly = True
        Me.col_AssetLocationBalance_Index.Visible = False
        '
        'Col_Sku_ID
        '
        Me.Col_Sku_ID.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_ID.DefaultCellStyle = DataGridViewCellStyle14
        Me.Col_Sku_ID.HeaderText = "รหัส SKU"
        Me.Col_Sku_ID.Name = "Col_Sku_ID"
        Me.Col_Sku_ID.ReadOnly = True
        Me.Col_Sku_ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Product_Name_th
        '
        Me.Product_Name_th.DataPropertyName = "Product_Name_eng"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Product_Name_th.DefaultCellStyle = DataGridViewCellStyle9
        Me.Product_Name_th.HeaderText = "ชื่อรายการ"
        Me.Product_Name_th.Name = "Product_Name_th"
        Me.Product_Name_th.ReadOnly = True
        Me.Product_Name_th.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Str3_Sku_Name
        '
        Me.col_Str3_Sku_Name.DataPropertyName = "Product_Name_th"
        Me.col_Str3_Sku_Name.HeaderText = "ชื่อตามใบขน"
        Me.col_Str3_Sku_Name.Name = "col_Str3_Sku_Name"
        Me.col_Str3_Sku_Name.Visible = False
        Me.col_Str3_Sku_Name.Width = 120
        '
        'Col_Product_Name_th
        '
        Me.Col_Product_Name_th.DataPropertyName = "Product_Name_th"
        Me.Col_Product_Name_th.HeaderText = "ชื่อสินค้า"
        Me.Col_Product_Name_th.Name = "Col_Product_Name_th"
        Me.Col_Product_Name_th.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Product_Name_th.Visible = False
        '
        'col_Brand
        '
        Me.col_Brand.DataPropertyName = "Brand"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Brand.DefaultCellStyle = DataGridViewCellStyle31
        Me.col_Brand.HeaderText = "ยี่ห้อ"
        Me.col_Brand.Name = "col_Brand"
        Me.col_Brand.ReadOnly = True
        '
        'col_Model
        '
        Me.col_Model.DataPropertyName = "Model"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Model.DefaultCellStyle = DataGridViewCellStyle32
        Me.col_Model.HeaderText = "รุ่น"
        Me.col_Model.Name = "col_Model"
        Me.col_Model.ReadOnly = True
        '
        'col_declarationIN
        '
        Me.col_declarationIN.DataPropertyName = "Declaration_No"
        Me.col_declarationIN.HeaderText = "เลขที่ใบขนขาเข้า"
        Me.col_declarationIN.Name = "col_declarationIN"
        Me.col_declarationIN.Width = 150
        '
        'Col_LocationBalance_Index
        '
        Me.Col_LocationBalance_Index.DataPropertyName = "LocationBalance_Index"
        Me.Col_LocationBalance_Index.HeaderText = "LocationBalance_Index"
        Me.Col_LocationBalance_Index.Name = "Col_LocationBalance_Index"
        Me.Col_LocationBalance_Index.Visible = False
        '
        'Col_Lot_No
        '
        Me.Col_Lot_No.DataPropertyName = "Lot_No"
        Me.Col_Lot_No.HeaderText = "Lot No"
        Me.Col_Lot_No.Name = "Col_Lot_No"
        Me.Col_Lot_No.Visible = False
        '
        'Col_Pallet_Qty
        '
        Me.Col_Pallet_Qty.DataPropertyName = "Pallet_Qty"
        Me.Col_Pallet_Qty.HeaderText = "Col_Pallet_Qty"
        Me.Col_Pallet_Qty.Name = "Col_Pallet_Qty"
        Me.Col_Pallet_Qty.Visible = False
        '
        'Col_PalletType_Index
        '
        Me.Col_PalletType_Index.DataPropertyName = "PalletType_Index"
        Me.Col_PalletType_Index.HeaderText = "Col_PalletType_Index"
        Me.Col_PalletType_Index.Name = "Col_PalletType_Index"
        Me.Col_PalletType_Index.Visible = False
        '
        'Col_Order_Index
        '
        Me.Col_Order_Index.DataPropertyName = "Order_Index"
        Me.Col_Order_Index.HeaderText = "Col_Order_Index"
        Me.Col_Order_Index.Name = "Col_Order_Index"
        Me.Col_Order_Index.Visible = False
        '
        'col_OrderItem_Index
        '
        Me.col_OrderItem_Index.DataPropertyName = "OrderItem_Index"
        Me.col_OrderItem_Index.HeaderText = "Col_OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.Visible = False
        '
        'Col_Sku_Index
        '
        Me.Col_Sku_Index.DataPropertyName = "Sku_Index"
        Me.Col_Sku_Index.HeaderText = "Col_Sku_Index"
        Me.Col_Sku_Index.Name = "Col_Sku_Index"
        Me.Col_Sku_Index.Visible = False
        '
        'Col_Qty_Bal
        '
        Me.Col_Qty_Bal.DataPropertyName = "Qty_Bal"
        Me.Col_Qty_Bal.HeaderText = "Col_Qty_Bal"
        Me.Col_Qty_Bal.Name = "Col_Qty_Bal"
        Me.Col_Qty_Bal.Visible = False
        '
        'col_Package_Index
        '
        Me.col_Package_Index.DataPropertyName = "Package_Index"
        Me.col_Package_Index.HeaderText = "Package_Index"
        Me.col_Package_Index.Name = "col_Package_Index"
        Me.col_Package_Index.Visible = False
        '
        'Col_Tag_No
        '
        Me.Col_Tag_No.DataPropertyName = "Tag_No"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Tag_No.DefaultCellStyle = DataGridViewCellStyle34
        Me.Col_Tag_No.HeaderText = "เลข Tag"
        Me.Col_Tag_No.Name = "Col_Tag_No"
        Me.Col_Tag_No.ReadOnly = True
        Me.Col_Tag_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Plot"
        DataGridViewCellStyle290.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Plot.DefaultCellStyle = DataGridViewCellStyle290
        Me.Col_Plot.HeaderText = "Lot / Batch"
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Move_Total_Qty
        '
        Me.Col_Move_Total_Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle291.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Move_Total_Qty.DefaultCellStyle = DataGridViewCellStyle291
        Me.Col_Move_Total_Qty.HeaderText = "จำนวนที่นำออก"
        Me.Col_Move_Total_Qty.Name = "Col_Move_Total_Qty"
        Me.Col_Move_Total_Qty.ReadOnly = True
        Me.Col_Move_Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Sku_Package
        '
        Me.Col_Sku_Package.DataPropertyName = "Description"
        DataGridViewCellStyle292.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Sku_Package.DefaultCellStyle = DataGridViewCellStyle292
        Me.Col_Sku_Package.HeaderText = "หน่วย"
        Me.Col_Sku_Package.Name = "Col_Sku_Package"
        Me.Col_Sku_Package.ReadOnly = True
        Me.Col_Sku_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_From_Location_Alias
        '
        Me.Col_From_Location_Alias.DataPropertyName = "From_Location"
        DataGridViewCellStyle293.BackColor = System.Drawing.Color.White
        Me.Col_From_Location_Alias.DefaultCellStyle = DataGridViewCellStyle293
        Me.Col_From_Location_Alias.HeaderText = "ตำแหน่งเดิม"
        Me.Col_From_Location_Alias.Name = "Col_From_Location_Alias"
        Me.Col_From_Location_Alias.ReadOnly = True
        Me.Col_From_Location_Alias.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_To_Location_Alias
        '
        Me.Col_To_Location_Alias.DataPropertyName = "To_Location"
        DataGridViewCellStyle294.BackColor = System.Drawing.Color.White
        Me.Col_To_Location_Alias.DefaultCellStyle = DataGridViewCellStyle294
        Me.Col_To_Location_Alias.HeaderText = "ตำแหน่งใหม่"
        Me.Col_To_Location_Alias.Name = "Col_To_Location_Alias"
        '
        'col_NetW
        '
        Me.col_NetW.DataPropertyName = "WeightOut"
        Me.col_NetW.HeaderText = "น้ำหนัก(N.W.) "
        Me.col_NetW.Name = "col_NetW"
        Me.col_NetW.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Col_ItemStatus_Des
        '
        Me.Col_ItemStatus_Des.DataPropertyName = "Old_ItemStatus_Description"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_ItemStatus_Des.DefaultCellStyle = DataGridViewCellStyle30
        Me.Col_ItemStatus_Des.HeaderText = "สถานะปัจจุบัน"
        Me.Col_ItemStatus_Des.Name = "Col_ItemStatus_Des"
        Me.Col_ItemStatus_Des.ReadOnly = True
        Me.Col_ItemStatus_Des.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_ItemStatus_Des.Width = 120
        '
        'Col_New_ItemStatus_Des
        '
        Me.Col_New_ItemStatus_Des.DataPropertyName = "New_ItemStatus_Index"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_New_ItemStatus_Des.DefaultCellStyle = DataGridViewCellStyle35
        Me.Col_New_ItemStatus_Des.HeaderText = "สถานะสินค้าใหม่"
        Me.Col_New_ItemStatus_Des.Name = "Col_New_ItemStatus_Des"
        Me.Col_New_ItemStatus_Des.ReadOnly = True
        Me.Col_New_ItemStatus_Des.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_New_ItemStatus_Des.Width = 120
        '
        'Col_New_ItemStatus_Index
        '
        Me.Col_New_ItemStatus_Index.DataPropertyName = "New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Index.HeaderText = "Col_New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Index.Name = "Col_New_ItemStatus_Index"
        Me.Col_New_ItemStatus_Index.Visible = False
        '
        'Col_ItemStatus_Index
        '
        Me.Col_ItemStatus_Index.DataPropertyName = "Old_ItemStatus_Index"
        Me.Col_ItemStatus_Index.HeaderText = "Col_ItemStatus_Index"
        Me.Col_ItemStatus_Index.Name = "Col_ItemStatus_Index"
        Me.Col_ItemStatus_Index.Visible = False
        '
        'Col_From_Location_Index
        '
        Me.Col_From_Location_Index.DataPropertyName = "From_Location_Index"
        Me.Col_From_Location_Index.HeaderText = "Col_From_Location_Index"
        Me.Col_From_Location_Index.Name = "Col_From_Location_Index"
        Me.Col_From_Location_Index.Visible = False
        '
        'Col_To_Location_Index
        '
        Me.Col_To_Location_Index.DataPropertyName = "To_Location_Index"
        Me.Col_To_Location_Index.HeaderText = "Col_To_Location_Index"
        Me.Col_To_Location_Index.Name = "Col_To_Location_Index"
        Me.Col_To_Location_Index.Visible = False
        '
        'col_ItemQty
        '
        Me.col_ItemQty.DataPropertyName = "QtyItemOut"
        Me.col_ItemQty.HeaderText = "จำนวนชิ้นรวม"
        Me.col_ItemQty.Name = "col_ItemQty"
        Me.col_ItemQty.Visible = False
        '
        'Col_Item_Package_Index
        '
        Me.Col_Item_Package_Index.DataPropertyName = "Item_Package_Index"
        Me.Col_Item_Package_Index.HeaderText = "Item_Package_Index"
        Me.Col_Item_Package_Index.Name = "Col_Item_Package_Index"
        Me.Col_Item_Package_Index.Visible = False
        '
        'Col_Weight
        '
        Me.Col_Weight.DataPropertyName = "WeightOut"
        Me.Col_Weight.HeaderText = "น้ำหนักที่ย้าย"
        Me.Col_Weight.Name = "Col_Weight"
        Me.Col_Weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Weight.Visible = False
        '
        'Col_Volume
        '
        Me.Col_Volume.DataPropertyName = "VolumeOut"
        Me.Col_Volume.HeaderText = "ปริมาตรที่ย้าย"
        Me.Col_Volume.Name = "Col_Volume"
        Me.Col_Volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Volume.Visible = False
        '
        'col_Price
        '
        Me.col_Price.DataPropertyName = "Price_Out"
        Me.col_Price.HeaderText = "มูลค่า"
        Me.col_Price.Name = "col_Price"
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_Customer_Name.Visible = False
        '
        'Col_CustomerIndex
        '
        Me.Col_CustomerIndex.DataPropertyName = "Customer_Index"
        Me.Col_CustomerIndex.HeaderText = "Customer_Index"
        Me.Col_CustomerIndex.Name = "Col_CustomerIndex"
        Me.Col_CustomerIndex.ReadOnly = True
        Me.Col_CustomerIndex.Visible = False
        '
        'Col_Pall_No
        '
        Me.Col_Pall_No.DataPropertyName = "Pallet_No"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Pall_No.DefaultCellStyle = DataGridViewCellStyle36
        Me.Col_Pall_No.HeaderText = "เลขที่พาเลท"
        Me.Col_Pall_No.Name = "Col_Pall_No"
        Me.Col_Pall_No.ReadOnly = True
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Mfg_Date.DefaultCellStyle = DataGridViewCellStyle37
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        Me.Col_Mfg_Date.ReadOnly = True
        Me.Col_Mfg_Date.Visible = False
        '
        'Col_Exp_Date
        '
        Me.Col_Exp_Date.DataPropertyName = "Exp_Date"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Exp_Date.DefaultCellStyle = DataGridViewCellStyle38
        Me.Col_Exp_Date.HeaderText = "วันหมดอายุ"
        Me.Col_Exp_Date.Name = "Col_Exp_Date"
        Me.Col_Exp_Date.ReadOnly = True
        '
        'frmBorrow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 622)
        Me.Controls.Add(Me.grbPrintReport)
        Me.Controls.Add(Me.grbBorrowLocation)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbBorrow)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBorrow"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "นำของออกเพื่อการอื่นเป็นการชั่วคราว"
        Me.grbBorrow.ResumeLayout(False)
        Me.grbBorrow.PerformLayout()
        Me.grbBorrowLocation.ResumeLayout(False)
        CType(Me.grdBorrowLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grbPrintReport.ResumeLayout(False)
        Me.grbPrintReport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
