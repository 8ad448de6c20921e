<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoice_AdjustOtherCharge
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoice_AdjustOtherCharge))
        Me.grdStorageCharge = New System.Windows.Forms.DataGridView()
        Me.IsAdjust = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Transaction_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Qty_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RT_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_In = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Qty_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RT_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charge_Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MinimumRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Use = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceFee_Unit_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboTransactionIN_OUT = New System.Windows.Forms.ComboBox()
        Me.btnAutoAdjust = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Show_Storage = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btn_Del_OC = New System.Windows.Forms.Button()
        CType(Me.grdStorageCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdStorageCharge
        '
        Me.grdStorageCharge.AllowUserToAddRows = False
        Me.grdStorageCharge.AllowUserToDeleteRows = False
        Me.grdStorageCharge.AllowUserToOrderColumns = True
        Me.grdStorageCharge.AllowUserToResizeRows = False
        Me.grdStorageCharge.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdStorageCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.grdStorageCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStorageCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IsAdjust, Me.Transaction_Date, Me.Total_Qty_In, Me.Weight_In, Me.Volume_In, Me.RT_In, Me.Pallet_In, Me.Total_Qty_Out, Me.Weight_Out, Me.Volume_Out, Me.RT_Out, Me.Pallet_Out, Me.Charge_Value, Me.Column1, Me.Total_Qty, Me.Weight, Me.Volume, Me.RT, Me.Pallet, Me.Charge, Me.UnitPrice, Me.MinimumRate, Me.Amount, Me.ServiceChargeGroup_Index, Me.Use, Me.ServiceFee_Unit_Index})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdStorageCharge.DefaultCellStyle = DataGridViewCellStyle24
        Me.grdStorageCharge.Location = New System.Drawing.Point(12, 81)
        Me.grdStorageCharge.Name = "grdStorageCharge"
        Me.grdStorageCharge.RowHeadersWidth = 25
        Me.grdStorageCharge.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdStorageCharge.Size = New System.Drawing.Size(974, 557)
        Me.grdStorageCharge.TabIndex = 262
        '
        'IsAdjust
        '
        Me.IsAdjust.DataPropertyName = "IsAdjust"
        Me.IsAdjust.Frozen = True
        Me.IsAdjust.HeaderText = "Adjust"
        Me.IsAdjust.Name = "IsAdjust"
        Me.IsAdjust.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsAdjust.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IsAdjust.Width = 40
        '
        'Transaction_Date
        '
        Me.Transaction_Date.DataPropertyName = "Transaction_Date"
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle38.Format = "dd/MM/yyyy"
        Me.Transaction_Date.DefaultCellStyle = DataGridViewCellStyle38
        Me.Transaction_Date.Frozen = True
        Me.Transaction_Date.HeaderText = "Transaction Date."
        Me.Transaction_Date.Name = "Transaction_Date"
        Me.Transaction_Date.ReadOnly = True
        Me.Transaction_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Total_Qty_In
        '
        Me.Total_Qty_In.DataPropertyName = "Total_Qty_In"
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle39.Format = "N4"
        Me.Total_Qty_In.DefaultCellStyle = DataGridViewCellStyle39
        Me.Total_Qty_In.HeaderText = "จำนวน(เข้า)"
        Me.Total_Qty_In.Name = "Total_Qty_In"
        Me.Total_Qty_In.ReadOnly = True
        Me.Total_Qty_In.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weight_In
        '
        Me.Weight_In.DataPropertyName = "Weight_In"
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle40.Format = "N4"
        Me.Weight_In.DefaultCellStyle = DataGridViewCellStyle40
        Me.Weight_In.HeaderText = "น้ำหนัก(เข้า)"
        Me.Weight_In.Name = "Weight_In"
        Me.Weight_In.ReadOnly = True
        Me.Weight_In.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Volume_In
        '
        Me.Volume_In.DataPropertyName = "Volume_In"
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle41.Format = "N4"
        Me.Volume_In.DefaultCellStyle = DataGridViewCellStyle41
        Me.Volume_In.HeaderText = "ปริมาตร(เข้า)"
        Me.Volume_In.Name = "Volume_In"
        Me.Volume_In.ReadOnly = True
        Me.Volume_In.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RT_In
        '
        Me.RT_In.DataPropertyName = "RT_In"
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle42.Format = "N4"
        Me.RT_In.DefaultCellStyle = DataGridViewCellStyle42
        Me.RT_In.HeaderText = "RT(เข้า)"
        Me.RT_In.Name = "RT_In"
        Me.RT_In.ReadOnly = True
        '
        'Pallet_In
        '
        Me.Pallet_In.DataPropertyName = "Pallet_In"
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pallet_In.DefaultCellStyle = DataGridViewCellStyle43
        Me.Pallet_In.HeaderText = "Pallet(เข้า)"
        Me.Pallet_In.Name = "Pallet_In"
        Me.Pallet_In.ReadOnly = True
        Me.Pallet_In.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Total_Qty_Out
        '
        Me.Total_Qty_Out.DataPropertyName = "Total_Qty_Out"
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle44.Format = "N4"
        Me.Total_Qty_Out.DefaultCellStyle = DataGridViewCellStyle44
        Me.Total_Qty_Out.HeaderText = "จำนวน(ออก)"
        Me.Total_Qty_Out.Name = "Total_Qty_Out"
        Me.Total_Qty_Out.ReadOnly = True
        Me.Total_Qty_Out.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Weight_Out
        '
        Me.Weight_Out.DataPropertyName = "Weight_Out"
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle45.Format = "N4"
        Me.Weight_Out.DefaultCellStyle = DataGridViewCellStyle45
        Me.Weight_Out.HeaderText = "น้ำหนัก(ออก)"
        Me.Weight_Out.Name = "Weight_Out"
        Me.Weight_Out.ReadOnly = True
        Me.Weight_Out.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Volume_Out
        '
        Me.Volume_Out.DataPropertyName = "Volume_Out"
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle46.Format = "N4"
        Me.Volume_Out.DefaultCellStyle = DataGridViewCellStyle46
        Me.Volume_Out.HeaderText = "ปริมาตร(ออก)"
        Me.Volume_Out.Name = "Volume_Out"
        Me.Volume_Out.ReadOnly = True
        Me.Volume_Out.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RT_Out
        '
        Me.RT_Out.DataPropertyName = "RT_Out"
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle47.Format = "N4"
        Me.RT_Out.DefaultCellStyle = DataGridViewCellStyle47
        Me.RT_Out.HeaderText = "RT(ออก)"
        Me.RT_Out.Name = "RT_Out"
        Me.RT_Out.ReadOnly = True
        '
        'Pallet_Out
        '
        Me.Pallet_Out.DataPropertyName = "Pallet_Out"
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pallet_Out.DefaultCellStyle = DataGridViewCellStyle48
        Me.Pallet_Out.HeaderText = "Pallet(ออก)"
        Me.Pallet_Out.Name = "Pallet_Out"
        Me.Pallet_Out.ReadOnly = True
        Me.Pallet_Out.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Charge_Value
        '
        Me.Charge_Value.DataPropertyName = "Charge_Value"
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle49.Format = "N4"
        Me.Charge_Value.DefaultCellStyle = DataGridViewCellStyle49
        Me.Charge_Value.HeaderText = "คิดเงิน"
        Me.Charge_Value.Name = "Charge_Value"
        Me.Charge_Value.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Line"
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle50
        Me.Column1.HeaderText = "T"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 5
        '
        'Total_Qty
        '
        Me.Total_Qty.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle51.Format = "N4"
        Me.Total_Qty.DefaultCellStyle = DataGridViewCellStyle51
        Me.Total_Qty.HeaderText = "จำนวน"
        Me.Total_Qty.Name = "Total_Qty"
        '
        'Weight
        '
        Me.Weight.DataPropertyName = "Weight"
        DataGridViewCellStyle52.Format = "N4"
        Me.Weight.DefaultCellStyle = DataGridViewCellStyle52
        Me.Weight.HeaderText = "น้ำหนัก"
        Me.Weight.Name = "Weight"
        '
        'Volume
        '
        Me.Volume.DataPropertyName = "Volume"
        DataGridViewCellStyle53.Format = "N4"
        Me.Volume.DefaultCellStyle = DataGridViewCellStyle53
        Me.Volume.HeaderText = "ปริมาตร"
        Me.Volume.Name = "Volume"
        '
        'RT
        '
        Me.RT.DataPropertyName = "RT"
        DataGridViewCellStyle54.Format = "N4"
        Me.RT.DefaultCellStyle = DataGridViewCellStyle54
        Me.RT.HeaderText = "RT"
        Me.RT.Name = "RT"
        '
        'Pallet
        '
        Me.Pallet.DataPropertyName = "Pallet"
        DataGridViewCellStyle55.Format = "N4"
        Me.Pallet.DefaultCellStyle = DataGridViewCellStyle55
        Me.Pallet.HeaderText = "Pallet"
        Me.Pallet.Name = "Pallet"
        '
        'Charge
        '
        Me.Charge.DataPropertyName = "Charge"
        DataGridViewCellStyle56.Format = "N4"
        Me.Charge.DefaultCellStyle = DataGridViewCellStyle56
        Me.Charge.HeaderText = "ปริมาณคิดเงิน"
        Me.Charge.Name = "Charge"
        '
        'UnitPrice
        '
        Me.UnitPrice.DataPropertyName = "UnitPrice"
        DataGridViewCellStyle57.Format = "N2"
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle57
        Me.UnitPrice.HeaderText = "UnitPrice"
        Me.UnitPrice.Name = "UnitPrice"
        '
        'MinimumRate
        '
        Me.MinimumRate.DataPropertyName = "MinimumRate"
        DataGridViewCellStyle58.Format = "N2"
        Me.MinimumRate.DefaultCellStyle = DataGridViewCellStyle58
        Me.MinimumRate.HeaderText = "MinimumRate"
        Me.MinimumRate.Name = "MinimumRate"
        Me.MinimumRate.Visible = False
        '
        'Amount
        '
        Me.Amount.DataPropertyName = "Amount"
        DataGridViewCellStyle59.Format = "N2"
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle59
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        '
        'ServiceChargeGroup_Index
        '
        Me.ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.Name = "ServiceChargeGroup_Index"
        Me.ServiceChargeGroup_Index.Visible = False
        '
        'Use
        '
        Me.Use.DataPropertyName = "Use"
        Me.Use.HeaderText = "Use"
        Me.Use.Name = "Use"
        Me.Use.Visible = False
        '
        'ServiceFee_Unit_Index
        '
        Me.ServiceFee_Unit_Index.DataPropertyName = "ServiceFee_Unit_Index"
        Me.ServiceFee_Unit_Index.HeaderText = "ServiceFee_Unit_Index"
        Me.ServiceFee_Unit_Index.Name = "ServiceFee_Unit_Index"
        Me.ServiceFee_Unit_Index.Visible = False
        '
        'cboTransactionIN_OUT
        '
        Me.cboTransactionIN_OUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransactionIN_OUT.FormattingEnabled = True
        Me.cboTransactionIN_OUT.Items.AddRange(New Object() {"Transaction (IN.)", "Transaction (OUT.)"})
        Me.cboTransactionIN_OUT.Location = New System.Drawing.Point(150, 21)
        Me.cboTransactionIN_OUT.Name = "cboTransactionIN_OUT"
        Me.cboTransactionIN_OUT.Size = New System.Drawing.Size(196, 21)
        Me.cboTransactionIN_OUT.TabIndex = 263
        '
        'btnAutoAdjust
        '
        Me.btnAutoAdjust.Image = Global.BelvaLia.My.Resources.Resources.แสดงรายการ
        Me.btnAutoAdjust.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoAdjust.Location = New System.Drawing.Point(12, 644)
        Me.btnAutoAdjust.Name = "btnAutoAdjust"
        Me.btnAutoAdjust.Size = New System.Drawing.Size(106, 38)
        Me.btnAutoAdjust.TabIndex = 289
        Me.btnAutoAdjust.Text = "ตั้งค่าอัตโนมัติ"
        Me.btnAutoAdjust.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAutoAdjust.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(880, 644)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(106, 38)
        Me.btnExit.TabIndex = 290
        Me.btnExit.Text = "ปิด"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 23)
        Me.Label1.TabIndex = 291
        Me.Label1.Text = "Transaction(IN/OUT)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Show_Storage)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboTransactionIN_OUT)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(974, 63)
        Me.GroupBox1.TabIndex = 292
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ข้อมูลการแก้ไขรายการ"
        '
        'btn_Show_Storage
        '
        Me.btn_Show_Storage.Image = Global.BelvaLia.My.Resources.Resources.ล้างหน้าจอ1
        Me.btn_Show_Storage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Show_Storage.Location = New System.Drawing.Point(352, 18)
        Me.btn_Show_Storage.Name = "btn_Show_Storage"
        Me.btn_Show_Storage.Size = New System.Drawing.Size(106, 38)
        Me.btn_Show_Storage.TabIndex = 292
        Me.btn_Show_Storage.Text = "ค้นหาข้อมูล"
        Me.btn_Show_Storage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Show_Storage.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Image = Global.BelvaLia.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(236, 644)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(106, 38)
        Me.btnSave.TabIndex = 294
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btn_Del_OC
        '
        Me.btn_Del_OC.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_Del_OC.Enabled = False
        Me.btn_Del_OC.Image = CType(resources.GetObject("btn_Del_OC.Image"), System.Drawing.Image)
        Me.btn_Del_OC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Del_OC.Location = New System.Drawing.Point(124, 644)
        Me.btn_Del_OC.Name = "btn_Del_OC"
        Me.btn_Del_OC.Size = New System.Drawing.Size(106, 38)
        Me.btn_Del_OC.TabIndex = 295
        Me.btn_Del_OC.Text = "ลบรายการ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Multi line)"
        Me.btn_Del_OC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Del_OC.UseVisualStyleBackColor = True
        '
        'frmInvoice_AdjustOtherCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 694)
        Me.Controls.Add(Me.btn_Del_OC)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAutoAdjust)
        Me.Controls.Add(Me.grdStorageCharge)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInvoice_AdjustOtherCharge"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adjust OtherCharge."
        CType(Me.grdStorageCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdStorageCharge As System.Windows.Forms.DataGridView
    Friend WithEvents cboTransactionIN_OUT As System.Windows.Forms.ComboBox
    Friend WithEvents btnAutoAdjust As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Show_Storage As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btn_Del_OC As System.Windows.Forms.Button
    Friend WithEvents IsAdjust As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Transaction_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinimumRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Use As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceFee_Unit_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
