<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainWithdraw_Block_CustomerLot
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbSearchLot = New System.Windows.Forms.GroupBox
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtOrder = New System.Windows.Forms.TextBox
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.lblOrder = New System.Windows.Forms.Label
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.lblPlot = New System.Windows.Forms.Label
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblSku = New System.Windows.Forms.Label
        Me.txtSku_Des = New System.Windows.Forms.TextBox
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.btnSku = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.gbBlockLot = New System.Windows.Forms.GroupBox
        Me.grdBlock_Lot = New System.Windows.Forms.DataGridView
        Me.col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Shipping = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_sku_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_mfg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAddItem = New System.Windows.Forms.Button
        Me.btnDeleteItem = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.tabWithdrawBlockingOption = New System.Windows.Forms.TabControl
        Me.tpLotBlocking = New System.Windows.Forms.TabPage
        Me.tpItemStatusBlocking = New System.Windows.Forms.TabPage
        Me.gbSearchStatus = New System.Windows.Forms.GroupBox
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.cbStatus = New System.Windows.Forms.ComboBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.gbBlockStatus = New System.Windows.Forms.GroupBox
        Me.dgvBlock_Withdraw = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbSearchLot.SuspendLayout()
        Me.gbBlockLot.SuspendLayout()
        CType(Me.grdBlock_Lot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWithdrawBlockingOption.SuspendLayout()
        Me.tpLotBlocking.SuspendLayout()
        Me.tpItemStatusBlocking.SuspendLayout()
        Me.gbSearchStatus.SuspendLayout()
        Me.gbBlockStatus.SuspendLayout()
        CType(Me.dgvBlock_Withdraw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSearchLot
        '
        Me.gbSearchLot.Controls.Add(Me.lblConsignee)
        Me.gbSearchLot.Controls.Add(Me.btnConsignee)
        Me.gbSearchLot.Controls.Add(Me.txtOrder)
        Me.gbSearchLot.Controls.Add(Me.txtConsignee_Name)
        Me.gbSearchLot.Controls.Add(Me.lblOrder)
        Me.gbSearchLot.Controls.Add(Me.txtConsignee_ID)
        Me.gbSearchLot.Controls.Add(Me.txtLot)
        Me.gbSearchLot.Controls.Add(Me.lblPlot)
        Me.gbSearchLot.Controls.Add(Me.txtCustomer_Name)
        Me.gbSearchLot.Controls.Add(Me.btnCustomer)
        Me.gbSearchLot.Controls.Add(Me.txtCustomer_Id)
        Me.gbSearchLot.Controls.Add(Me.lblCustomer)
        Me.gbSearchLot.Controls.Add(Me.lblSku)
        Me.gbSearchLot.Controls.Add(Me.txtSku_Des)
        Me.gbSearchLot.Controls.Add(Me.txtSKU_ID)
        Me.gbSearchLot.Controls.Add(Me.btnSku)
        Me.gbSearchLot.Location = New System.Drawing.Point(12, 12)
        Me.gbSearchLot.Name = "gbSearchLot"
        Me.gbSearchLot.Size = New System.Drawing.Size(689, 105)
        Me.gbSearchLot.TabIndex = 0
        Me.gbSearchLot.TabStop = False
        Me.gbSearchLot.Text = "เงือนไขการค้นหา"
        '
        'lblConsignee
        '
        Me.lblConsignee.AutoSize = True
        Me.lblConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConsignee.Location = New System.Drawing.Point(20, 67)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(27, 13)
        Me.lblConsignee.TabIndex = 28
        Me.lblConsignee.Text = "ผู้รับ"
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(166, 63)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 26
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'txtOrder
        '
        Me.txtOrder.Location = New System.Drawing.Point(520, 41)
        Me.txtOrder.Name = "txtOrder"
        Me.txtOrder.Size = New System.Drawing.Size(152, 20)
        Me.txtOrder.TabIndex = 11
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(195, 65)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(198, 20)
        Me.txtConsignee_Name.TabIndex = 27
        Me.txtConsignee_Name.TabStop = False
        '
        'lblOrder
        '
        Me.lblOrder.AutoSize = True
        Me.lblOrder.Location = New System.Drawing.Point(432, 44)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(83, 13)
        Me.lblOrder.TabIndex = 10
        Me.lblOrder.Text = "เลขที่ใบรับสินค้า"
        Me.lblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_ID.Location = New System.Drawing.Point(61, 65)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.ReadOnly = True
        Me.txtConsignee_ID.Size = New System.Drawing.Size(99, 20)
        Me.txtConsignee_ID.TabIndex = 25
        Me.txtConsignee_ID.TabStop = False
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(520, 17)
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(152, 20)
        Me.txtLot.TabIndex = 9
        '
        'lblPlot
        '
        Me.lblPlot.AutoSize = True
        Me.lblPlot.Location = New System.Drawing.Point(432, 20)
        Me.lblPlot.Name = "lblPlot"
        Me.lblPlot.Size = New System.Drawing.Size(84, 13)
        Me.lblPlot.TabIndex = 8
        Me.lblPlot.Text = "Lot/Batch สินค้า"
        Me.lblPlot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(195, 17)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(198, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(165, 14)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer.TabIndex = 2
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(61, 17)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(99, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(20, 22)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(36, 13)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        '
        'lblSku
        '
        Me.lblSku.AutoSize = True
        Me.lblSku.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSku.Location = New System.Drawing.Point(22, 43)
        Me.lblSku.Name = "lblSku"
        Me.lblSku.Size = New System.Drawing.Size(33, 13)
        Me.lblSku.TabIndex = 4
        Me.lblSku.Text = "สินค้า"
        '
        'txtSku_Des
        '
        Me.txtSku_Des.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Des.Location = New System.Drawing.Point(195, 41)
        Me.txtSku_Des.Name = "txtSku_Des"
        Me.txtSku_Des.ReadOnly = True
        Me.txtSku_Des.Size = New System.Drawing.Size(198, 20)
        Me.txtSku_Des.TabIndex = 7
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.Location = New System.Drawing.Point(61, 41)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(99, 20)
        Me.txtSKU_ID.TabIndex = 5
        '
        'btnSku
        '
        Me.btnSku.Location = New System.Drawing.Point(165, 38)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(24, 23)
        Me.btnSku.TabIndex = 6
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = Global.WMS_STD_Master.My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSearch.Location = New System.Drawing.Point(705, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(101, 41)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'gbBlockLot
        '
        Me.gbBlockLot.Controls.Add(Me.grdBlock_Lot)
        Me.gbBlockLot.Location = New System.Drawing.Point(12, 123)
        Me.gbBlockLot.Name = "gbBlockLot"
        Me.gbBlockLot.Size = New System.Drawing.Size(796, 279)
        Me.gbBlockLot.TabIndex = 2
        Me.gbBlockLot.TabStop = False
        Me.gbBlockLot.Text = "รายการห้ามเบิก"
        '
        'grdBlock_Lot
        '
        Me.grdBlock_Lot.AllowUserToAddRows = False
        Me.grdBlock_Lot.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.grdBlock_Lot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBlock_Lot.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Customer, Me.Customer_Shipping, Me.col_sku_id, Me.col_sku, Me.col_Plot, Me.col_Order, Me.Col_des, Me.Col_Index, Me.Col_mfg})
        Me.grdBlock_Lot.Location = New System.Drawing.Point(6, 19)
        Me.grdBlock_Lot.Name = "grdBlock_Lot"
        Me.grdBlock_Lot.RowHeadersVisible = False
        Me.grdBlock_Lot.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdBlock_Lot.Size = New System.Drawing.Size(783, 249)
        Me.grdBlock_Lot.TabIndex = 0
        '
        'col_Customer
        '
        Me.col_Customer.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Customer.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Customer.HeaderText = "ชื่อลูกค้า"
        Me.col_Customer.Name = "col_Customer"
        Me.col_Customer.Width = 120
        '
        'Customer_Shipping
        '
        Me.Customer_Shipping.DataPropertyName = "Company_Name"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Customer_Shipping.DefaultCellStyle = DataGridViewCellStyle17
        Me.Customer_Shipping.HeaderText = "ผู้รับสินค้า"
        Me.Customer_Shipping.Name = "Customer_Shipping"
        Me.Customer_Shipping.Width = 140
        '
        'col_sku_id
        '
        Me.col_sku_id.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_sku_id.DefaultCellStyle = DataGridViewCellStyle18
        Me.col_sku_id.HeaderText = "รหัส SKU"
        Me.col_sku_id.Name = "col_sku_id"
        '
        'col_sku
        '
        Me.col_sku.DataPropertyName = "Str1"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_sku.DefaultCellStyle = DataGridViewCellStyle19
        Me.col_sku.HeaderText = "ชื่อสินค้า"
        Me.col_sku.Name = "col_sku"
        Me.col_sku.Width = 160
        '
        'col_Plot
        '
        Me.col_Plot.DataPropertyName = "PLot"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Plot.DefaultCellStyle = DataGridViewCellStyle20
        Me.col_Plot.HeaderText = "Lot / Batch"
        Me.col_Plot.Name = "col_Plot"
        Me.col_Plot.Width = 110
        '
        'col_Order
        '
        Me.col_Order.DataPropertyName = "Order_No"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Order.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_Order.HeaderText = "เลขที่ใบรับ"
        Me.col_Order.Name = "col_Order"
        Me.col_Order.Width = 120
        '
        'Col_des
        '
        Me.Col_des.DataPropertyName = "Description"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_des.DefaultCellStyle = DataGridViewCellStyle22
        Me.Col_des.HeaderText = "คำอธิบาย"
        Me.Col_des.Name = "Col_des"
        Me.Col_des.Width = 150
        '
        'Col_Index
        '
        Me.Col_Index.DataPropertyName = "Withdraw_Block_CustomerLot_Index"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_Index.DefaultCellStyle = DataGridViewCellStyle23
        Me.Col_Index.HeaderText = "Index"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.Visible = False
        '
        'Col_mfg
        '
        Me.Col_mfg.DataPropertyName = "Mfg_Date"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Col_mfg.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_mfg.HeaderText = "วันผลิต"
        Me.Col_mfg.Name = "Col_mfg"
        '
        'btnAddItem
        '
        Me.btnAddItem.Image = Global.WMS_STD_Master.My.Resources.Resources.เพิ่มรายการ
        Me.btnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddItem.Location = New System.Drawing.Point(12, 408)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(107, 38)
        Me.btnAddItem.TabIndex = 3
        Me.btnAddItem.Text = "เพิ่ม"
        Me.btnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddItem.UseVisualStyleBackColor = True
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.btnDeleteItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteItem.Location = New System.Drawing.Point(122, 408)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(107, 38)
        Me.btnDeleteItem.TabIndex = 4
        Me.btnDeleteItem.Text = "ลบ"
        Me.btnDeleteItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(701, 408)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'tabWithdrawBlockingOption
        '
        Me.tabWithdrawBlockingOption.Controls.Add(Me.tpLotBlocking)
        Me.tabWithdrawBlockingOption.Controls.Add(Me.tpItemStatusBlocking)
        Me.tabWithdrawBlockingOption.Location = New System.Drawing.Point(12, 12)
        Me.tabWithdrawBlockingOption.Name = "tabWithdrawBlockingOption"
        Me.tabWithdrawBlockingOption.SelectedIndex = 0
        Me.tabWithdrawBlockingOption.Size = New System.Drawing.Size(828, 488)
        Me.tabWithdrawBlockingOption.TabIndex = 0
        '
        'tpLotBlocking
        '
        Me.tpLotBlocking.Controls.Add(Me.gbSearchLot)
        Me.tpLotBlocking.Controls.Add(Me.btnExit)
        Me.tpLotBlocking.Controls.Add(Me.gbBlockLot)
        Me.tpLotBlocking.Controls.Add(Me.btnAddItem)
        Me.tpLotBlocking.Controls.Add(Me.btnDeleteItem)
        Me.tpLotBlocking.Controls.Add(Me.btnSearch)
        Me.tpLotBlocking.Location = New System.Drawing.Point(4, 22)
        Me.tpLotBlocking.Name = "tpLotBlocking"
        Me.tpLotBlocking.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLotBlocking.Size = New System.Drawing.Size(820, 462)
        Me.tpLotBlocking.TabIndex = 0
        Me.tpLotBlocking.Text = "กำหนดสินค้าห้ามเบิกตาม Lot"
        Me.tpLotBlocking.UseVisualStyleBackColor = True
        '
        'tpItemStatusBlocking
        '
        Me.tpItemStatusBlocking.Controls.Add(Me.gbSearchStatus)
        Me.tpItemStatusBlocking.Controls.Add(Me.Button5)
        Me.tpItemStatusBlocking.Controls.Add(Me.gbBlockStatus)
        Me.tpItemStatusBlocking.Controls.Add(Me.Button6)
        Me.tpItemStatusBlocking.Controls.Add(Me.Button7)
        Me.tpItemStatusBlocking.Controls.Add(Me.Button8)
        Me.tpItemStatusBlocking.Location = New System.Drawing.Point(4, 22)
        Me.tpItemStatusBlocking.Name = "tpItemStatusBlocking"
        Me.tpItemStatusBlocking.Padding = New System.Windows.Forms.Padding(3)
        Me.tpItemStatusBlocking.Size = New System.Drawing.Size(820, 462)
        Me.tpItemStatusBlocking.TabIndex = 1
        Me.tpItemStatusBlocking.Text = "กำหนดสินค้าห้ามเบิกตามสถานะ"
        Me.tpItemStatusBlocking.UseVisualStyleBackColor = True
        '
        'gbSearchStatus
        '
        Me.gbSearchStatus.Controls.Add(Me.lblItemStatus)
        Me.gbSearchStatus.Controls.Add(Me.cbStatus)
        Me.gbSearchStatus.Controls.Add(Me.TextBox9)
        Me.gbSearchStatus.Controls.Add(Me.Button3)
        Me.gbSearchStatus.Controls.Add(Me.TextBox10)
        Me.gbSearchStatus.Controls.Add(Me.Label7)
        Me.gbSearchStatus.Controls.Add(Me.Label8)
        Me.gbSearchStatus.Controls.Add(Me.TextBox11)
        Me.gbSearchStatus.Controls.Add(Me.TextBox12)
        Me.gbSearchStatus.Controls.Add(Me.Button4)
        Me.gbSearchStatus.Location = New System.Drawing.Point(12, 12)
        Me.gbSearchStatus.Name = "gbSearchStatus"
        Me.gbSearchStatus.Size = New System.Drawing.Size(689, 72)
        Me.gbSearchStatus.TabIndex = 6
        Me.gbSearchStatus.TabStop = False
        Me.gbSearchStatus.Text = "เงือนไขการค้นหา"
        '
        'lblItemStatus
        '
        Me.lblItemStatus.AutoSize = True
        Me.lblItemStatus.Location = New System.Drawing.Point(428, 20)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(64, 13)
        Me.lblItemStatus.TabIndex = 9
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbStatus
        '
        Me.cbStatus.FormattingEnabled = True
        Me.cbStatus.Location = New System.Drawing.Point(498, 16)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.Size = New System.Drawing.Size(165, 21)
        Me.cbStatus.TabIndex = 8
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox9.Location = New System.Drawing.Point(195, 17)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(198, 20)
        Me.TextBox9.TabIndex = 3
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(165, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.Location = New System.Drawing.Point(61, 17)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(99, 20)
        Me.TextBox10.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "ลูกค้า"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(22, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "สินค้า"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox11.Location = New System.Drawing.Point(195, 41)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(198, 20)
        Me.TextBox11.TabIndex = 7
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(61, 41)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(99, 20)
        Me.TextBox12.TabIndex = 5
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(165, 38)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(701, 375)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(107, 38)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "ออก"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'gbBlockStatus
        '
        Me.gbBlockStatus.Controls.Add(Me.dgvBlock_Withdraw)
        Me.gbBlockStatus.Location = New System.Drawing.Point(12, 90)
        Me.gbBlockStatus.Name = "gbBlockStatus"
        Me.gbBlockStatus.Size = New System.Drawing.Size(796, 279)
        Me.gbBlockStatus.TabIndex = 8
        Me.gbBlockStatus.TabStop = False
        Me.gbBlockStatus.Text = "รายการห้ามเบิก"
        '
        'dgvBlock_Withdraw
        '
        Me.dgvBlock_Withdraw.AllowUserToAddRows = False
        Me.dgvBlock_Withdraw.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgvBlock_Withdraw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBlock_Withdraw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.dgvBlock_Withdraw.Location = New System.Drawing.Point(6, 19)
        Me.dgvBlock_Withdraw.Name = "dgvBlock_Withdraw"
        Me.dgvBlock_Withdraw.RowHeadersVisible = False
        Me.dgvBlock_Withdraw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBlock_Withdraw.Size = New System.Drawing.Size(783, 249)
        Me.dgvBlock_Withdraw.TabIndex = 0
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 160
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn9.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Str1"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn10.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 180
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ItemStatus"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn11.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 130
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Description"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn13.HeaderText = "คำอธิบาย"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 190
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Withdraw_Block_CustomerLot_Index"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn14.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'Button6
        '
        Me.Button6.Image = Global.WMS_STD_Master.My.Resources.Resources.เพิ่มรายการ
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(12, 375)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(107, 38)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "เพิ่ม"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(122, 375)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(107, 38)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "ลบ"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Image = Global.WMS_STD_Master.My.Resources.Resources.ค้นหา
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button8.Location = New System.Drawing.Point(707, 17)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(101, 41)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "ค้นหา"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(520, 41)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(152, 20)
        Me.TextBox1.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(432, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "เลขที่ใบรับสินค้า"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(520, 17)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(152, 20)
        Me.TextBox2.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(432, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Lot/Batch สินค้า"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox3.Location = New System.Drawing.Point(195, 17)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(198, 20)
        Me.TextBox3.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(165, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox4.Location = New System.Drawing.Point(61, 17)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(99, 20)
        Me.TextBox4.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ลูกค้า"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "สินค้า"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox5.Location = New System.Drawing.Point(195, 41)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(198, 20)
        Me.TextBox5.TabIndex = 7
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(61, 41)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(99, 20)
        Me.TextBox6.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(165, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(783, 249)
        Me.DataGridView1.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Str1"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 160
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "PLot"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn4.HeaderText = "Lot / Batch"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Order_No"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn5.HeaderText = "เลขที่ใบรับ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Description"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn6.HeaderText = "คำอธิบาย"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Withdraw_Block_CustomerLot_Index"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn7.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'frmMainWithdraw_Block_CustomerLot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 512)
        Me.Controls.Add(Me.tabWithdrawBlockingOption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainWithdraw_Block_CustomerLot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "จัดการสินค้าห้ามเบิก"
        Me.gbSearchLot.ResumeLayout(False)
        Me.gbSearchLot.PerformLayout()
        Me.gbBlockLot.ResumeLayout(False)
        CType(Me.grdBlock_Lot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWithdrawBlockingOption.ResumeLayout(False)
        Me.tpLotBlocking.ResumeLayout(False)
        Me.tpItemStatusBlocking.ResumeLayout(False)
        Me.gbSearchStatus.ResumeLayout(False)
        Me.gbSearchStatus.PerformLayout()
        Me.gbBlockStatus.ResumeLayout(False)
        CType(Me.dgvBlock_Withdraw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSearchLot As System.Windows.Forms.GroupBox
    Friend WithEvents txtSku_Des As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents btnSku As System.Windows.Forms.Button
    Friend WithEvents lblSku As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents lblPlot As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents gbBlockLot As System.Windows.Forms.GroupBox
    Friend WithEvents grdBlock_Lot As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddItem As System.Windows.Forms.Button
    Friend WithEvents btnDeleteItem As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtOrder As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder As System.Windows.Forms.Label
    Friend WithEvents tabWithdrawBlockingOption As System.Windows.Forms.TabControl
    Friend WithEvents tpLotBlocking As System.Windows.Forms.TabPage
    Friend WithEvents tpItemStatusBlocking As System.Windows.Forms.TabPage
    Friend WithEvents gbSearchStatus As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents gbBlockStatus As System.Windows.Forms.GroupBox
    Friend WithEvents dgvBlock_Withdraw As System.Windows.Forms.DataGridView
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_ID As System.Windows.Forms.TextBox
    Friend WithEvents col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Shipping As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sku_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_mfg As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
