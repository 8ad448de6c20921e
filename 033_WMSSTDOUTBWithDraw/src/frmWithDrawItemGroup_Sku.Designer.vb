<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWithDrawItemGroup_Sku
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWithDrawItemGroup_Sku))
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdWithDrawItemGroup_Sku = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Id_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Des_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TotalQty_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Package_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plot_Group = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TagOutNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TagNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Location = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Withdraw_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbWithDrawItmGroup_Sku = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.cbkAll = New System.Windows.Forms.CheckBox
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
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        CType(Me.grdWithDrawItemGroup_Sku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbWithDrawItmGroup_Sku.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdWithDrawItemGroup_Sku
        '
        Me.grdWithDrawItemGroup_Sku.AllowUserToAddRows = False
        Me.grdWithDrawItemGroup_Sku.AllowUserToDeleteRows = False
        Me.grdWithDrawItemGroup_Sku.AllowUserToResizeRows = False
        Me.grdWithDrawItemGroup_Sku.BackgroundColor = System.Drawing.Color.White
        Me.grdWithDrawItemGroup_Sku.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdWithDrawItemGroup_Sku.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.col_Customer_Name, Me.col_Sku_Id_Group, Me.col_Sku_Des_Group, Me.col_TotalQty_Group, Me.col_Qty_Group, Me.col_Package_Group, Me.col_Weight_Group, Me.col_Volume_Group, Me.col_Plot_Group, Me.Col_TagOutNo, Me.Col_TagNo, Me.Col_Location, Me.Col_Status, Me.Col_Withdraw_No})
        Me.grdWithDrawItemGroup_Sku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWithDrawItemGroup_Sku.Location = New System.Drawing.Point(3, 16)
        Me.grdWithDrawItemGroup_Sku.Name = "grdWithDrawItemGroup_Sku"
        Me.grdWithDrawItemGroup_Sku.RowHeadersVisible = False
        Me.grdWithDrawItemGroup_Sku.Size = New System.Drawing.Size(682, 423)
        Me.grdWithDrawItemGroup_Sku.TabIndex = 202
        '
        'chkSelect
        '
        Me.chkSelect.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chkSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkSelect.Width = 19
        '
        'col_Customer_Name
        '
        Me.col_Customer_Name.DataPropertyName = "Company_Name"
        Me.col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.col_Customer_Name.Name = "col_Customer_Name"
        Me.col_Customer_Name.ReadOnly = True
        Me.col_Customer_Name.Width = 150
        '
        'col_Sku_Id_Group
        '
        Me.col_Sku_Id_Group.DataPropertyName = "Sku_ID"
        Me.col_Sku_Id_Group.HeaderText = "รหัส SKU"
        Me.col_Sku_Id_Group.Name = "col_Sku_Id_Group"
        Me.col_Sku_Id_Group.ReadOnly = True
        '
        'col_Sku_Des_Group
        '
        Me.col_Sku_Des_Group.DataPropertyName = "Product_Name_Th"
        Me.col_Sku_Des_Group.HeaderText = "สินค้า"
        Me.col_Sku_Des_Group.Name = "col_Sku_Des_Group"
        Me.col_Sku_Des_Group.ReadOnly = True
        Me.col_Sku_Des_Group.Width = 150
        '
        'col_TotalQty_Group
        '
        Me.col_TotalQty_Group.DataPropertyName = "Total_Qty"
        DataGridViewCellStyle1.NullValue = "0"
        Me.col_TotalQty_Group.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_TotalQty_Group.HeaderText = "จำนวนสินค้า(base)"
        Me.col_TotalQty_Group.Name = "col_TotalQty_Group"
        Me.col_TotalQty_Group.ReadOnly = True
        Me.col_TotalQty_Group.Visible = False
        Me.col_TotalQty_Group.Width = 120
        '
        'col_Qty_Group
        '
        Me.col_Qty_Group.DataPropertyName = "Qty"
        Me.col_Qty_Group.HeaderText = "จำนวนสินค้า"
        Me.col_Qty_Group.Name = "col_Qty_Group"
        Me.col_Qty_Group.ReadOnly = True
        '
        'col_Package_Group
        '
        Me.col_Package_Group.DataPropertyName = "Package"
        Me.col_Package_Group.HeaderText = "หน่วยที่เบิก"
        Me.col_Package_Group.Name = "col_Package_Group"
        Me.col_Package_Group.ReadOnly = True
        Me.col_Package_Group.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'col_Weight_Group
        '
        Me.col_Weight_Group.DataPropertyName = "Weight"
        Me.col_Weight_Group.HeaderText = "น้ำหนัก"
        Me.col_Weight_Group.Name = "col_Weight_Group"
        Me.col_Weight_Group.ReadOnly = True
        '
        'col_Volume_Group
        '
        Me.col_Volume_Group.DataPropertyName = "Volume"
        Me.col_Volume_Group.HeaderText = "ปริมาตร"
        Me.col_Volume_Group.Name = "col_Volume_Group"
        Me.col_Volume_Group.ReadOnly = True
        '
        'col_Plot_Group
        '
        Me.col_Plot_Group.DataPropertyName = "PLot"
        Me.col_Plot_Group.HeaderText = "Lot ผลิต"
        Me.col_Plot_Group.Name = "col_Plot_Group"
        Me.col_Plot_Group.Width = 250
        '
        'Col_TagOutNo
        '
        Me.Col_TagOutNo.DataPropertyName = "TagOut_No"
        Me.Col_TagOutNo.HeaderText = "Ticket No(TagOut)"
        Me.Col_TagOutNo.Name = "Col_TagOutNo"
        Me.Col_TagOutNo.Width = 150
        '
        'Col_TagNo
        '
        Me.Col_TagNo.DataPropertyName = "Tag_No"
        Me.Col_TagNo.HeaderText = "Tag No"
        Me.Col_TagNo.Name = "Col_TagNo"
        Me.Col_TagNo.Width = 120
        '
        'Col_Location
        '
        Me.Col_Location.DataPropertyName = "Location_Alias"
        Me.Col_Location.HeaderText = "ตำแหน่ง"
        Me.Col_Location.Name = "Col_Location"
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "ItemStatus"
        Me.Col_Status.HeaderText = "สถานะสินค้า"
        Me.Col_Status.Name = "Col_Status"
        '
        'Col_Withdraw_No
        '
        Me.Col_Withdraw_No.DataPropertyName = "Withdraw_No"
        Me.Col_Withdraw_No.HeaderText = "เลขที่เอกสาร"
        Me.Col_Withdraw_No.Name = "Col_Withdraw_No"
        '
        'grbWithDrawItmGroup_Sku
        '
        Me.grbWithDrawItmGroup_Sku.Controls.Add(Me.grdWithDrawItemGroup_Sku)
        Me.grbWithDrawItmGroup_Sku.Location = New System.Drawing.Point(4, 29)
        Me.grbWithDrawItmGroup_Sku.Name = "grbWithDrawItmGroup_Sku"
        Me.grbWithDrawItmGroup_Sku.Size = New System.Drawing.Size(688, 442)
        Me.grbWithDrawItmGroup_Sku.TabIndex = 203
        Me.grbWithDrawItmGroup_Sku.TabStop = False
        Me.grbWithDrawItmGroup_Sku.Text = "รายการสินค้านำออก(ตามสินค้า)"
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(12, 484)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(110, 38)
        Me.btnPrint.TabIndex = 204
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(582, 484)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 205
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'cbkAll
        '
        Me.cbkAll.AutoSize = True
        Me.cbkAll.Location = New System.Drawing.Point(12, 12)
        Me.cbkAll.Name = "cbkAll"
        Me.cbkAll.Size = New System.Drawing.Size(83, 17)
        Me.cbkAll.TabIndex = 207
        Me.cbkAll.Text = "เลือกทั้งหมด"
        Me.cbkAll.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Sku_ID"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Sku_Description"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "สินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Qty"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "จำนวนสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Description"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "หน่วยที่เบิก"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "QtyItemOut"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "จำนวนชิ้นรวม"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Sku_PackageDescription"
        Me.DataGridViewTextBoxColumn6.HeaderText = "หน่วยย่อย"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "WeightOut"
        Me.DataGridViewTextBoxColumn7.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "VolumeOut"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 250
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "PLot"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Lot ผลิต"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 250
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tag No"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "เลขที่เอกสาร"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmWithDrawItemGroup_Sku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 529)
        Me.Controls.Add(Me.cbkAll)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.grbWithDrawItmGroup_Sku)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWithDrawItemGroup_Sku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการสินค้านำออก(ตามสินค้า)"
        CType(Me.grdWithDrawItemGroup_Sku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbWithDrawItmGroup_Sku.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdWithDrawItemGroup_Sku As System.Windows.Forms.DataGridView
    Friend WithEvents grbWithDrawItmGroup_Sku As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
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
    Friend WithEvents cbkAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Id_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Des_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TotalQty_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plot_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TagOutNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_TagNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Withdraw_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
