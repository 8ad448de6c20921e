<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovement_Search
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grdInventory = New System.Windows.Forms.DataGridView()
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.chkSomeQty = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Move_with_PalletType_Index = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.LocationBalance_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tag_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Plot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lot_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_Bal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.To_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPall = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move_with_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMfg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReference1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clReference2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbProductType = New System.Windows.Forms.Label()
        Me.cbProductType = New System.Windows.Forms.ComboBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.DateE = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DateM = New System.Windows.Forms.DateTimePicker()
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker()
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker()
        Me.chbExOrder = New System.Windows.Forms.CheckBox()
        Me.chbExDate = New System.Windows.Forms.CheckBox()
        Me.chbMdate = New System.Windows.Forms.CheckBox()
        Me.cbRoom = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbStore = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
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
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grdInventory)
        Me.GroupBox2.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 143)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(924, 445)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "สินค้าในคลัง"
        '
        'grdInventory
        '
        Me.grdInventory.AllowUserToAddRows = False
        Me.grdInventory.AllowUserToDeleteRows = False
        Me.grdInventory.BackgroundColor = System.Drawing.Color.White
        Me.grdInventory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdInventory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.chkSomeQty, Me.Move_with_PalletType_Index, Me.LocationBalance_Index, Me.Tag_No, Me.Location_Index, Me.Column1, Me.Order_No, Me.Order_Date, Me.Sku_Index, Me.Sku_Description, Me.Product_Name_th, Me.Plot, Me.Lot_No, Me.Column2, Me.ItemStatus_Index, Me.Column3, Me.Serial_No, Me.Column4, Me.Qty_Bal, Me.Sku_Package, Me.Weight_Bal, Me.Volume_Bal, Me.To_Location_Index, Me.Move_Total_Qty, Me.Move_Weight, Me.Move_Volume, Me.ColPall, Me.Pallet_Name, Me.Pallet_Qty, Me.Column5, Me.Move_with_Pallet_Qty, Me.Customer_Name, Me.ColMfg, Me.ColExp, Me.clReference1, Me.clReference2})
        Me.grdInventory.Location = New System.Drawing.Point(6, 19)
        Me.grdInventory.Name = "grdInventory"
        Me.grdInventory.RowHeadersVisible = False
        Me.grdInventory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdInventory.Size = New System.Drawing.Size(910, 415)
        Me.grdInventory.TabIndex = 0
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.FalseValue = "False"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = "เลือก"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chkSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkSelect.TrueValue = "True"
        Me.chkSelect.Width = 40
        '
        'chkSomeQty
        '
        Me.chkSomeQty.DataPropertyName = "chkSomeQty"
        Me.chkSomeQty.FalseValue = "False"
        Me.chkSomeQty.HeaderText = "ย้ายบางส่วน"
        Me.chkSomeQty.Name = "chkSomeQty"
        Me.chkSomeQty.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chkSomeQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkSomeQty.TrueValue = "True"
        '
        'Move_with_PalletType_Index
        '
        Me.Move_with_PalletType_Index.DataPropertyName = "Move_with_PalletType_Index"
        Me.Move_with_PalletType_Index.HeaderText = "พาเลทที่ใช้ย้ายสินค้า"
        Me.Move_with_PalletType_Index.Name = "Move_with_PalletType_Index"
        Me.Move_with_PalletType_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Move_with_PalletType_Index.Width = 130
        '
        'LocationBalance_Index
        '
        Me.LocationBalance_Index.DataPropertyName = "LocationBalance_Index"
        Me.LocationBalance_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.LocationBalance_Index.Name = "LocationBalance_Index"
        Me.LocationBalance_Index.ReadOnly = True
        Me.LocationBalance_Index.Visible = False
        '
        'Tag_No
        '
        Me.Tag_No.DataPropertyName = "Tag_No"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tag_No.DefaultCellStyle = DataGridViewCellStyle12
        Me.Tag_No.HeaderText = "Tag No."
        Me.Tag_No.Name = "Tag_No"
        Me.Tag_No.ReadOnly = True
        Me.Tag_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Location_Index
        '
        Me.Location_Index.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Location_Index.DefaultCellStyle = DataGridViewCellStyle3
        Me.Location_Index.HeaderText = "ตำแหน่ง"
        Me.Location_Index.Name = "Location_Index"
        Me.Location_Index.ReadOnly = True
        Me.Location_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Sku_Index"
        Me.Column1.HeaderText = "skuindex"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'Order_No
        '
        Me.Order_No.DataPropertyName = "Order_No"
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Order_No.DefaultCellStyle = DataGridViewCellStyle4
        Me.Order_No.HeaderText = "เลขที่รับสินค้า"
        Me.Order_No.Name = "Order_No"
        Me.Order_No.ReadOnly = True
        Me.Order_No.Visible = False
        '
        'Order_Date
        '
        Me.Order_Date.DataPropertyName = "Order_Date"
        Me.Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.Order_Date.Name = "Order_Date"
        Me.Order_Date.ReadOnly = True
        Me.Order_Date.Visible = False
        '
        'Sku_Index
        '
        Me.Sku_Index.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Index.DefaultCellStyle = DataGridViewCellStyle5
        Me.Sku_Index.HeaderText = "รหัส SKU"
        Me.Sku_Index.Name = "Sku_Index"
        Me.Sku_Index.ReadOnly = True
        Me.Sku_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Sku_Description
        '
        Me.Sku_Description.DataPropertyName = "Product_Name_th"
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Description.DefaultCellStyle = DataGridViewCellStyle6
        Me.Sku_Description.HeaderText = "ชื่อรายการ"
        Me.Sku_Description.Name = "Sku_Description"
        Me.Sku_Description.ReadOnly = True
        Me.Sku_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Product_Name_th
        '
        Me.Product_Name_th.DataPropertyName = "Sku_Description"
        Me.Product_Name_th.HeaderText = "ชื่อสินค้า"
        Me.Product_Name_th.Name = "Product_Name_th"
        Me.Product_Name_th.ReadOnly = True
        Me.Product_Name_th.Visible = False
        '
        'Plot
        '
        Me.Plot.DataPropertyName = "Plot"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Plot.DefaultCellStyle = DataGridViewCellStyle1
        Me.Plot.HeaderText = "Lot ผลิต"
        Me.Plot.Name = "Plot"
        Me.Plot.ReadOnly = True
        Me.Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Lot_No
        '
        Me.Lot_No.DataPropertyName = "Lot_No"
        Me.Lot_No.HeaderText = "Lot No."
        Me.Lot_No.Name = "Lot_No"
        Me.Lot_No.ReadOnly = True
        Me.Lot_No.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "ItemStatus_Index"
        Me.Column2.HeaderText = "itemstatusindex"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        'ItemStatus_Index
        '
        Me.ItemStatus_Index.DataPropertyName = "ItemStatus_Des"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemStatus_Index.DefaultCellStyle = DataGridViewCellStyle2
        Me.ItemStatus_Index.HeaderText = "สถานะสินค้า"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.ReadOnly = True
        Me.ItemStatus_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "Order_Index"
        Me.Column3.HeaderText = "orderindex"
        Me.Column3.Name = "Column3"
        Me.Column3.Visible = False
        '
        'Serial_No
        '
        Me.Serial_No.DataPropertyName = "Serial_No"
        Me.Serial_No.HeaderText = "Serial No."
        Me.Serial_No.Name = "Serial_No"
        Me.Serial_No.ReadOnly = True
        Me.Serial_No.Visible = False
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "PalletType_Index"
        Me.Column4.HeaderText = "pallettypeindex"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        '
        'Qty_Bal
        '
        Me.Qty_Bal.DataPropertyName = "Qty_Bal"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Qty_Bal.DefaultCellStyle = DataGridViewCellStyle13
        Me.Qty_Bal.HeaderText = "จำนวนคงเหลือ"
        Me.Qty_Bal.Name = "Qty_Bal"
        Me.Qty_Bal.ReadOnly = True
        Me.Qty_Bal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Qty_Bal.Width = 120
        '
        'Sku_Package
        '
        Me.Sku_Package.DataPropertyName = "Package_sku"
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Sku_Package.DefaultCellStyle = DataGridViewCellStyle16
        Me.Sku_Package.HeaderText = "หน่วย"
        Me.Sku_Package.Name = "Sku_Package"
        Me.Sku_Package.ReadOnly = True
        Me.Sku_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weight_Bal
        '
        Me.Weight_Bal.DataPropertyName = "Weight_Bal"
        Me.Weight_Bal.HeaderText = "น้ำหนักคงเหลือ"
        Me.Weight_Bal.Name = "Weight_Bal"
        Me.Weight_Bal.ReadOnly = True
        Me.Weight_Bal.Visible = False
        Me.Weight_Bal.Width = 120
        '
        'Volume_Bal
        '
        Me.Volume_Bal.DataPropertyName = "Volume_Bal"
        Me.Volume_Bal.HeaderText = "ปริมาตรคงเหลือ"
        Me.Volume_Bal.Name = "Volume_Bal"
        Me.Volume_Bal.ReadOnly = True
        Me.Volume_Bal.Visible = False
        Me.Volume_Bal.Width = 120
        '
        'To_Location_Index
        '
        Me.To_Location_Index.DataPropertyName = "To_Location_Index"
        Me.To_Location_Index.HeaderText = "ตำแหน่งใหม่"
        Me.To_Location_Index.Name = "To_Location_Index"
        Me.To_Location_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.To_Location_Index.Width = 110
        '
        'Move_Total_Qty
        '
        Me.Move_Total_Qty.DataPropertyName = "Move_Total_Qty"
        Me.Move_Total_Qty.HeaderText = "จำนวนที่ย้าย"
        Me.Move_Total_Qty.Name = "Move_Total_Qty"
        Me.Move_Total_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Move_Total_Qty.Width = 110
        '
        'Move_Weight
        '
        Me.Move_Weight.DataPropertyName = "Move_Weight"
        Me.Move_Weight.HeaderText = "น้ำหนักที่ย้าย"
        Me.Move_Weight.Name = "Move_Weight"
        Me.Move_Weight.Visible = False
        Me.Move_Weight.Width = 110
        '
        'Move_Volume
        '
        Me.Move_Volume.DataPropertyName = "Move_Volume"
        Me.Move_Volume.HeaderText = "ปริมาตรที่ย้าย"
        Me.Move_Volume.Name = "Move_Volume"
        Me.Move_Volume.Visible = False
        Me.Move_Volume.Width = 110
        '
        'ColPall
        '
        Me.ColPall.DataPropertyName = "ColPall"
        Me.ColPall.HeaderText = "เลขที่พาเลท"
        Me.ColPall.Name = "ColPall"
        '
        'Pallet_Name
        '
        Me.Pallet_Name.DataPropertyName = "Pallet_Name"
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Pallet_Name.DefaultCellStyle = DataGridViewCellStyle7
        Me.Pallet_Name.HeaderText = "พาเลท"
        Me.Pallet_Name.Name = "Pallet_Name"
        Me.Pallet_Name.ReadOnly = True
        Me.Pallet_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Pallet_Qty
        '
        Me.Pallet_Qty.DataPropertyName = "Pallet_Qty"
        Me.Pallet_Qty.HeaderText = "จำนวนพาเลท"
        Me.Pallet_Qty.Name = "Pallet_Qty"
        Me.Pallet_Qty.ReadOnly = True
        Me.Pallet_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pallet_Qty.Width = 110
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "Str5"
        Me.Column5.HeaderText = "ColPall"
        Me.Column5.Name = "Column5"
        Me.Column5.Visible = False
        '
        'Move_with_Pallet_Qty
        '
        Me.Move_with_Pallet_Qty.DataPropertyName = "Move_with_Pallet_Qty"
        Me.Move_with_Pallet_Qty.HeaderText = "จ.น. พาเลทที่ย้ายสินค้า"
        Me.Move_with_Pallet_Qty.Name = "Move_with_Pallet_Qty"
        Me.Move_with_Pallet_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Move_with_Pallet_Qty.Width = 150
        '
        'Customer_Name
        '
        Me.Customer_Name.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Customer_Name.DefaultCellStyle = DataGridViewCellStyle8
        Me.Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColMfg
        '
        Me.ColMfg.DataPropertyName = "Mfg_Date"
        Me.ColMfg.HeaderText = "วันผลิต"
        Me.ColMfg.Name = "ColMfg"
        '
        'ColExp
        '
        Me.ColExp.DataPropertyName = "Exp_Date"
        Me.ColExp.HeaderText = "วันหมดอายุ"
        Me.ColExp.Name = "ColExp"
        '
        'clReference1
        '
        Me.clReference1.DataPropertyName = "clReference1"
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        Me.clReference1.DefaultCellStyle = DataGridViewCellStyle9
        Me.clReference1.HeaderText = "Reference1"
        Me.clReference1.Name = "clReference1"
        '
        'clReference2
        '
        Me.clReference2.DataPropertyName = "clReference2"
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        Me.clReference2.DefaultCellStyle = DataGridViewCellStyle10
        Me.clReference2.HeaderText = "Reference2"
        Me.clReference2.Name = "clReference2"
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(162, 333)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(130, 20)
        Me.txtCustomer_Id.TabIndex = 191
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbProductType)
        Me.GroupBox1.Controls.Add(Me.cbProductType)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.btnSeachCustomer)
        Me.GroupBox1.Controls.Add(Me.DateE)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.DateM)
        Me.GroupBox1.Controls.Add(Me.dtpToDate_Ex)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtpFromDate_Ex)
        Me.GroupBox1.Controls.Add(Me.dtpToDate_M)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpFromDate_M)
        Me.GroupBox1.Controls.Add(Me.chbExOrder)
        Me.GroupBox1.Controls.Add(Me.chbExDate)
        Me.GroupBox1.Controls.Add(Me.chbMdate)
        Me.GroupBox1.Controls.Add(Me.cbRoom)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbStore)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboItemStatus)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(924, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหาสินค้า"
        '
        'lbProductType
        '
        Me.lbProductType.Location = New System.Drawing.Point(64, 46)
        Me.lbProductType.Name = "lbProductType"
        Me.lbProductType.Size = New System.Drawing.Size(73, 13)
        Me.lbProductType.TabIndex = 195
        Me.lbProductType.Text = "ประเภทสินค้า"
        Me.lbProductType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbProductType
        '
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(145, 42)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(199, 21)
        Me.cbProductType.TabIndex = 2
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(145, 18)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(169, 20)
        Me.txtCustomer_Name.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(68, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 193
        Me.Label9.Text = "สถานะสินค้า"
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(320, 17)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 1
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'DateE
        '
        Me.DateE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateE.Location = New System.Drawing.Point(645, 67)
        Me.DateE.Name = "DateE"
        Me.DateE.Size = New System.Drawing.Size(100, 20)
        Me.DateE.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(616, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 189
        Me.Label7.Text = "ถึง"
        '
        'DateM
        '
        Me.DateM.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateM.Location = New System.Drawing.Point(504, 67)
        Me.DateM.Name = "DateM"
        Me.DateM.Size = New System.Drawing.Size(100, 20)
        Me.DateM.TabIndex = 13
        '
        'dtpToDate_Ex
        '
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(645, 41)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(100, 20)
        Me.dtpToDate_Ex.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(616, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "ถึง"
        '
        'dtpFromDate_Ex
        '
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(504, 41)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(100, 20)
        Me.dtpFromDate_Ex.TabIndex = 10
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate_M.Location = New System.Drawing.Point(645, 16)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(100, 20)
        Me.dtpToDate_M.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(616, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 183
        Me.Label5.Text = "ถึง"
        '
        'dtpFromDate_M
        '
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate_M.Location = New System.Drawing.Point(504, 16)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(100, 20)
        Me.dtpFromDate_M.TabIndex = 7
        '
        'chbExOrder
        '
        Me.chbExOrder.AutoSize = True
        Me.chbExOrder.Location = New System.Drawing.Point(415, 70)
        Me.chbExOrder.Name = "chbExOrder"
        Me.chbExOrder.Size = New System.Drawing.Size(86, 17)
        Me.chbExOrder.TabIndex = 12
        Me.chbExOrder.Text = "วันที่รับสินค้า"
        Me.chbExOrder.UseVisualStyleBackColor = True
        '
        'chbExDate
        '
        Me.chbExDate.AutoSize = True
        Me.chbExDate.Location = New System.Drawing.Point(415, 44)
        Me.chbExDate.Name = "chbExDate"
        Me.chbExDate.Size = New System.Drawing.Size(79, 17)
        Me.chbExDate.TabIndex = 9
        Me.chbExDate.Text = "วันหมดอายุ"
        Me.chbExDate.UseVisualStyleBackColor = True
        '
        'chbMdate
        '
        Me.chbMdate.AutoSize = True
        Me.chbMdate.Location = New System.Drawing.Point(415, 18)
        Me.chbMdate.Name = "chbMdate"
        Me.chbMdate.Size = New System.Drawing.Size(67, 17)
        Me.chbMdate.TabIndex = 6
        Me.chbMdate.Text = "วันที่ผลิต"
        Me.chbMdate.UseVisualStyleBackColor = True
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Location = New System.Drawing.Point(259, 90)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(85, 21)
        Me.cbRoom.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(237, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 177
        Me.Label4.Text = "ห้อง"
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Location = New System.Drawing.Point(145, 90)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(92, 21)
        Me.cbStore.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(107, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "คลัง"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(96, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 174
        Me.Label1.Text = "ลูกค้า"
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(145, 66)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(199, 21)
        Me.cboItemStatus.TabIndex = 3
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(809, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 15
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(829, 594)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 594)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "LocationBalance_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Tag_No"
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tag No."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn3.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Sku_Index"
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่รับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Order_No"
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Order_Date"
        DataGridViewCellStyle23 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn6.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle24 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn7.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Sku_Description"
        DataGridViewCellStyle25 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = " Product_Name_th"
        DataGridViewCellStyle26 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn9.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Plot"
        DataGridViewCellStyle27 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn10.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Lot_No"
        DataGridViewCellStyle28 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn11.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "ItemStatus_Index"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ItemStatus_Des"
        DataGridViewCellStyle29 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn13.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Order_Index"
        DataGridViewCellStyle30 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn14.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Serial_No"
        Me.DataGridViewTextBoxColumn15.HeaderText = "พาเลท"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "PalletType_Index"
        Me.DataGridViewTextBoxColumn16.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Qty_Bal"
        DataGridViewCellStyle31 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn17.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 110
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Package_sku"
        DataGridViewCellStyle32 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn18.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 110
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Weight_Bal"
        Me.DataGridViewTextBoxColumn19.HeaderText = "น้ำหนักที่ย้าย"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 110
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Volume_Bal"
        Me.DataGridViewTextBoxColumn20.HeaderText = "ปริมาตรที่ย้าย"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 110
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "To_Location_Index"
        Me.DataGridViewTextBoxColumn21.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 110
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Move_Total_Qty"
        DataGridViewCellStyle33 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn22.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 110
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Move_Weight"
        Me.DataGridViewTextBoxColumn23.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 110
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Move_Volume"
        Me.DataGridViewTextBoxColumn24.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 150
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "ColPall"
        DataGridViewCellStyle34 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn25.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Pallet_Name"
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn26.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Pallet_Qty"
        Me.DataGridViewTextBoxColumn27.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 110
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Str5"
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn28.HeaderText = "Reference1"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Move_with_Pallet_Qty"
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn29.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 150
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Customer_Name"
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn30.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Mfg_Date"
        Me.DataGridViewTextBoxColumn31.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Exp_Date"
        Me.DataGridViewTextBoxColumn32.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "clReference1"
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn33.HeaderText = "Reference1"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "clReference2"
        DataGridViewCellStyle35 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn34.HeaderText = "Reference2"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'frmMovement_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 642)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMovement_Search"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สินค้าในคลัง"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdInventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdInventory As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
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
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbProductType As System.Windows.Forms.Label
    Friend WithEvents cbProductType As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents DateE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DateM As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents chbExOrder As System.Windows.Forms.CheckBox
    Friend WithEvents chbExDate As System.Windows.Forms.CheckBox
    Friend WithEvents chbMdate As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkSomeQty As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Move_with_PalletType_Index As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents LocationBalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lot_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Serial_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents To_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPall As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Move_with_Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMfg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReference1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clReference2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
