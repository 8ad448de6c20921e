<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovement_TAG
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
        Me.dtpMovement_Date = New System.Windows.Forms.DateTimePicker()
        Me.txtMovement_No = New System.Windows.Forms.TextBox()
        Me.lblOrder_Date = New System.Windows.Forms.Label()
        Me.lblOrder_No = New System.Windows.Forms.Label()
        Me.txtTimes = New System.Windows.Forms.TextBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.txtRef_No1 = New System.Windows.Forms.TextBox()
        Me.lblRef_No1 = New System.Windows.Forms.Label()
        Me.lblStr1 = New System.Windows.Forms.Label()
        Me.txtStr1 = New System.Windows.Forms.TextBox()
        Me.txtStr2 = New System.Windows.Forms.TextBox()
        Me.lblStr2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.grbMovementItem = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAddItem = New System.Windows.Forms.Button()
        Me.btnDeleteItem = New System.Windows.Forms.Button()
        Me.grdMovementItemLocation = New System.Windows.Forms.DataGridView()
        Me.Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReference2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReference1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_with_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_with_PalletType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.servil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lotno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colprderindex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Plot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.From_Location = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.To_Location = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Columnsku = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblMovement_Index = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3.SuspendLayout()
        Me.grbMovementItem.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdMovementItemLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpMovement_Date
        '
        Me.dtpMovement_Date.Location = New System.Drawing.Point(97, 31)
        Me.dtpMovement_Date.Name = "dtpMovement_Date"
        Me.dtpMovement_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpMovement_Date.TabIndex = 1
        '
        'txtMovement_No
        '
        Me.txtMovement_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtMovement_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtMovement_No.Location = New System.Drawing.Point(97, 8)
        Me.txtMovement_No.Name = "txtMovement_No"
        Me.txtMovement_No.Size = New System.Drawing.Size(133, 20)
        Me.txtMovement_No.TabIndex = 0
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Location = New System.Drawing.Point(12, 35)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblOrder_Date.TabIndex = 4
        Me.lblOrder_Date.Text = "วันที่"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Location = New System.Drawing.Point(-26, 11)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(117, 16)
        Me.lblOrder_No.TabIndex = 3
        Me.lblOrder_No.Text = "เลขที่ใบย้ายสินค้า"
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimes
        '
        Me.txtTimes.Location = New System.Drawing.Point(328, 8)
        Me.txtTimes.Name = "txtTimes"
        Me.txtTimes.Size = New System.Drawing.Size(133, 20)
        Me.txtTimes.TabIndex = 2
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(236, 13)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 15
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(328, 31)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No1.TabIndex = 3
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(236, 35)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No1.TabIndex = 17
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr1
        '
        Me.lblStr1.Location = New System.Drawing.Point(468, 12)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(79, 13)
        Me.lblStr1.TabIndex = 24
        Me.lblStr1.Text = "เอกสารอ้างอิง2"
        Me.lblStr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr1
        '
        Me.txtStr1.Location = New System.Drawing.Point(553, 10)
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.Size = New System.Drawing.Size(133, 20)
        Me.txtStr1.TabIndex = 4
        '
        'txtStr2
        '
        Me.txtStr2.Location = New System.Drawing.Point(553, 35)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(133, 20)
        Me.txtStr2.TabIndex = 5
        '
        'lblStr2
        '
        Me.lblStr2.Location = New System.Drawing.Point(468, 39)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(79, 13)
        Me.lblStr2.TabIndex = 23
        Me.lblStr2.Text = "เอกสารอ้างอิง3"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtComment)
        Me.GroupBox3.Location = New System.Drawing.Point(692, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(244, 55)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "หมายเหตุ"
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(6, 13)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(232, 38)
        Me.txtComment.TabIndex = 0
        '
        'grbMovementItem
        '
        Me.grbMovementItem.Controls.Add(Me.Panel1)
        Me.grbMovementItem.Controls.Add(Me.grdMovementItemLocation)
        Me.grbMovementItem.Location = New System.Drawing.Point(15, 62)
        Me.grbMovementItem.Name = "grbMovementItem"
        Me.grbMovementItem.Size = New System.Drawing.Size(921, 529)
        Me.grbMovementItem.TabIndex = 7
        Me.grbMovementItem.TabStop = False
        Me.grbMovementItem.Text = "รายการย้ายสินค้า"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnAddItem)
        Me.Panel1.Controls.Add(Me.btnDeleteItem)
        Me.Panel1.Location = New System.Drawing.Point(3, 478)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(912, 47)
        Me.Panel1.TabIndex = 1
        '
        'btnAddItem
        '
        Me.btnAddItem.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddItem.Location = New System.Drawing.Point(3, 3)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(100, 38)
        Me.btnAddItem.TabIndex = 0
        Me.btnAddItem.Text = "เพิ่มรายการ"
        Me.btnAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddItem.UseVisualStyleBackColor = True
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.Image = My.Resources.Resources.ลบรายการ
        Me.btnDeleteItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteItem.Location = New System.Drawing.Point(116, 3)
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Size = New System.Drawing.Size(100, 38)
        Me.btnDeleteItem.TabIndex = 1
        Me.btnDeleteItem.Text = "ลบรายการ"
        Me.btnDeleteItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteItem.UseVisualStyleBackColor = True
        '
        'grdMovementItemLocation
        '
        Me.grdMovementItemLocation.AllowUserToAddRows = False
        Me.grdMovementItemLocation.AllowUserToDeleteRows = False
        Me.grdMovementItemLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdMovementItemLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMovementItemLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Location_Index, Me.clReference2, Me.clReference1, Me.Move_with_Pallet_Qty, Me.Move_with_PalletType_Index, Me.Move_Volume, Me.Move_Weight, Me.Move_Total_Qty, Me.servil, Me.lotno, Me.colprderindex, Me.Sku_Index, Me.Sku_Description, Me.Plot, Me.ItemStatus_Index, Me.Column2, Me.Total_Qty, Me.Sku_Package, Me.Weight, Me.Volume, Me.From_Location, Me.To_Location, Me.Columnsku, Me.Tag_No, Me.Serial_No, Me.Customer_Name, Me.Col_index})
        Me.grdMovementItemLocation.Location = New System.Drawing.Point(6, 19)
        Me.grdMovementItemLocation.Name = "grdMovementItemLocation"
        Me.grdMovementItemLocation.RowHeadersVisible = False
        Me.grdMovementItemLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMovementItemLocation.Size = New System.Drawing.Size(909, 453)
        Me.grdMovementItemLocation.TabIndex = 0
        '
        'Location_Index
        '
        Me.Location_Index.HeaderText = "Location_Index"
        Me.Location_Index.Name = "Location_Index"
        Me.Location_Index.Visible = False
        '
        'clReference2
        '
        Me.clReference2.DataPropertyName = "clReference2"
        Me.clReference2.HeaderText = "clReference2"
        Me.clReference2.Name = "clReference2"
        Me.clReference2.Visible = False
        '
        'clReference1
        '
        Me.clReference1.DataPropertyName = "clReference1"
        Me.clReference1.HeaderText = "clReference1"
        Me.clReference1.Name = "clReference1"
        Me.clReference1.Visible = False
        '
        'Move_with_Pallet_Qty
        '
        Me.Move_with_Pallet_Qty.DataPropertyName = "Move_with_Pallet_Qty"
        Me.Move_with_Pallet_Qty.HeaderText = "Move_with_Pallet_Qty"
        Me.Move_with_Pallet_Qty.Name = "Move_with_Pallet_Qty"
        Me.Move_with_Pallet_Qty.Visible = False
        '
        'Move_with_PalletType_Index
        '
        Me.Move_with_PalletType_Index.DataPropertyName = "Move_with_PalletType_Index"
        Me.Move_with_PalletType_Index.HeaderText = "Move_with_PalletType_Index"
        Me.Move_with_PalletType_Index.Name = "Move_with_PalletType_Index"
        Me.Move_with_PalletType_Index.Visible = False
        '
        'Move_Volume
        '
        Me.Move_Volume.DataPropertyName = "Move_Volume"
        Me.Move_Volume.HeaderText = "Move_Volume"
        Me.Move_Volume.Name = "Move_Volume"
        Me.Move_Volume.Visible = False
        '
        'Move_Weight
        '
        Me.Move_Weight.DataPropertyName = "Move_Weight"
        Me.Move_Weight.HeaderText = "Move_Weight"
        Me.Move_Weight.Name = "Move_Weight"
        Me.Move_Weight.Visible = False
        '
        'Move_Total_Qty
        '
        Me.Move_Total_Qty.DataPropertyName = "Move_Total_Qty"
        Me.Move_Total_Qty.HeaderText = "Move_Total_Qty"
        Me.Move_Total_Qty.Name = "Move_Total_Qty"
        Me.Move_Total_Qty.Visible = False
        '
        'servil
        '
        Me.servil.DataPropertyName = "Serial_No"
        Me.servil.HeaderText = "servil"
        Me.servil.Name = "servil"
        Me.servil.Visible = False
        '
        'lotno
        '
        Me.lotno.DataPropertyName = "Lot_No"
        Me.lotno.HeaderText = "lotno"
        Me.lotno.Name = "lotno"
        Me.lotno.Visible = False
        '
        'colprderindex
        '
        Me.colprderindex.DataPropertyName = "Order_Index"
        Me.colprderindex.HeaderText = "orderindex"
        Me.colprderindex.Name = "colprderindex"
        Me.colprderindex.Visible = False
        '
        'Sku_Index
        '
        Me.Sku_Index.DataPropertyName = "Sku_Id"
        Me.Sku_Index.HeaderText = "รหัส SKU"
        Me.Sku_Index.Name = "Sku_Index"
        Me.Sku_Index.ReadOnly = True
        Me.Sku_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sku_Description
        '
        Me.Sku_Description.DataPropertyName = "Product_Name_th"
        Me.Sku_Description.HeaderText = "ชื่อรายการ"
        Me.Sku_Description.Name = "Sku_Description"
        Me.Sku_Description.ReadOnly = True
        Me.Sku_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Plot
        '
        Me.Plot.DataPropertyName = "Plot"
        Me.Plot.HeaderText = "Lot ผลิต"
        Me.Plot.Name = "Plot"
        Me.Plot.ReadOnly = True
        Me.Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ItemStatus_Index
        '
        Me.ItemStatus_Index.DataPropertyName = "ItemStatus_Des"
        Me.ItemStatus_Index.HeaderText = "สถานะสินค้า"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.ReadOnly = True
        Me.ItemStatus_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "ItemStatus_Index"
        Me.Column2.HeaderText = "ItemStatus_Index"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        'Total_Qty
        '
        Me.Total_Qty.DataPropertyName = "Move_Total_Qty"
        Me.Total_Qty.HeaderText = "จำนวนที่ย้าย"
        Me.Total_Qty.Name = "Total_Qty"
        Me.Total_Qty.ReadOnly = True
        Me.Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sku_Package
        '
        Me.Sku_Package.DataPropertyName = "Package_sku"
        Me.Sku_Package.HeaderText = "หน่วย"
        Me.Sku_Package.Name = "Sku_Package"
        Me.Sku_Package.ReadOnly = True
        Me.Sku_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weight
        '
        Me.Weight.DataPropertyName = "Weight"
        Me.Weight.HeaderText = "น้ำหนักที่ย้าย"
        Me.Weight.Name = "Weight"
        Me.Weight.ReadOnly = True
        Me.Weight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Weight.Visible = False
        '
        'Volume
        '
        Me.Volume.DataPropertyName = "Volume"
        Me.Volume.HeaderText = "ปริมาตรที่ย้าย"
        Me.Volume.Name = "Volume"
        Me.Volume.ReadOnly = True
        Me.Volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Volume.Visible = False
        '
        'From_Location
        '
        Me.From_Location.DataPropertyName = "Location_Alias"
        Me.From_Location.HeaderText = "ตำแหน่งเดิม"
        Me.From_Location.Name = "From_Location"
        Me.From_Location.ReadOnly = True
        Me.From_Location.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'To_Location
        '
        Me.To_Location.DataPropertyName = "To_Location_Index"
        Me.To_Location.HeaderText = "ตำแหน่งใหม่"
        Me.To_Location.Name = "To_Location"
        Me.To_Location.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Columnsku
        '
        Me.Columnsku.DataPropertyName = "Sku_Index"
        Me.Columnsku.HeaderText = "skuindex"
        Me.Columnsku.Name = "Columnsku"
        Me.Columnsku.Visible = False
        '
        'Tag_No
        '
        Me.Tag_No.DataPropertyName = "Tag_No"
        Me.Tag_No.HeaderText = "Tag No."
        Me.Tag_No.Name = "Tag_No"
        Me.Tag_No.ReadOnly = True
        Me.Tag_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Serial_No
        '
        Me.Serial_No.DataPropertyName = "Serial_No"
        Me.Serial_No.HeaderText = "Serial No."
        Me.Serial_No.Name = "Serial_No"
        Me.Serial_No.ReadOnly = True
        Me.Serial_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Serial_No.Visible = False
        '
        'Customer_Name
        '
        Me.Customer_Name.DataPropertyName = "Customer_Name"
        Me.Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Customer_Name.Visible = False
        '
        'Col_index
        '
        Me.Col_index.DataPropertyName = "Customer_Index"
        Me.Col_index.HeaderText = "index_cus"
        Me.Col_index.Name = "Col_index"
        Me.Col_index.ReadOnly = True
        Me.Col_index.Visible = False
        '
        'lblMovement_Index
        '
        Me.lblMovement_Index.AutoSize = True
        Me.lblMovement_Index.Location = New System.Drawing.Point(714, 612)
        Me.lblMovement_Index.Name = "lblMovement_Index"
        Me.lblMovement_Index.Size = New System.Drawing.Size(89, 13)
        Me.lblMovement_Index.TabIndex = 139
        Me.lblMovement_Index.Text = "Movement_Index"
        Me.lblMovement_Index.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(134, 597)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 38)
        Me.btnPrint.TabIndex = 9
        Me.btnPrint.Text = "พิมพ์รายงาน"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(21, 597)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(823, 597)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Sku_Description"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Move_with_PalletType_Index"
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PLot"
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ItemStatus_Description"
        Me.DataGridViewTextBoxColumn6.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "ItemStatus_Index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Total_Qty"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Sku_Package"
        Me.DataGridViewTextBoxColumn9.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn10.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Volume"
        Me.DataGridViewTextBoxColumn11.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "From_Location"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Tag_No"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn14.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Tag_No"
        Me.DataGridViewTextBoxColumn15.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn16.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn18.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn19.HeaderText = "น้ำหนักที่ย้าย"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Volume"
        Me.DataGridViewTextBoxColumn20.HeaderText = "ปริมาตรที่ย้าย"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn21.HeaderText = "ตำแหน่งเดิม"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "To_Location_Index"
        Me.DataGridViewTextBoxColumn22.HeaderText = "ตำแหน่งใหม่"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn23.HeaderText = "skuindex"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Tag_No"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn26.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn27.HeaderText = "index_cus"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'frmMovement_TAG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 642)
        Me.Controls.Add(Me.lblMovement_Index)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbMovementItem)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblStr1)
        Me.Controls.Add(Me.txtStr1)
        Me.Controls.Add(Me.txtStr2)
        Me.Controls.Add(Me.lblStr2)
        Me.Controls.Add(Me.txtRef_No1)
        Me.Controls.Add(Me.lblRef_No1)
        Me.Controls.Add(Me.txtTimes)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.dtpMovement_Date)
        Me.Controls.Add(Me.txtMovement_No)
        Me.Controls.Add(Me.lblOrder_Date)
        Me.Controls.Add(Me.lblOrder_No)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMovement_TAG"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบย้ายสินค้า"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grbMovementItem.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdMovementItemLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpMovement_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMovement_No As System.Windows.Forms.TextBox
    Friend WithEvents lblOrder_Date As System.Windows.Forms.Label
    Friend WithEvents lblOrder_No As System.Windows.Forms.Label
    Friend WithEvents txtTimes As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No1 As System.Windows.Forms.Label
    Friend WithEvents lblStr1 As System.Windows.Forms.Label
    Friend WithEvents txtStr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtStr2 As System.Windows.Forms.TextBox
    Friend WithEvents lblStr2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents grbMovementItem As System.Windows.Forms.GroupBox
    Friend WithEvents grdMovementItemLocation As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteItem As System.Windows.Forms.Button
    Friend WithEvents btnAddItem As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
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
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblMovement_Index As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReference2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReference1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_with_Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_with_PalletType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents servil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lotno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colprderindex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents From_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents To_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Columnsku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Serial_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
