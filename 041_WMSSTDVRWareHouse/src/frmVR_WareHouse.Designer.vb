<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVR_WareHouse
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVR_WareHouse))
        Me.pnlWareHouse = New System.Windows.Forms.Panel
        Me.dgvItemList = New System.Windows.Forms.DataGridView
        Me.Image_Data = New System.Windows.Forms.DataGridViewImageColumn
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Package_Sku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sum_Qty_bal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.XpTaskPanel1 = New SteepValley.Windows.Forms.ThemedControls.XPTaskPanel
        Me.pnlDetail = New SteepValley.Windows.Forms.ThemedControls.XPTaskBox
        Me.pnlSearch = New SteepValley.Windows.Forms.ThemedControls.XPTaskBox
        Me.btnClear = New System.Windows.Forms.Button
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.txtRefNoValue = New System.Windows.Forms.TextBox
        Me.chkRefNo = New System.Windows.Forms.CheckBox
        Me.cboRefNo = New System.Windows.Forms.ComboBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.txtCustomerName = New System.Windows.Forms.TextBox
        Me.btnCustomer = New System.Windows.Forms.Button
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.chkSku = New System.Windows.Forms.CheckBox
        Me.btnSku = New System.Windows.Forms.Button
        Me.txtSKUID = New System.Windows.Forms.TextBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblRoom = New System.Windows.Forms.Label
        Me.cboRoom = New System.Windows.Forms.ComboBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.cboWareHouse = New System.Windows.Forms.ComboBox
        Me.lblWarehouse = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.pnlProcess = New SteepValley.Windows.Forms.ThemedControls.XPTaskBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblBorrowReturnResult = New System.Windows.Forms.Label
        Me.lblBorrowReturn = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblBorrowResult = New System.Windows.Forms.Label
        Me.lblBorrow = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblTransferSatusResult = New System.Windows.Forms.Label
        Me.lblTransferStatus = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblTransferCodeResult = New System.Windows.Forms.Label
        Me.lblTransferCode = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblPackingResult = New System.Windows.Forms.Label
        Me.lblPacking = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblWithdrawResult = New System.Windows.Forms.Label
        Me.lblwithdraw = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblOrderResult = New System.Windows.Forms.Label
        Me.lblorder = New System.Windows.Forms.Label
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctmuService = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmuBlock = New System.Windows.Forms.ToolStripMenuItem
        Me.Tsmuhold = New System.Windows.Forms.ToolStripMenuItem
        Me.UcOverProcess1 = New WMS_STD_VRWareHouse.ucOverProcess
        CType(Me.dgvItemList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.XpTaskPanel1.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.pnlProcess.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ctmuService.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlWareHouse
        '
        Me.pnlWareHouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlWareHouse.AutoScroll = True
        Me.pnlWareHouse.BackColor = System.Drawing.Color.White
        Me.pnlWareHouse.Location = New System.Drawing.Point(314, 3)
        Me.pnlWareHouse.Name = "pnlWareHouse"
        Me.pnlWareHouse.Size = New System.Drawing.Size(648, 664)
        Me.pnlWareHouse.TabIndex = 0
        '
        'dgvItemList
        '
        Me.dgvItemList.AllowUserToAddRows = False
        Me.dgvItemList.AllowUserToDeleteRows = False
        Me.dgvItemList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvItemList.BackgroundColor = System.Drawing.Color.White
        Me.dgvItemList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvItemList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Image_Data, Me.Sku_Id, Me.Product_name_th, Me.Customer_Name, Me.Package_Sku, Me.Sum_Qty_bal})
        Me.dgvItemList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dgvItemList.Location = New System.Drawing.Point(6, 45)
        Me.dgvItemList.Name = "dgvItemList"
        Me.dgvItemList.ReadOnly = True
        Me.dgvItemList.RowHeadersVisible = False
        Me.dgvItemList.RowHeadersWidth = 10
        Me.dgvItemList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvItemList.RowTemplate.Height = 200
        Me.dgvItemList.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvItemList.Size = New System.Drawing.Size(279, 222)
        Me.dgvItemList.TabIndex = 0
        '
        'Image_Data
        '
        Me.Image_Data.DataPropertyName = "Image_Data"
        Me.Image_Data.HeaderText = "รูปสินค้า"
        Me.Image_Data.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.Image_Data.Name = "Image_Data"
        Me.Image_Data.ReadOnly = True
        Me.Image_Data.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Image_Data.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Image_Data.Width = 200
        '
        'Sku_Id
        '
        Me.Sku_Id.DataPropertyName = "Sku_Id"
        Me.Sku_Id.HeaderText = "รหัสสินค้า"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        '
        'Product_name_th
        '
        Me.Product_name_th.DataPropertyName = "Product_name_th"
        Me.Product_name_th.HeaderText = "ชื่อสินค้า"
        Me.Product_name_th.Name = "Product_name_th"
        Me.Product_name_th.ReadOnly = True
        '
        'Customer_Name
        '
        Me.Customer_Name.DataPropertyName = "Customer_Name"
        Me.Customer_Name.HeaderText = "เจ้าของสินค้า"
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.ReadOnly = True
        '
        'Package_Sku
        '
        Me.Package_Sku.DataPropertyName = "Package_Sku"
        Me.Package_Sku.HeaderText = "หีบห่อ"
        Me.Package_Sku.Name = "Package_Sku"
        Me.Package_Sku.ReadOnly = True
        '
        'Sum_Qty_bal
        '
        Me.Sum_Qty_bal.DataPropertyName = "Sum_Qty"
        Me.Sum_Qty_bal.HeaderText = "คงเหลือ"
        Me.Sum_Qty_bal.Name = "Sum_Qty_bal"
        Me.Sum_Qty_bal.ReadOnly = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(972, 696)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.XpTaskPanel1)
        Me.TabPage1.Controls.Add(Me.pnlWareHouse)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(964, 670)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "แผนผังคลังสินค้า"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'XpTaskPanel1
        '
        Me.XpTaskPanel1.AutoScroll = True
        Me.XpTaskPanel1.BackColor = System.Drawing.Color.Transparent
        Me.XpTaskPanel1.Controls.Add(Me.pnlDetail)
        Me.XpTaskPanel1.Controls.Add(Me.pnlSearch)
        Me.XpTaskPanel1.Location = New System.Drawing.Point(0, 0)
        Me.XpTaskPanel1.Name = "XpTaskPanel1"
        Me.XpTaskPanel1.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.XpTaskPanel1.Size = New System.Drawing.Size(308, 666)
        Me.XpTaskPanel1.TabIndex = 5
        Me.XpTaskPanel1.ThemeFormat.BottomColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.XpTaskPanel1.ThemeFormat.TopColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(210, Byte), Integer))
        '
        'pnlDetail
        '
        Me.pnlDetail.BackColor = System.Drawing.Color.Transparent
        Me.pnlDetail.Controls.Add(Me.dgvItemList)
        Me.pnlDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDetail.HeaderText = "สินค้าคงคลัง"
        Me.pnlDetail.Location = New System.Drawing.Point(8, 360)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Padding = New System.Windows.Forms.Padding(4, 44, 4, 4)
        Me.pnlDetail.Size = New System.Drawing.Size(292, 274)
        Me.pnlDetail.TabIndex = 1
        Me.pnlDetail.Theme = SteepValley.Windows.Forms.ThemedControls.ThemeStyle.Custom
        Me.pnlDetail.ThemeFormat.BodyColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlDetail.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.pnlDetail.ThemeFormat.BodyTextColor = System.Drawing.SystemColors.WindowText
        Me.pnlDetail.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.pnlDetail.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"), System.Drawing.Bitmap)
        Me.pnlDetail.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"), System.Drawing.Bitmap)
        Me.pnlDetail.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"), System.Drawing.Bitmap)
        Me.pnlDetail.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"), System.Drawing.Bitmap)
        Me.pnlDetail.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.pnlDetail.ThemeFormat.HeaderTextColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.pnlDetail.ThemeFormat.HeaderTextHighlightColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pnlDetail.ThemeFormat.LeftHeaderColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlDetail.ThemeFormat.RightHeaderColor = System.Drawing.SystemColors.InactiveCaption
        '
        'pnlSearch
        '
        Me.pnlSearch.BackColor = System.Drawing.Color.Transparent
        Me.pnlSearch.Controls.Add(Me.btnClear)
        Me.pnlSearch.Controls.Add(Me.Panel13)
        Me.pnlSearch.Controls.Add(Me.Panel12)
        Me.pnlSearch.Controls.Add(Me.Panel11)
        Me.pnlSearch.Controls.Add(Me.Panel10)
        Me.pnlSearch.Controls.Add(Me.Panel9)
        Me.pnlSearch.Controls.Add(Me.Panel8)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.HeaderText = "ค้นหา"
        Me.pnlSearch.Icon = CType(resources.GetObject("pnlSearch.Icon"), System.Drawing.Icon)
        Me.pnlSearch.Location = New System.Drawing.Point(8, 0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Padding = New System.Windows.Forms.Padding(4, 44, 4, 4)
        Me.pnlSearch.Size = New System.Drawing.Size(292, 360)
        Me.pnlSearch.TabIndex = 3
        Me.pnlSearch.Theme = SteepValley.Windows.Forms.ThemedControls.ThemeStyle.Custom
        Me.pnlSearch.ThemeFormat.BodyColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlSearch.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.pnlSearch.ThemeFormat.BodyTextColor = System.Drawing.SystemColors.WindowText
        Me.pnlSearch.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.pnlSearch.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown1"), System.Drawing.Bitmap)
        Me.pnlSearch.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight1"), System.Drawing.Bitmap)
        Me.pnlSearch.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp1"), System.Drawing.Bitmap)
        Me.pnlSearch.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight1"), System.Drawing.Bitmap)
        Me.pnlSearch.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.pnlSearch.ThemeFormat.HeaderTextColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.pnlSearch.ThemeFormat.HeaderTextHighlightColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pnlSearch.ThemeFormat.LeftHeaderColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlSearch.ThemeFormat.RightHeaderColor = System.Drawing.SystemColors.InactiveCaption
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Image = My.Resources.ล้างหน้าจอ1
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(123, 319)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 34)
        Me.btnClear.TabIndex = 7
        Me.btnClear.Text = "Clear"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.txtRefNoValue)
        Me.Panel13.Controls.Add(Me.chkRefNo)
        Me.Panel13.Controls.Add(Me.cboRefNo)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(4, 226)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(284, 60)
        Me.Panel13.TabIndex = 6
        '
        'txtRefNoValue
        '
        Me.txtRefNoValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefNoValue.Location = New System.Drawing.Point(6, 32)
        Me.txtRefNoValue.Name = "txtRefNoValue"
        Me.txtRefNoValue.Size = New System.Drawing.Size(244, 20)
        Me.txtRefNoValue.TabIndex = 7
        '
        'chkRefNo
        '
        Me.chkRefNo.AutoSize = True
        Me.chkRefNo.Location = New System.Drawing.Point(3, 9)
        Me.chkRefNo.Name = "chkRefNo"
        Me.chkRefNo.Size = New System.Drawing.Size(63, 17)
        Me.chkRefNo.TabIndex = 2
        Me.chkRefNo.Text = "Ref No."
        Me.chkRefNo.UseVisualStyleBackColor = True
        '
        'cboRefNo
        '
        Me.cboRefNo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRefNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRefNo.FormattingEnabled = True
        Me.cboRefNo.Location = New System.Drawing.Point(81, 4)
        Me.cboRefNo.Name = "cboRefNo"
        Me.cboRefNo.Size = New System.Drawing.Size(170, 21)
        Me.cboRefNo.TabIndex = 1
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.chkStatus)
        Me.Panel12.Controls.Add(Me.cboItemStatus)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(4, 195)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(284, 31)
        Me.Panel12.TabIndex = 5
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(3, 6)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(56, 17)
        Me.chkStatus.TabIndex = 2
        Me.chkStatus.Text = "Status"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'cboItemStatus
        '
        Me.cboItemStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(71, 4)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(180, 21)
        Me.cboItemStatus.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.chkCustomer)
        Me.Panel11.Controls.Add(Me.txtCustomerName)
        Me.Panel11.Controls.Add(Me.btnCustomer)
        Me.Panel11.Controls.Add(Me.txtCustomerID)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(4, 137)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(284, 58)
        Me.Panel11.TabIndex = 4
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(3, 6)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(70, 17)
        Me.chkCustomer.TabIndex = 7
        Me.chkCustomer.Text = "Customer"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomerName.Location = New System.Drawing.Point(6, 30)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.ReadOnly = True
        Me.txtCustomerName.Size = New System.Drawing.Size(244, 20)
        Me.txtCustomerName.TabIndex = 6
        '
        'btnCustomer
        '
        Me.btnCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCustomer.Location = New System.Drawing.Point(226, 4)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(25, 20)
        Me.btnCustomer.TabIndex = 5
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomerID.Location = New System.Drawing.Point(81, 4)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(137, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.chkSku)
        Me.Panel10.Controls.Add(Me.btnSku)
        Me.Panel10.Controls.Add(Me.txtSKUID)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(4, 106)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(284, 31)
        Me.Panel10.TabIndex = 3
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(3, 8)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(45, 17)
        Me.chkSku.TabIndex = 5
        Me.chkSku.Text = "Sku"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'btnSku
        '
        Me.btnSku.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSku.Location = New System.Drawing.Point(226, 6)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(25, 20)
        Me.btnSku.TabIndex = 4
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'txtSKUID
        '
        Me.txtSKUID.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSKUID.Location = New System.Drawing.Point(70, 6)
        Me.txtSKUID.Name = "txtSKUID"
        Me.txtSKUID.Size = New System.Drawing.Size(148, 20)
        Me.txtSKUID.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.lblRoom)
        Me.Panel9.Controls.Add(Me.cboRoom)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(4, 75)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(284, 31)
        Me.Panel9.TabIndex = 2
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(3, 7)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(35, 13)
        Me.lblRoom.TabIndex = 3
        Me.lblRoom.Text = "Room"
        '
        'cboRoom
        '
        Me.cboRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.Location = New System.Drawing.Point(70, 4)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.Size = New System.Drawing.Size(180, 21)
        Me.cboRoom.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.cboWareHouse)
        Me.Panel8.Controls.Add(Me.lblWarehouse)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(4, 44)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(284, 31)
        Me.Panel8.TabIndex = 1
        '
        'cboWareHouse
        '
        Me.cboWareHouse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboWareHouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWareHouse.FormattingEnabled = True
        Me.cboWareHouse.Location = New System.Drawing.Point(70, 4)
        Me.cboWareHouse.Name = "cboWareHouse"
        Me.cboWareHouse.Size = New System.Drawing.Size(180, 21)
        Me.cboWareHouse.TabIndex = 1
        '
        'lblWarehouse
        '
        Me.lblWarehouse.AutoSize = True
        Me.lblWarehouse.Location = New System.Drawing.Point(3, 7)
        Me.lblWarehouse.Name = "lblWarehouse"
        Me.lblWarehouse.Size = New System.Drawing.Size(62, 13)
        Me.lblWarehouse.TabIndex = 0
        Me.lblWarehouse.Text = "Warehouse"
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Image = My.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(200, 320)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 34)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(964, 670)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "สินค้าคงคลัง"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.UcOverProcess1)
        Me.TabPage3.Controls.Add(Me.RadioButton1)
        Me.TabPage3.Controls.Add(Me.RadioButton2)
        Me.TabPage3.Controls.Add(Me.Panel16)
        Me.TabPage3.Controls.Add(Me.Panel15)
        Me.TabPage3.Controls.Add(Me.pnlProcess)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(964, 670)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "กิจกรรมในขณะนี้"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(849, 444)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "กราฟ"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(900, 444)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "รูปภาพ"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Location = New System.Drawing.Point(668, 483)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(346, 184)
        Me.Panel16.TabIndex = 7
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.RadioButton5)
        Me.Panel15.Controls.Add(Me.RadioButton3)
        Me.Panel15.Controls.Add(Me.RadioButton4)
        Me.Panel15.Location = New System.Drawing.Point(3, 483)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(659, 184)
        Me.Panel15.TabIndex = 6
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(137, 6)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "ปริมาตร"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(68, 6)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton3.TabIndex = 4
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "น้ำหนัก"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(4, 6)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "จำนวน"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'pnlProcess
        '
        Me.pnlProcess.BackColor = System.Drawing.Color.Transparent
        Me.pnlProcess.Controls.Add(Me.Panel7)
        Me.pnlProcess.Controls.Add(Me.Panel6)
        Me.pnlProcess.Controls.Add(Me.Panel5)
        Me.pnlProcess.Controls.Add(Me.Panel4)
        Me.pnlProcess.Controls.Add(Me.Panel3)
        Me.pnlProcess.Controls.Add(Me.Panel2)
        Me.pnlProcess.Controls.Add(Me.Panel1)
        Me.pnlProcess.Controls.Add(Me.btnRefresh)
        Me.pnlProcess.HeaderText = "กิจกรรมในขณะนี้"
        Me.pnlProcess.Icon = CType(resources.GetObject("pnlProcess.Icon"), System.Drawing.Icon)
        Me.pnlProcess.Location = New System.Drawing.Point(845, 6)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Padding = New System.Windows.Forms.Padding(4, 44, 4, 4)
        Me.pnlProcess.Size = New System.Drawing.Size(152, 432)
        Me.pnlProcess.TabIndex = 4
        Me.pnlProcess.Theme = SteepValley.Windows.Forms.ThemedControls.ThemeStyle.Custom
        Me.pnlProcess.ThemeFormat.BodyColor = System.Drawing.SystemColors.ControlLightLight
        Me.pnlProcess.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.pnlProcess.ThemeFormat.BodyTextColor = System.Drawing.SystemColors.WindowText
        Me.pnlProcess.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.pnlProcess.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown2"), System.Drawing.Bitmap)
        Me.pnlProcess.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight2"), System.Drawing.Bitmap)
        Me.pnlProcess.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp2"), System.Drawing.Bitmap)
        Me.pnlProcess.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight2"), System.Drawing.Bitmap)
        Me.pnlProcess.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.pnlProcess.ThemeFormat.HeaderTextColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.pnlProcess.ThemeFormat.HeaderTextHighlightColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pnlProcess.ThemeFormat.LeftHeaderColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlProcess.ThemeFormat.RightHeaderColor = System.Drawing.SystemColors.InactiveCaption
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.lblBorrowReturnResult)
        Me.Panel7.Controls.Add(Me.lblBorrowReturn)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(4, 200)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(144, 26)
        Me.Panel7.TabIndex = 21
        '
        'lblBorrowReturnResult
        '
        Me.lblBorrowReturnResult.AutoSize = True
        Me.lblBorrowReturnResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBorrowReturnResult.Location = New System.Drawing.Point(120, 4)
        Me.lblBorrowReturnResult.Name = "lblBorrowReturnResult"
        Me.lblBorrowReturnResult.Size = New System.Drawing.Size(14, 13)
        Me.lblBorrowReturnResult.TabIndex = 16
        Me.lblBorrowReturnResult.Text = "0"
        '
        'lblBorrowReturn
        '
        Me.lblBorrowReturn.AutoSize = True
        Me.lblBorrowReturn.Location = New System.Drawing.Point(13, 4)
        Me.lblBorrowReturn.Name = "lblBorrowReturn"
        Me.lblBorrowReturn.Size = New System.Drawing.Size(72, 13)
        Me.lblBorrowReturn.TabIndex = 15
        Me.lblBorrowReturn.Text = "BorrowReturn"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblBorrowResult)
        Me.Panel6.Controls.Add(Me.lblBorrow)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(4, 174)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(144, 26)
        Me.Panel6.TabIndex = 20
        '
        'lblBorrowResult
        '
        Me.lblBorrowResult.AutoSize = True
        Me.lblBorrowResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBorrowResult.Location = New System.Drawing.Point(120, 4)
        Me.lblBorrowResult.Name = "lblBorrowResult"
        Me.lblBorrowResult.Size = New System.Drawing.Size(14, 13)
        Me.lblBorrowResult.TabIndex = 15
        Me.lblBorrowResult.Text = "0"
        '
        'lblBorrow
        '
        Me.lblBorrow.AutoSize = True
        Me.lblBorrow.Location = New System.Drawing.Point(13, 4)
        Me.lblBorrow.Name = "lblBorrow"
        Me.lblBorrow.Size = New System.Drawing.Size(40, 13)
        Me.lblBorrow.TabIndex = 14
        Me.lblBorrow.Text = "Borrow"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblTransferSatusResult)
        Me.Panel5.Controls.Add(Me.lblTransferStatus)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(4, 148)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(144, 26)
        Me.Panel5.TabIndex = 19
        '
        'lblTransferSatusResult
        '
        Me.lblTransferSatusResult.AutoSize = True
        Me.lblTransferSatusResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransferSatusResult.Location = New System.Drawing.Point(120, 5)
        Me.lblTransferSatusResult.Name = "lblTransferSatusResult"
        Me.lblTransferSatusResult.Size = New System.Drawing.Size(14, 13)
        Me.lblTransferSatusResult.TabIndex = 14
        Me.lblTransferSatusResult.Text = "0"
        '
        'lblTransferStatus
        '
        Me.lblTransferStatus.AutoSize = True
        Me.lblTransferStatus.Location = New System.Drawing.Point(13, 5)
        Me.lblTransferStatus.Name = "lblTransferStatus"
        Me.lblTransferStatus.Size = New System.Drawing.Size(76, 13)
        Me.lblTransferStatus.TabIndex = 13
        Me.lblTransferStatus.Text = "TransferStatus"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblTransferCodeResult)
        Me.Panel4.Controls.Add(Me.lblTransferCode)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(4, 122)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(144, 26)
        Me.Panel4.TabIndex = 18
        '
        'lblTransferCodeResult
        '
        Me.lblTransferCodeResult.AutoSize = True
        Me.lblTransferCodeResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransferCodeResult.Location = New System.Drawing.Point(120, 5)
        Me.lblTransferCodeResult.Name = "lblTransferCodeResult"
        Me.lblTransferCodeResult.Size = New System.Drawing.Size(14, 13)
        Me.lblTransferCodeResult.TabIndex = 13
        Me.lblTransferCodeResult.Text = "0"
        '
        'lblTransferCode
        '
        Me.lblTransferCode.AutoSize = True
        Me.lblTransferCode.Location = New System.Drawing.Point(13, 5)
        Me.lblTransferCode.Name = "lblTransferCode"
        Me.lblTransferCode.Size = New System.Drawing.Size(71, 13)
        Me.lblTransferCode.TabIndex = 12
        Me.lblTransferCode.Text = "TransferCode"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblPackingResult)
        Me.Panel3.Controls.Add(Me.lblPacking)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(4, 96)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(144, 26)
        Me.Panel3.TabIndex = 17
        '
        'lblPackingResult
        '
        Me.lblPackingResult.AutoSize = True
        Me.lblPackingResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPackingResult.Location = New System.Drawing.Point(120, 5)
        Me.lblPackingResult.Name = "lblPackingResult"
        Me.lblPackingResult.Size = New System.Drawing.Size(14, 13)
        Me.lblPackingResult.TabIndex = 12
        Me.lblPackingResult.Text = "0"
        '
        'lblPacking
        '
        Me.lblPacking.AutoSize = True
        Me.lblPacking.Location = New System.Drawing.Point(13, 5)
        Me.lblPacking.Name = "lblPacking"
        Me.lblPacking.Size = New System.Drawing.Size(46, 13)
        Me.lblPacking.TabIndex = 11
        Me.lblPacking.Text = "Packing"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblWithdrawResult)
        Me.Panel2.Controls.Add(Me.lblwithdraw)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 70)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 26)
        Me.Panel2.TabIndex = 3
        '
        'lblWithdrawResult
        '
        Me.lblWithdrawResult.AutoSize = True
        Me.lblWithdrawResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWithdrawResult.ForeColor = System.Drawing.Color.Black
        Me.lblWithdrawResult.Location = New System.Drawing.Point(120, 5)
        Me.lblWithdrawResult.Name = "lblWithdrawResult"
        Me.lblWithdrawResult.Size = New System.Drawing.Size(14, 13)
        Me.lblWithdrawResult.TabIndex = 11
        Me.lblWithdrawResult.Text = "0"
        '
        'lblwithdraw
        '
        Me.lblwithdraw.AutoSize = True
        Me.lblwithdraw.Location = New System.Drawing.Point(13, 5)
        Me.lblwithdraw.Name = "lblwithdraw"
        Me.lblwithdraw.Size = New System.Drawing.Size(52, 13)
        Me.lblwithdraw.TabIndex = 10
        Me.lblwithdraw.Text = "Withdraw"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblOrderResult)
        Me.Panel1.Controls.Add(Me.lblorder)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(4, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 26)
        Me.Panel1.TabIndex = 2
        '
        'lblOrderResult
        '
        Me.lblOrderResult.AutoSize = True
        Me.lblOrderResult.BackColor = System.Drawing.Color.Transparent
        Me.lblOrderResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrderResult.ForeColor = System.Drawing.Color.Black
        Me.lblOrderResult.Location = New System.Drawing.Point(120, 5)
        Me.lblOrderResult.Name = "lblOrderResult"
        Me.lblOrderResult.Size = New System.Drawing.Size(14, 13)
        Me.lblOrderResult.TabIndex = 10
        Me.lblOrderResult.Text = "0"
        '
        'lblorder
        '
        Me.lblorder.AutoSize = True
        Me.lblorder.Location = New System.Drawing.Point(13, 5)
        Me.lblorder.Name = "lblorder"
        Me.lblorder.Size = New System.Drawing.Size(33, 13)
        Me.lblorder.TabIndex = 9
        Me.lblorder.Text = "Order"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Image = My.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(70, 307)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 34)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1Collapsed = True
        Me.SplitContainer1.Panel1MinSize = 0
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(972, 696)
        Me.SplitContainer1.SplitterDistance = 324
        Me.SplitContainer1.TabIndex = 5
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "เจ้าของสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "หีบห่อ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "คงเหลือ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'ctmuService
        '
        Me.ctmuService.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmuBlock, Me.Tsmuhold})
        Me.ctmuService.Name = "ctmuService"
        Me.ctmuService.Size = New System.Drawing.Size(99, 48)
        '
        'tsmuBlock
        '
        Me.tsmuBlock.Name = "tsmuBlock"
        Me.tsmuBlock.Size = New System.Drawing.Size(98, 22)
        Me.tsmuBlock.Text = "Block"
        '
        'Tsmuhold
        '
        Me.Tsmuhold.Name = "Tsmuhold"
        Me.Tsmuhold.Size = New System.Drawing.Size(98, 22)
        Me.Tsmuhold.Text = " hold"
        '
        'UcOverProcess1
        '
        Me.UcOverProcess1.BackColor = System.Drawing.Color.White
        Me.UcOverProcess1.Location = New System.Drawing.Point(3, 3)
        Me.UcOverProcess1.Name = "UcOverProcess1"
        Me.UcOverProcess1.Size = New System.Drawing.Size(836, 474)
        Me.UcOverProcess1.TabIndex = 8
        '
        'frmVR_WareHouse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 696)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmVR_WareHouse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คลังสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgvItemList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.XpTaskPanel1.ResumeLayout(False)
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.pnlProcess.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ctmuService.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnlWareHouse As System.Windows.Forms.Panel
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents pnlSearch As SteepValley.Windows.Forms.ThemedControls.XPTaskBox
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents btnSearch As System.Windows.Forms.Button
    Public WithEvents cboWareHouse As System.Windows.Forms.ComboBox
    Public WithEvents cboRoom As System.Windows.Forms.ComboBox
    Public WithEvents lblWarehouse As System.Windows.Forms.Label
    Public WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents Panel9 As System.Windows.Forms.Panel
    Public WithEvents Panel10 As System.Windows.Forms.Panel
    Public WithEvents lblRoom As System.Windows.Forms.Label
    Public WithEvents Panel11 As System.Windows.Forms.Panel
    Public WithEvents btnSku As System.Windows.Forms.Button
    Public WithEvents txtSKUID As System.Windows.Forms.TextBox
    Public WithEvents btnCustomer As System.Windows.Forms.Button
    Public WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Public WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Public WithEvents Panel12 As System.Windows.Forms.Panel
    Public WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Public WithEvents Panel13 As System.Windows.Forms.Panel
    Public WithEvents txtRefNoValue As System.Windows.Forms.TextBox
    Public WithEvents chkRefNo As System.Windows.Forms.CheckBox
    Public WithEvents cboRefNo As System.Windows.Forms.ComboBox
    Public WithEvents chkStatus As System.Windows.Forms.CheckBox
    Public WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Public WithEvents chkSku As System.Windows.Forms.CheckBox
    Public WithEvents btnClear As System.Windows.Forms.Button
    Public WithEvents dgvItemList As System.Windows.Forms.DataGridView
    Public WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents pnlProcess As SteepValley.Windows.Forms.ThemedControls.XPTaskBox
    Public WithEvents Panel7 As System.Windows.Forms.Panel
    Public WithEvents lblBorrowReturnResult As System.Windows.Forms.Label
    Public WithEvents lblBorrowReturn As System.Windows.Forms.Label
    Public WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents lblBorrowResult As System.Windows.Forms.Label
    Public WithEvents lblBorrow As System.Windows.Forms.Label
    Public WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents lblTransferSatusResult As System.Windows.Forms.Label
    Public WithEvents lblTransferStatus As System.Windows.Forms.Label
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents lblTransferCodeResult As System.Windows.Forms.Label
    Public WithEvents lblTransferCode As System.Windows.Forms.Label
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents lblPackingResult As System.Windows.Forms.Label
    Public WithEvents lblPacking As System.Windows.Forms.Label
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents lblWithdrawResult As System.Windows.Forms.Label
    Public WithEvents lblwithdraw As System.Windows.Forms.Label
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents lblOrderResult As System.Windows.Forms.Label
    Public WithEvents lblorder As System.Windows.Forms.Label
    Public WithEvents btnRefresh As System.Windows.Forms.Button
    Public WithEvents pnlDetail As SteepValley.Windows.Forms.ThemedControls.XPTaskBox
    Public WithEvents Image_Data As System.Windows.Forms.DataGridViewImageColumn
    Public WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Product_name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Package_Sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Sum_Qty_bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents ctmuService As System.Windows.Forms.ContextMenuStrip
    Public WithEvents tsmuBlock As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Tsmuhold As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents XpTaskPanel1 As SteepValley.Windows.Forms.ThemedControls.XPTaskPanel
    Public WithEvents Panel15 As System.Windows.Forms.Panel
    Public WithEvents Panel16 As System.Windows.Forms.Panel
    Public WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Public WithEvents UcOverProcess1 As WMS_STD_VRWareHouse.ucOverProcess
End Class
