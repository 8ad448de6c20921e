Partial Class frmJobOrderProductList
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJobOrderProductList))
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grbOrderItem = New System.Windows.Forms.GroupBox
        Me.grdOrderItem = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnAutoPutAway = New System.Windows.Forms.Button
        Me.btnStoreScreen = New System.Windows.Forms.Button
        Me.btnAllcocate_Qty = New System.Windows.Forms.Button
        Me.grbProductLocation = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnDeleteItem = New System.Windows.Forms.Button
        Me.grdAllocate_Qty = New System.Windows.Forms.DataGridView
        Me.col_MixPallet_Down = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Number_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderItemLocation_Index_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Tag_No_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Index_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKU_Id_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductName_th_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductName_en_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_NO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Total_Qty_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Total_Qty_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Item_Qty_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Price_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plot_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Status_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PalletType_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PalletQty_Down = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.txtStr5 = New System.Windows.Forms.TextBox
        Me.lblStr5 = New System.Windows.Forms.Label
        Me.txtStr4 = New System.Windows.Forms.TextBox
        Me.lblStr4 = New System.Windows.Forms.Label
        Me.txtStr3 = New System.Windows.Forms.TextBox
        Me.lblStr3 = New System.Windows.Forms.Label
        Me.txtStr2 = New System.Windows.Forms.TextBox
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.txtStr1 = New System.Windows.Forms.TextBox
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.txtJobOrder_No = New System.Windows.Forms.TextBox
        Me.lblJobOrder_No = New System.Windows.Forms.Label
        Me.lblJobOrder_Index = New System.Windows.Forms.Label
        Me.dtpJobOrder_Date = New System.Windows.Forms.DateTimePicker
        Me.lblJobOrder_Date = New System.Windows.Forms.Label
        Me.lblSystem_Index = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbCustomer = New System.Windows.Forms.Label
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.lbReciveDate = New System.Windows.Forms.Label
        Me.lbReciveNo = New System.Windows.Forms.Label
        Me.txtReciveNo = New System.Windows.Forms.TextBox
        Me.txtReciveDate = New System.Windows.Forms.TextBox
        Me.gbStoreType = New System.Windows.Forms.GroupBox
        Me.rdoOnetoMany = New System.Windows.Forms.RadioButton
        Me.rdoOneToOne = New System.Windows.Forms.RadioButton
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.lblPrintOutType = New System.Windows.Forms.Label
        Me.btnPrintReport = New System.Windows.Forms.Button
        Me.cbPrint = New System.Windows.Forms.ComboBox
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
        Me.col_PalletType_Top = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_MixPallet_Top = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_PalletQty1_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Number_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Id_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_Name_th_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Product_Name_en_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductName_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSearhLocation = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Col_PalletNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Index_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Item_Qty_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Item_Qty_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_Location_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Total_Qty_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Price_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Total_Qty_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plot_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemStatus_Des_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemStatus_Index_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PalletType_Index_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderItem_Index_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Tag_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Index_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKU_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Qty_Location_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PalletQty2_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemDefinition_Index_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Serial_No_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Reference1_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Reference2_Top = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbOrderItem.SuspendLayout()
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.grbProductLocation.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.grdAllocate_Qty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.gbStoreType.SuspendLayout()
        Me.grbPrintReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbOrderItem
        '
        Me.grbOrderItem.Controls.Add(Me.grdOrderItem)
        Me.grbOrderItem.Location = New System.Drawing.Point(13, 84)
        Me.grbOrderItem.Name = "grbOrderItem"
        Me.grbOrderItem.Size = New System.Drawing.Size(923, 216)
        Me.grbOrderItem.TabIndex = 13
        Me.grbOrderItem.TabStop = False
        Me.grbOrderItem.Text = "รายการสินค้า"
        '
        'grdOrderItem
        '
        Me.grdOrderItem.AllowUserToAddRows = False
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderItem.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_PalletType_Top, Me.col_MixPallet_Top, Me.col_PalletQty1_Top, Me.col_Number_Top, Me.col_Sku_Id_Top, Me.col_Product_Name_th_Top, Me.col_Product_Name_en_Top, Me.col_ProductName_Top, Me.col_Location_Top, Me.btnSearhLocation, Me.Col_PalletNo, Me.col_Qty_Top, Me.col_Package_Top, Me.col_Package_Index_Top, Me.col_Item_Qty_Top, Me.col_Package_Item_Qty_Top, Me.col_Qty_Location_Top, Me.col_Total_Qty_Top, Me.col_Price_Top, Me.col_Package_Total_Qty_Top, Me.col_Plot_Top, Me.col_ItemStatus_Des_Top, Me.col_ItemStatus_Index_Top, Me.col_PalletType_Index_Top, Me.col_OrderItem_Index_Top, Me.col_Tag_Top, Me.col_Sku_Index_Top, Me.col_SKU_Top, Me.col_Package_Qty_Location_Top, Me.col_Weight_Top, Me.col_Volume_Top, Me.col_PalletQty2_Top, Me.col_ItemDefinition_Index_Top, Me.col_Serial_No_Top, Me.col_Reference1_Top, Me.col_Reference2_Top})
        Me.grdOrderItem.Location = New System.Drawing.Point(10, 22)
        Me.grdOrderItem.MultiSelect = False
        Me.grdOrderItem.Name = "grdOrderItem"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle49.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrderItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.grdOrderItem.RowHeadersVisible = False
        Me.grdOrderItem.RowHeadersWidth = 55
        Me.grdOrderItem.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdOrderItem.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdOrderItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdOrderItem.Size = New System.Drawing.Size(907, 191)
        Me.grdOrderItem.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnAutoPutAway)
        Me.Panel1.Controls.Add(Me.btnStoreScreen)
        Me.Panel1.Controls.Add(Me.btnAllcocate_Qty)
        Me.Panel1.Location = New System.Drawing.Point(13, 303)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(917, 39)
        Me.Panel1.TabIndex = 14
        '
        'btnAutoPutAway
        '
        Me.btnAutoPutAway.Image = My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
        Me.btnAutoPutAway.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoPutAway.Location = New System.Drawing.Point(317, 2)
        Me.btnAutoPutAway.Name = "btnAutoPutAway"
        Me.btnAutoPutAway.Size = New System.Drawing.Size(145, 34)
        Me.btnAutoPutAway.TabIndex = 2
        Me.btnAutoPutAway.Text = "กำหนดตำแหน่งอัดโนมัติ"
        Me.btnAutoPutAway.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAutoPutAway.UseVisualStyleBackColor = True
        '
        'btnStoreScreen
        '
        Me.btnStoreScreen.Image = CType(resources.GetObject("btnStoreScreen.Image"), System.Drawing.Image)
        Me.btnStoreScreen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStoreScreen.Location = New System.Drawing.Point(9, 2)
        Me.btnStoreScreen.Name = "btnStoreScreen"
        Me.btnStoreScreen.Size = New System.Drawing.Size(145, 34)
        Me.btnStoreScreen.TabIndex = 0
        Me.btnStoreScreen.Text = "เพิ่มรายการจัดเก็บ"
        Me.btnStoreScreen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStoreScreen.UseVisualStyleBackColor = True
        '
        'btnAllcocate_Qty
        '
        Me.btnAllcocate_Qty.Image = CType(resources.GetObject("btnAllcocate_Qty.Image"), System.Drawing.Image)
        Me.btnAllcocate_Qty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAllcocate_Qty.Location = New System.Drawing.Point(163, 3)
        Me.btnAllcocate_Qty.Name = "btnAllcocate_Qty"
        Me.btnAllcocate_Qty.Size = New System.Drawing.Size(148, 34)
        Me.btnAllcocate_Qty.TabIndex = 1
        Me.btnAllcocate_Qty.Text = "กำหนดตำแหน่งจัดเก็บ"
        Me.btnAllcocate_Qty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAllcocate_Qty.UseVisualStyleBackColor = True
        Me.btnAllcocate_Qty.Visible = False
        '
        'grbProductLocation
        '
        Me.grbProductLocation.Controls.Add(Me.Panel2)
        Me.grbProductLocation.Controls.Add(Me.grdAllocate_Qty)
        Me.grbProductLocation.Location = New System.Drawing.Point(13, 346)
        Me.grbProductLocation.Name = "grbProductLocation"
        Me.grbProductLocation.Size = New System.Drawing.Size(923, 252)
        Me.grbProductLocation.TabIndex = 15
        Me.grbProductLocation.TabStop = False
        Me.grbProductLocation.Text = "รายการจัดเก็บสินค้า"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnDeleteItem)
        Me.Panel2.Location = New System.Drawing.Point(9, 199)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(908, 47)
        Me.Panel2.TabIndex = 1
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Image = CType(resources.GetObject("btnDeleteItem.Image"), System.Drawing.Image)
        Me.btnDeleteItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteItem.Location = New System.Drawing.Point(3, 3)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(107, 38)
        Me.btnDeleteItem.TabIndex = 0
        Me.btnDeleteItem.Text = "ลบรายการ  "
        Me.btnDeleteItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'grdAllocate_Qty
        '
        Me.grdAllocate_Qty.AllowUserToAddRows = False
        Me.grdAllocate_Qty.AllowUserToDeleteRows = False
        Me.grdAllocate_Qty.BackgroundColor = System.Drawing.Color.White
        Me.grdAllocate_Qty.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAllocate_Qty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_MixPallet_Down, Me.col_Number_Down, Me.col_OrderItemLocation_Index_Down, Me.col_Tag_No_Down, Me.col_Location_Index_Down, Me.col_SKU_Id_Down, Me.col_ProductName_th_Down, Me.col_ProductName_en_Down, Me.Col_Pallet_NO, Me.col_Qty_Down, Me.col_Package_Down, Me.col_Total_Qty_Down, Me.col_Package_Total_Qty_Down, Me.col_Item_Qty_Down, Me.col_Price_Down, Me.col_Plot_Down, Me.col_Status_Down, Me.col_PalletType_Down, Me.col_PalletQty_Down})
        Me.grdAllocate_Qty.Location = New System.Drawing.Point(10, 19)
        Me.grdAllocate_Qty.MultiSelect = False
        Me.grdAllocate_Qty.Name = "grdAllocate_Qty"
        Me.grdAllocate_Qty.RowHeadersVisible = False
        Me.grdAllocate_Qty.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdAllocate_Qty.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAllocate_Qty.Size = New System.Drawing.Size(907, 178)
        Me.grdAllocate_Qty.TabIndex = 0
        '
        'col_MixPallet_Down
        '
        Me.col_MixPallet_Down.DataPropertyName = "MixPallet"
        Me.col_MixPallet_Down.HeaderText = "พาเลทรวม"
        Me.col_MixPallet_Down.Name = "col_MixPallet_Down"
        Me.col_MixPallet_Down.ReadOnly = True
        Me.col_MixPallet_Down.Visible = False
        '
        'col_Number_Down
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_Number_Down.DefaultCellStyle = DataGridViewCellStyle50
        Me.col_Number_Down.HeaderText = "ลำดับ"
        Me.col_Number_Down.Name = "col_Number_Down"
        Me.col_Number_Down.ReadOnly = True
        Me.col_Number_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Number_Down.Visible = False
        Me.col_Number_Down.Width = 40
        '
        'col_OrderItemLocation_Index_Down
        '
        Me.col_OrderItemLocation_Index_Down.DataPropertyName = "OrderItemLocation_Index"
        Me.col_OrderItemLocation_Index_Down.HeaderText = "รหัสระบบ"
        Me.col_OrderItemLocation_Index_Down.Name = "col_OrderItemLocation_Index_Down"
        Me.col_OrderItemLocation_Index_Down.ReadOnly = True
        Me.col_OrderItemLocation_Index_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_OrderItemLocation_Index_Down.Visible = False
        '
        'col_Tag_No_Down
        '
        Me.col_Tag_No_Down.DataPropertyName = "Tag_No"
        Me.col_Tag_No_Down.HeaderText = "เลขที่ TAG"
        Me.col_Tag_No_Down.Name = "col_Tag_No_Down"
        Me.col_Tag_No_Down.ReadOnly = True
        Me.col_Tag_No_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Location_Index_Down
        '
        Me.col_Location_Index_Down.DataPropertyName = "Location_Alias"
        Me.col_Location_Index_Down.HeaderText = "ตำแหน่ง"
        Me.col_Location_Index_Down.Name = "col_Location_Index_Down"
        Me.col_Location_Index_Down.ReadOnly = True
        Me.col_Location_Index_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Location_Index_Down.Width = 80
        '
        'col_SKU_Id_Down
        '
        Me.col_SKU_Id_Down.DataPropertyName = "Sku_Id"
        Me.col_SKU_Id_Down.HeaderText = "รหัส SKU"
        Me.col_SKU_Id_Down.Name = "col_SKU_Id_Down"
        Me.col_SKU_Id_Down.ReadOnly = True
        Me.col_SKU_Id_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_SKU_Id_Down.Width = 80
        '
        'col_ProductName_th_Down
        '
        Me.col_ProductName_th_Down.DataPropertyName = "Product_Name_th"
        Me.col_ProductName_th_Down.HeaderText = "ชื่อรายการ(ไทย)"
        Me.col_ProductName_th_Down.Name = "col_ProductName_th_Down"
        Me.col_ProductName_th_Down.ReadOnly = True
        Me.col_ProductName_th_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ProductName_th_Down.Width = 120
        '
        'col_ProductName_en_Down
        '
        Me.col_ProductName_en_Down.DataPropertyName = "Product_Name_en"
        Me.col_ProductName_en_Down.HeaderText = "ชื่อรายการ(อังกฤษ)"
        Me.col_ProductName_en_Down.Name = "col_ProductName_en_Down"
        Me.col_ProductName_en_Down.ReadOnly = True
        Me.col_ProductName_en_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ProductName_en_Down.Width = 120
        '
        'Col_Pallet_NO
        '
        Me.Col_Pallet_NO.DataPropertyName = "Pallet_NO"
        Me.Col_Pallet_NO.HeaderText = "เลขที่พาเลท"
        Me.Col_Pallet_NO.Name = "Col_Pallet_NO"
        '
        'col_Qty_Down
        '
        Me.col_Qty_Down.DataPropertyName = "Qty"
        Me.col_Qty_Down.HeaderText = "จำนวหีบห่อ(PCK)"
        Me.col_Qty_Down.Name = "col_Qty_Down"
        Me.col_Qty_Down.ReadOnly = True
        Me.col_Qty_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Qty_Down.Width = 110
        '
        'col_Package_Down
        '
        Me.col_Package_Down.DataPropertyName = "PackageRecieve"
        Me.col_Package_Down.HeaderText = "หน่วย(หีบห่อ)"
        Me.col_Package_Down.Name = "col_Package_Down"
        Me.col_Package_Down.ReadOnly = True
        Me.col_Package_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Total_Qty_Down
        '
        Me.col_Total_Qty_Down.DataPropertyName = "Total_Qty"
        Me.col_Total_Qty_Down.HeaderText = "จำนวนหน่วยย่อย"
        Me.col_Total_Qty_Down.Name = "col_Total_Qty_Down"
        Me.col_Total_Qty_Down.ReadOnly = True
        Me.col_Total_Qty_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Total_Qty_Down.Width = 115
        '
        'col_Package_Total_Qty_Down
        '
        Me.col_Package_Total_Qty_Down.DataPropertyName = "PackageSKU"
        Me.col_Package_Total_Qty_Down.HeaderText = "หน่วยย่อย"
        Me.col_Package_Total_Qty_Down.Name = "col_Package_Total_Qty_Down"
        Me.col_Package_Total_Qty_Down.ReadOnly = True
        Me.col_Package_Total_Qty_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Package_Total_Qty_Down.Width = 80
        '
        'col_Item_Qty_Down
        '
        Me.col_Item_Qty_Down.DataPropertyName = "Qty_Item"
        DataGridViewCellStyle51.Format = "N4"
        DataGridViewCellStyle51.NullValue = "0"
        Me.col_Item_Qty_Down.DefaultCellStyle = DataGridViewCellStyle51
        Me.col_Item_Qty_Down.HeaderText = "จำนวนชิ้นรวม"
        Me.col_Item_Qty_Down.Name = "col_Item_Qty_Down"
        Me.col_Item_Qty_Down.ReadOnly = True
        '
        'col_Price_Down
        '
        Me.col_Price_Down.DataPropertyName = "OrderItem_Price"
        Me.col_Price_Down.HeaderText = "มูลค่ารวม"
        Me.col_Price_Down.Name = "col_Price_Down"
        Me.col_Price_Down.ReadOnly = True
        Me.col_Price_Down.Width = 80
        '
        'col_Plot_Down
        '
        Me.col_Plot_Down.DataPropertyName = "Plot"
        Me.col_Plot_Down.HeaderText = "Lot ผลิต"
        Me.col_Plot_Down.Name = "col_Plot_Down"
        Me.col_Plot_Down.ReadOnly = True
        Me.col_Plot_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Status_Down
        '
        Me.col_Status_Down.DataPropertyName = "ItemStatus"
        Me.col_Status_Down.HeaderText = "สถานะ"
        Me.col_Status_Down.Name = "col_Status_Down"
        Me.col_Status_Down.ReadOnly = True
        Me.col_Status_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_PalletType_Down
        '
        Me.col_PalletType_Down.DataPropertyName = "Pallet_Name"
        Me.col_PalletType_Down.HeaderText = "ประเภทพาเรท"
        Me.col_PalletType_Down.Name = "col_PalletType_Down"
        Me.col_PalletType_Down.ReadOnly = True
        Me.col_PalletType_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_PalletType_Down.Visible = False
        '
        'col_PalletQty_Down
        '
        Me.col_PalletQty_Down.DataPropertyName = "Pallet_Qty"
        Me.col_PalletQty_Down.HeaderText = "จำนวนพาเรท"
        Me.col_PalletQty_Down.Name = "col_PalletQty_Down"
        Me.col_PalletQty_Down.ReadOnly = True
        Me.col_PalletQty_Down.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_PalletQty_Down.Visible = False
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "PalletType_Index"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.HeaderText = "Item_Status_Index"
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        Me.DataGridViewComboBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'txtStr5
        '
        Me.txtStr5.Location = New System.Drawing.Point(89, 81)
        Me.txtStr5.Name = "txtStr5"
        Me.txtStr5.Size = New System.Drawing.Size(133, 20)
        Me.txtStr5.TabIndex = 1
        Me.txtStr5.Visible = False
        '
        'lblStr5
        '
        Me.lblStr5.Location = New System.Drawing.Point(4, 85)
        Me.lblStr5.Name = "lblStr5"
        Me.lblStr5.Size = New System.Drawing.Size(79, 13)
        Me.lblStr5.TabIndex = 0
        Me.lblStr5.Text = "อื่นๆ 5"
        Me.lblStr5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStr5.Visible = False
        '
        'txtStr4
        '
        Me.txtStr4.Location = New System.Drawing.Point(89, 55)
        Me.txtStr4.Name = "txtStr4"
        Me.txtStr4.Size = New System.Drawing.Size(133, 20)
        Me.txtStr4.TabIndex = 2
        Me.txtStr4.Visible = False
        '
        'lblStr4
        '
        Me.lblStr4.Location = New System.Drawing.Point(4, 59)
        Me.lblStr4.Name = "lblStr4"
        Me.lblStr4.Size = New System.Drawing.Size(79, 13)
        Me.lblStr4.TabIndex = 3
        Me.lblStr4.Text = "อื่นๆ 4"
        Me.lblStr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStr4.Visible = False
        '
        'txtStr3
        '
        Me.txtStr3.Location = New System.Drawing.Point(89, 29)
        Me.txtStr3.Name = "txtStr3"
        Me.txtStr3.Size = New System.Drawing.Size(133, 20)
        Me.txtStr3.TabIndex = 8
        Me.txtStr3.Visible = False
        '
        'lblStr3
        '
        Me.lblStr3.Location = New System.Drawing.Point(4, 33)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(79, 13)
        Me.lblStr3.TabIndex = 4
        Me.lblStr3.Text = "อื่นๆ 3"
        Me.lblStr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStr3.Visible = False
        '
        'txtStr2
        '
        Me.txtStr2.Location = New System.Drawing.Point(89, 10)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(34, 20)
        Me.txtStr2.TabIndex = 7
        Me.txtStr2.Visible = False
        '
        'lblStr2
        '
        Me.lblStr2.Location = New System.Drawing.Point(4, 13)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(79, 13)
        Me.lblStr2.TabIndex = 5
        Me.lblStr2.Text = "อื่นๆ 2"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStr2.Visible = False
        '
        'txtStr1
        '
        Me.txtStr1.Location = New System.Drawing.Point(717, 24)
        Me.txtStr1.Multiline = True
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.Size = New System.Drawing.Size(213, 40)
        Me.txtStr1.TabIndex = 12
        '
        'lblStr1
        '
        Me.lblStr1.Location = New System.Drawing.Point(715, 6)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(79, 13)
        Me.lblStr1.TabIndex = 11
        Me.lblStr1.Text = "หมายเหตุ"
        Me.lblStr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJobOrder_No
        '
        Me.txtJobOrder_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtJobOrder_No.ForeColor = System.Drawing.Color.White
        Me.txtJobOrder_No.Location = New System.Drawing.Point(105, 9)
        Me.txtJobOrder_No.Name = "txtJobOrder_No"
        Me.txtJobOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtJobOrder_No.TabIndex = 1
        '
        'lblJobOrder_No
        '
        Me.lblJobOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblJobOrder_No.Location = New System.Drawing.Point(0, 13)
        Me.lblJobOrder_No.Name = "lblJobOrder_No"
        Me.lblJobOrder_No.Size = New System.Drawing.Size(101, 13)
        Me.lblJobOrder_No.TabIndex = 0
        Me.lblJobOrder_No.Text = "เลขที่ใบสั่งงาน"
        Me.lblJobOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJobOrder_Index
        '
        Me.lblJobOrder_Index.BackColor = System.Drawing.Color.Gainsboro
        Me.lblJobOrder_Index.Location = New System.Drawing.Point(-3, 10)
        Me.lblJobOrder_Index.Name = "lblJobOrder_Index"
        Me.lblJobOrder_Index.Size = New System.Drawing.Size(133, 13)
        Me.lblJobOrder_Index.TabIndex = 6
        Me.lblJobOrder_Index.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJobOrder_Index.Visible = False
        '
        'dtpJobOrder_Date
        '
        Me.dtpJobOrder_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpJobOrder_Date.Location = New System.Drawing.Point(330, 9)
        Me.dtpJobOrder_Date.Name = "dtpJobOrder_Date"
        Me.dtpJobOrder_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpJobOrder_Date.TabIndex = 3
        '
        'lblJobOrder_Date
        '
        Me.lblJobOrder_Date.Location = New System.Drawing.Point(245, 12)
        Me.lblJobOrder_Date.Name = "lblJobOrder_Date"
        Me.lblJobOrder_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblJobOrder_Date.TabIndex = 2
        Me.lblJobOrder_Date.Text = "วันที่จัดเก็บ"
        Me.lblJobOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSystem_Index
        '
        Me.lblSystem_Index.Location = New System.Drawing.Point(820, 5)
        Me.lblSystem_Index.Name = "lblSystem_Index"
        Me.lblSystem_Index.Size = New System.Drawing.Size(79, 13)
        Me.lblSystem_Index.TabIndex = 20
        Me.lblSystem_Index.Text = "รหัสระบบ"
        Me.lblSystem_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSystem_Index.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtStr5)
        Me.Panel3.Controls.Add(Me.lblStr5)
        Me.Panel3.Controls.Add(Me.txtStr2)
        Me.Panel3.Controls.Add(Me.lblStr2)
        Me.Panel3.Controls.Add(Me.txtStr4)
        Me.Panel3.Controls.Add(Me.lblStr4)
        Me.Panel3.Controls.Add(Me.txtStr3)
        Me.Panel3.Controls.Add(Me.lblJobOrder_Index)
        Me.Panel3.Controls.Add(Me.lblStr3)
        Me.Panel3.Location = New System.Drawing.Point(718, 58)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(126, 42)
        Me.Panel3.TabIndex = 19
        Me.Panel3.Visible = False
        '
        'lbCustomer
        '
        Me.lbCustomer.Location = New System.Drawing.Point(21, 61)
        Me.lbCustomer.Name = "lbCustomer"
        Me.lbCustomer.Size = New System.Drawing.Size(79, 13)
        Me.lbCustomer.TabIndex = 8
        Me.lbCustomer.Text = "ลูกค้า"
        Me.lbCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(105, 58)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(358, 20)
        Me.txtCustomer.TabIndex = 9
        '
        'lbReciveDate
        '
        Me.lbReciveDate.Location = New System.Drawing.Point(245, 35)
        Me.lbReciveDate.Name = "lbReciveDate"
        Me.lbReciveDate.Size = New System.Drawing.Size(79, 13)
        Me.lbReciveDate.TabIndex = 6
        Me.lbReciveDate.Text = "วันที่รับสินค้า"
        Me.lbReciveDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbReciveNo
        '
        Me.lbReciveNo.Location = New System.Drawing.Point(10, 36)
        Me.lbReciveNo.Name = "lbReciveNo"
        Me.lbReciveNo.Size = New System.Drawing.Size(92, 13)
        Me.lbReciveNo.TabIndex = 4
        Me.lbReciveNo.Text = "เลขที่ใบรับสินค้า"
        Me.lbReciveNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReciveNo
        '
        Me.txtReciveNo.Location = New System.Drawing.Point(105, 34)
        Me.txtReciveNo.Name = "txtReciveNo"
        Me.txtReciveNo.ReadOnly = True
        Me.txtReciveNo.Size = New System.Drawing.Size(133, 20)
        Me.txtReciveNo.TabIndex = 5
        '
        'txtReciveDate
        '
        Me.txtReciveDate.Location = New System.Drawing.Point(330, 34)
        Me.txtReciveDate.Name = "txtReciveDate"
        Me.txtReciveDate.ReadOnly = True
        Me.txtReciveDate.Size = New System.Drawing.Size(133, 20)
        Me.txtReciveDate.TabIndex = 7
        '
        'gbStoreType
        '
        Me.gbStoreType.Controls.Add(Me.rdoOnetoMany)
        Me.gbStoreType.Controls.Add(Me.rdoOneToOne)
        Me.gbStoreType.Location = New System.Drawing.Point(469, 5)
        Me.gbStoreType.Name = "gbStoreType"
        Me.gbStoreType.Size = New System.Drawing.Size(239, 73)
        Me.gbStoreType.TabIndex = 10
        Me.gbStoreType.TabStop = False
        Me.gbStoreType.Text = "รูปแบบ"
        '
        'rdoOnetoMany
        '
        Me.rdoOnetoMany.AutoSize = True
        Me.rdoOnetoMany.Location = New System.Drawing.Point(15, 41)
        Me.rdoOnetoMany.Name = "rdoOnetoMany"
        Me.rdoOnetoMany.Size = New System.Drawing.Size(178, 17)
        Me.rdoOnetoMany.TabIndex = 1
        Me.rdoOnetoMany.Text = "เก็บหนึ่งรายการต่อหลายตำแหน่ง"
        Me.rdoOnetoMany.UseVisualStyleBackColor = True
        '
        'rdoOneToOne
        '
        Me.rdoOneToOne.AutoSize = True
        Me.rdoOneToOne.Checked = True
        Me.rdoOneToOne.Location = New System.Drawing.Point(15, 19)
        Me.rdoOneToOne.Name = "rdoOneToOne"
        Me.rdoOneToOne.Size = New System.Drawing.Size(208, 17)
        Me.rdoOneToOne.TabIndex = 0
        Me.rdoOneToOne.TabStop = True
        Me.rdoOneToOne.Text = "ระบุตำแหน่งแบบพื้นฐาน (หนึ่งต่อหนึ่ง)  "
        Me.rdoOneToOne.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.ยืนยันรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(23, 609)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "     ยืนยัน "
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(823, 613)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 18
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grbPrintReport
        '
        Me.grbPrintReport.Controls.Add(Me.lblPrintOutType)
        Me.grbPrintReport.Controls.Add(Me.btnPrintReport)
        Me.grbPrintReport.Controls.Add(Me.cbPrint)
        Me.grbPrintReport.Location = New System.Drawing.Point(138, 603)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Size = New System.Drawing.Size(393, 51)
        Me.grbPrintReport.TabIndex = 17
        Me.grbPrintReport.TabStop = False
        Me.grbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'lblPrintOutType
        '
        Me.lblPrintOutType.AutoSize = True
        Me.lblPrintOutType.Location = New System.Drawing.Point(12, 19)
        Me.lblPrintOutType.Name = "lblPrintOutType"
        Me.lblPrintOutType.Size = New System.Drawing.Size(79, 13)
        Me.lblPrintOutType.TabIndex = 0
        Me.lblPrintOutType.Text = "ประเภทเอกสาร"
        '
        'btnPrintReport
        '
        Me.btnPrintReport.Enabled = False
        Me.btnPrintReport.Image = CType(resources.GetObject("btnPrintReport.Image"), System.Drawing.Image)
        Me.btnPrintReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintReport.Location = New System.Drawing.Point(270, 10)
        Me.btnPrintReport.Name = "btnPrintReport"
        Me.btnPrintReport.Size = New System.Drawing.Size(107, 38)
        Me.btnPrintReport.TabIndex = 2
        Me.btnPrintReport.Text = "พิมพ์รายงาน"
        Me.btnPrintReport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrintReport.UseVisualStyleBackColor = True
        '
        'cbPrint
        '
        Me.cbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrint.Enabled = False
        Me.cbPrint.FormattingEnabled = True
        Me.cbPrint.Items.AddRange(New Object() {"ใบสั่งงานนำสินค้าออก"})
        Me.cbPrint.Location = New System.Drawing.Point(99, 16)
        Me.cbPrint.Name = "cbPrint"
        Me.cbPrint.Size = New System.Drawing.Size(165, 21)
        Me.cbPrint.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "OrderItemLocation_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Tag_No"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn4.HeaderText = "SKU Description"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Product_Name_th"
        Me.DataGridViewTextBoxColumn6.HeaderText = "SKU Package"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Product_Name_en"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Pallet_NO"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Qty"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn9.HeaderText = "Package Reciept"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "PackageRecieve"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn10.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn11.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "PackageSKU"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn12.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Qty_Item"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn13.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "OrderItem_Price"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn14.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Plot"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn15.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "ItemStatus"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn16.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Pallet_Name"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn17.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Pallet_Qty"
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn18.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Ratio"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn19.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn20.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn21.HeaderText = "SKU Description"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn22.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn23.HeaderText = "SKU Package"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "str5"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn24.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Qty"
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn25.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "PackageRecieve"
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn26.HeaderText = "Package Reciept"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Item_Qty"
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn27.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Item_Package"
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn28.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "SumTotal_Qty"
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn29.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn30.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "OrderItem_Price"
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn31.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "PackageSKU"
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn32.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "PLot"
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn33.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "ItemStatus_Description"
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn34.HeaderText = "หน่วยสินค้าที่จัดเก็บ"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 80
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "ItemStatus_Description"
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn35.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 80
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "OrderItem_Index"
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn36.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 80
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Plan Qty"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 80
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn38.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "SKU_Description"
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn39.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Product_Name_th"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn41.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "Product_Name_en"
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn42.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Volume"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Pallet_Qty"
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn45.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "ItemDefinition_Name"
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn46.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Serial_No"
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn48.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "ItemDefinition_Name"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Definition"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Reference1"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "str2"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'col_PalletType_Top
        '
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.White
        Me.col_PalletType_Top.DefaultCellStyle = DataGridViewCellStyle53
        Me.col_PalletType_Top.Frozen = True
        Me.col_PalletType_Top.HeaderText = "ประเภทพาเลท"
        Me.col_PalletType_Top.Name = "col_PalletType_Top"
        Me.col_PalletType_Top.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_PalletType_Top.Visible = False
        Me.col_PalletType_Top.Width = 110
        '
        'col_MixPallet_Top
        '
        Me.col_MixPallet_Top.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_MixPallet_Top.Frozen = True
        Me.col_MixPallet_Top.HeaderText = "พาเลทรวม"
        Me.col_MixPallet_Top.Name = "col_MixPallet_Top"
        Me.col_MixPallet_Top.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_MixPallet_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_MixPallet_Top.Visible = False
        Me.col_MixPallet_Top.Width = 63
        '
        'col_PalletQty1_Top
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.NullValue = "1"
        Me.col_PalletQty1_Top.DefaultCellStyle = DataGridViewCellStyle37
        Me.col_PalletQty1_Top.HeaderText = "จำนวนพาเลท"
        Me.col_PalletQty1_Top.Name = "col_PalletQty1_Top"
        Me.col_PalletQty1_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Number_Top
        '
        Me.col_Number_Top.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.col_Number_Top.DefaultCellStyle = DataGridViewCellStyle38
        Me.col_Number_Top.HeaderText = "ลำดับ"
        Me.col_Number_Top.Name = "col_Number_Top"
        Me.col_Number_Top.ReadOnly = True
        Me.col_Number_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Number_Top.Visible = False
        Me.col_Number_Top.Width = 38
        '
        'col_Sku_Id_Top
        '
        Me.col_Sku_Id_Top.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Sku_Id_Top.DefaultCellStyle = DataGridViewCellStyle39
        Me.col_Sku_Id_Top.HeaderText = "รหัส SKU"
        Me.col_Sku_Id_Top.Name = "col_Sku_Id_Top"
        Me.col_Sku_Id_Top.ReadOnly = True
        Me.col_Sku_Id_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Sku_Id_Top.Width = 70
        '
        'col_Product_Name_th_Top
        '
        Me.col_Product_Name_th_Top.DataPropertyName = "Product_Name_th"
        Me.col_Product_Name_th_Top.HeaderText = "ชื่อสินค้า(ไทย)"
        Me.col_Product_Name_th_Top.Name = "col_Product_Name_th_Top"
        Me.col_Product_Name_th_Top.ReadOnly = True
        '
        'col_Product_Name_en_Top
        '
        Me.col_Product_Name_en_Top.DataPropertyName = "Product_Name_en"
        Me.col_Product_Name_en_Top.HeaderText = "ชื่อสินค้า(อังกฤษ)"
        Me.col_Product_Name_en_Top.Name = "col_Product_Name_en_Top"
        Me.col_Product_Name_en_Top.ReadOnly = True
        Me.col_Product_Name_en_Top.Width = 120
        '
        'col_ProductName_Top
        '
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ProductName_Top.DefaultCellStyle = DataGridViewCellStyle40
        Me.col_ProductName_Top.HeaderText = "ชื่อรายการ"
        Me.col_ProductName_Top.Name = "col_ProductName_Top"
        Me.col_ProductName_Top.ReadOnly = True
        Me.col_ProductName_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ProductName_Top.Visible = False
        Me.col_ProductName_Top.Width = 120
        '
        'col_Location_Top
        '
        Me.col_Location_Top.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        Me.col_Location_Top.DefaultCellStyle = DataGridViewCellStyle41
        Me.col_Location_Top.HeaderText = "ตำแหน่ง"
        Me.col_Location_Top.Name = "col_Location_Top"
        Me.col_Location_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Location_Top.Width = 80
        '
        'btnSearhLocation
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.NullValue = "..."
        Me.btnSearhLocation.DefaultCellStyle = DataGridViewCellStyle42
        Me.btnSearhLocation.HeaderText = ""
        Me.btnSearhLocation.Name = "btnSearhLocation"
        Me.btnSearhLocation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btnSearhLocation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.btnSearhLocation.Width = 35
        '
        'Col_PalletNo
        '
        Me.Col_PalletNo.DataPropertyName = "str5"
        Me.Col_PalletNo.HeaderText = "เลขที่พาเลท"
        Me.Col_PalletNo.Name = "Col_PalletNo"
        '
        'col_Qty_Top
        '
        Me.col_Qty_Top.DataPropertyName = "Qty_Bal"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Qty_Top.DefaultCellStyle = DataGridViewCellStyle43
        Me.col_Qty_Top.HeaderText = "จำนวนหีบห่อ(PCK)"
        Me.col_Qty_Top.Name = "col_Qty_Top"
        Me.col_Qty_Top.ReadOnly = True
        Me.col_Qty_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Package_Top
        '
        Me.col_Package_Top.DataPropertyName = "PackageRecieve"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Package_Top.DefaultCellStyle = DataGridViewCellStyle44
        Me.col_Package_Top.HeaderText = "หน่วย(หีบห่อ)"
        Me.col_Package_Top.Name = "col_Package_Top"
        Me.col_Package_Top.ReadOnly = True
        Me.col_Package_Top.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Package_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Package_Index_Top
        '
        Me.col_Package_Index_Top.DataPropertyName = "Package_Index"
        Me.col_Package_Index_Top.HeaderText = "Package_Index"
        Me.col_Package_Index_Top.Name = "col_Package_Index_Top"
        Me.col_Package_Index_Top.Visible = False
        '
        'col_Item_Qty_Top
        '
        Me.col_Item_Qty_Top.DataPropertyName = "Item_Qty_Bal"
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Item_Qty_Top.DefaultCellStyle = DataGridViewCellStyle52
        Me.col_Item_Qty_Top.HeaderText = "จำนวนชิ้นรวม"
        Me.col_Item_Qty_Top.Name = "col_Item_Qty_Top"
        Me.col_Item_Qty_Top.ReadOnly = True
        Me.col_Item_Qty_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Item_Qty_Top.Width = 80
        '
        'col_Package_Item_Qty_Top
        '
        Me.col_Package_Item_Qty_Top.DataPropertyName = "Item_Package"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Package_Item_Qty_Top.DefaultCellStyle = DataGridViewCellStyle45
        Me.col_Package_Item_Qty_Top.HeaderText = "หน่วย"
        Me.col_Package_Item_Qty_Top.Name = "col_Package_Item_Qty_Top"
        Me.col_Package_Item_Qty_Top.ReadOnly = True
        Me.col_Package_Item_Qty_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Qty_Location_Top
        '
        Me.col_Qty_Location_Top.DataPropertyName = "SumTotal_Qty"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Qty_Location_Top.DefaultCellStyle = DataGridViewCellStyle46
        Me.col_Qty_Location_Top.HeaderText = "จำนวนจัดเก็บแล้ว"
        Me.col_Qty_Location_Top.Name = "col_Qty_Location_Top"
        Me.col_Qty_Location_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Qty_Location_Top.Width = 120
        '
        'col_Total_Qty_Top
        '
        Me.col_Total_Qty_Top.DataPropertyName = "Total_Qty_Bal"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Total_Qty_Top.DefaultCellStyle = DataGridViewCellStyle47
        Me.col_Total_Qty_Top.HeaderText = "จำนวนรวม"
        Me.col_Total_Qty_Top.Name = "col_Total_Qty_Top"
        Me.col_Total_Qty_Top.ReadOnly = True
        Me.col_Total_Qty_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Price_Top
        '
        Me.col_Price_Top.DataPropertyName = "OrderItem_Price_Bal"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = "0"
        Me.col_Price_Top.DefaultCellStyle = DataGridViewCellStyle48
        Me.col_Price_Top.HeaderText = "มูลค่ารวม"
        Me.col_Price_Top.Name = "col_Price_Top"
        Me.col_Price_Top.ReadOnly = True
        Me.col_Price_Top.Width = 80
        '
        'col_Package_Total_Qty_Top
        '
        Me.col_Package_Total_Qty_Top.DataPropertyName = "PackageSKU"
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Package_Total_Qty_Top.DefaultCellStyle = DataGridViewCellStyle54
        Me.col_Package_Total_Qty_Top.HeaderText = "หน่วยย่อย"
        Me.col_Package_Total_Qty_Top.Name = "col_Package_Total_Qty_Top"
        Me.col_Package_Total_Qty_Top.ReadOnly = True
        Me.col_Package_Total_Qty_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Plot_Top
        '
        Me.col_Plot_Top.DataPropertyName = "PLot"
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Plot_Top.DefaultCellStyle = DataGridViewCellStyle55
        Me.col_Plot_Top.HeaderText = "Lot/Batch"
        Me.col_Plot_Top.Name = "col_Plot_Top"
        Me.col_Plot_Top.ReadOnly = True
        Me.col_Plot_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_ItemStatus_Des_Top
        '
        Me.col_ItemStatus_Des_Top.DataPropertyName = "ItemStatus_Description"
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ItemStatus_Des_Top.DefaultCellStyle = DataGridViewCellStyle56
        Me.col_ItemStatus_Des_Top.HeaderText = "สถานะ"
        Me.col_ItemStatus_Des_Top.Name = "col_ItemStatus_Des_Top"
        Me.col_ItemStatus_Des_Top.ReadOnly = True
        Me.col_ItemStatus_Des_Top.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ItemStatus_Des_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ItemStatus_Des_Top.Width = 80
        '
        'col_ItemStatus_Index_Top
        '
        Me.col_ItemStatus_Index_Top.DataPropertyName = "ItemStatus_Index"
        Me.col_ItemStatus_Index_Top.HeaderText = "ItemStatus_Index"
        Me.col_ItemStatus_Index_Top.Name = "col_ItemStatus_Index_Top"
        Me.col_ItemStatus_Index_Top.Visible = False
        '
        'col_PalletType_Index_Top
        '
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_PalletType_Index_Top.DefaultCellStyle = DataGridViewCellStyle57
        Me.col_PalletType_Index_Top.HeaderText = "ประเภทพาเลท"
        Me.col_PalletType_Index_Top.Name = "col_PalletType_Index_Top"
        Me.col_PalletType_Index_Top.ReadOnly = True
        Me.col_PalletType_Index_Top.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_PalletType_Index_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_PalletType_Index_Top.Visible = False
        '
        'col_OrderItem_Index_Top
        '
        Me.col_OrderItem_Index_Top.DataPropertyName = "OrderItem_Index"
        Me.col_OrderItem_Index_Top.HeaderText = "OrderItem_Index"
        Me.col_OrderItem_Index_Top.Name = "col_OrderItem_Index_Top"
        Me.col_OrderItem_Index_Top.ReadOnly = True
        Me.col_OrderItem_Index_Top.Visible = False
        '
        'col_Tag_Top
        '
        Me.col_Tag_Top.HeaderText = "เลข TAG"
        Me.col_Tag_Top.Name = "col_Tag_Top"
        Me.col_Tag_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Tag_Top.Visible = False
        Me.col_Tag_Top.Width = 80
        '
        'col_Sku_Index_Top
        '
        Me.col_Sku_Index_Top.DataPropertyName = "Sku_Index"
        Me.col_Sku_Index_Top.HeaderText = "รหัสสินค้าระบบ"
        Me.col_Sku_Index_Top.Name = "col_Sku_Index_Top"
        Me.col_Sku_Index_Top.ReadOnly = True
        Me.col_Sku_Index_Top.Visible = False
        '
        'col_SKU_Top
        '
        Me.col_SKU_Top.DataPropertyName = "SKU_Description"
        Me.col_SKU_Top.HeaderText = "ชื่อ SKU"
        Me.col_SKU_Top.Name = "col_SKU_Top"
        Me.col_SKU_Top.ReadOnly = True
        Me.col_SKU_Top.Visible = False
        '
        'col_Package_Qty_Location_Top
        '
        Me.col_Package_Qty_Location_Top.HeaderText = "หน่วยสินค้าที่จัดเก็บ"
        Me.col_Package_Qty_Location_Top.Name = "col_Package_Qty_Location_Top"
        Me.col_Package_Qty_Location_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Package_Qty_Location_Top.Visible = False
        '
        'col_Weight_Top
        '
        Me.col_Weight_Top.DataPropertyName = "Weight_Bal"
        Me.col_Weight_Top.HeaderText = "น้ำหนัก(kg)"
        Me.col_Weight_Top.Name = "col_Weight_Top"
        Me.col_Weight_Top.ReadOnly = True
        Me.col_Weight_Top.Visible = False
        '
        'col_Volume_Top
        '
        Me.col_Volume_Top.DataPropertyName = "Volume_Bal"
        Me.col_Volume_Top.HeaderText = "ปริมาตร(m3)"
        Me.col_Volume_Top.Name = "col_Volume_Top"
        Me.col_Volume_Top.ReadOnly = True
        Me.col_Volume_Top.Visible = False
        '
        'col_PalletQty2_Top
        '
        Me.col_PalletQty2_Top.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_PalletQty2_Top.DataPropertyName = "Pallet_Qty"
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_PalletQty2_Top.DefaultCellStyle = DataGridViewCellStyle58
        Me.col_PalletQty2_Top.HeaderText = "จำนวนพาเลท"
        Me.col_PalletQty2_Top.Name = "col_PalletQty2_Top"
        Me.col_PalletQty2_Top.ReadOnly = True
        Me.col_PalletQty2_Top.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_PalletQty2_Top.Visible = False
        Me.col_PalletQty2_Top.Width = 77
        '
        'col_ItemDefinition_Index_Top
        '
        Me.col_ItemDefinition_Index_Top.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_ItemDefinition_Index_Top.DataPropertyName = "ItemDefinition_Name"
        Me.col_ItemDefinition_Index_Top.HeaderText = "Definition"
        Me.col_ItemDefinition_Index_Top.Name = "col_ItemDefinition_Index_Top"
        Me.col_ItemDefinition_Index_Top.Visible = False
        Me.col_ItemDefinition_Index_Top.Width = 76
        '
        'col_Serial_No_Top
        '
        Me.col_Serial_No_Top.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_Serial_No_Top.DataPropertyName = "Serial_No"
        Me.col_Serial_No_Top.HeaderText = "Serial No."
        Me.col_Serial_No_Top.Name = "col_Serial_No_Top"
        Me.col_Serial_No_Top.ReadOnly = True
        Me.col_Serial_No_Top.Visible = False
        Me.col_Serial_No_Top.Width = 78
        '
        'col_Reference1_Top
        '
        Me.col_Reference1_Top.DataPropertyName = "str1"
        Me.col_Reference1_Top.HeaderText = "Reference1"
        Me.col_Reference1_Top.Name = "col_Reference1_Top"
        '
        'col_Reference2_Top
        '
        Me.col_Reference2_Top.DataPropertyName = "str2"
        Me.col_Reference2_Top.HeaderText = "Reference2"
        Me.col_Reference2_Top.Name = "col_Reference2_Top"
        '
        'frmJobOrderProductList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 665)
        Me.Controls.Add(Me.grbPrintReport)
        Me.Controls.Add(Me.txtStr1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbStoreType)
        Me.Controls.Add(Me.txtReciveDate)
        Me.Controls.Add(Me.txtReciveNo)
        Me.Controls.Add(Me.txtCustomer)
        Me.Controls.Add(Me.lblSystem_Index)
        Me.Controls.Add(Me.txtJobOrder_No)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblStr1)
        Me.Controls.Add(Me.lbReciveNo)
        Me.Controls.Add(Me.lblJobOrder_No)
        Me.Controls.Add(Me.dtpJobOrder_Date)
        Me.Controls.Add(Me.lbCustomer)
        Me.Controls.Add(Me.lbReciveDate)
        Me.Controls.Add(Me.lblJobOrder_Date)
        Me.Controls.Add(Me.grbOrderItem)
        Me.Controls.Add(Me.grbProductLocation)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmJobOrderProductList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "จัดเก็บสินค้า"
        Me.grbOrderItem.ResumeLayout(False)
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.grbProductLocation.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.grdAllocate_Qty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.gbStoreType.ResumeLayout(False)
        Me.gbStoreType.PerformLayout()
        Me.grbPrintReport.ResumeLayout(False)
        Me.grbPrintReport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
