<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopup_Product_Update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopup_Product_Update))
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.grdPopupList = New System.Windows.Forms.DataGridView
        Me.txtCondition = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PalletType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_Per_Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name_eng = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Sku_Id_Cus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Brand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Package_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DesPack = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(302, 391)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(303, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 38)
        Me.btnSearch.TabIndex = 137
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 391)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 6
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'cboCondition
        '
        Me.cboCondition.FormattingEnabled = True
        Me.cboCondition.Items.AddRange(New Object() {"รหัสสินค้า", "ชื่อสินค้า"})
        Me.cboCondition.Location = New System.Drawing.Point(7, 19)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(144, 21)
        Me.cboCondition.TabIndex = 136
        '
        'grdPopupList
        '
        Me.grdPopupList.AllowUserToAddRows = False
        Me.grdPopupList.AllowUserToDeleteRows = False
        Me.grdPopupList.AllowUserToResizeRows = False
        Me.grdPopupList.BackgroundColor = System.Drawing.Color.White
        Me.grdPopupList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPopupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_OrderItem_Index, Me.Col_PalletType_Index, Me.Col_Pallet_Name, Me.Col_Qty_Per_Pallet, Me.System_Index, Me.colSku_Id, Me.Product_Name, Me.Product_Name_eng, Me.col_Sku_Id_Cus, Me.col_Supplier_SKU_ID, Me.col_Brand, Me.col_Model, Me.Col_Package_Index, Me.Col_DesPack})
        Me.grdPopupList.Location = New System.Drawing.Point(12, 65)
        Me.grdPopupList.Name = "grdPopupList"
        Me.grdPopupList.ReadOnly = True
        Me.grdPopupList.RowHeadersVisible = False
        Me.grdPopupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPopupList.Size = New System.Drawing.Size(389, 320)
        Me.grdPopupList.TabIndex = 4
        '
        'txtCondition
        '
        Me.txtCondition.Location = New System.Drawing.Point(157, 19)
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Size = New System.Drawing.Size(133, 20)
        Me.txtCondition.TabIndex = 135
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.cboCondition)
        Me.GroupBox1.Controls.Add(Me.txtCondition)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(389, 53)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(118, 391)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 38)
        Me.btnAdd.TabIndex = 23
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสลูกค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "str4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อสินค้าไทย"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 104
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "str2"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ชื่อสินค้าอังกฤษ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 104
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "str5"
        Me.DataGridViewTextBoxColumn7.HeaderText = "รหัสสินค้าผู้ขาย"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Brand"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ยี่ห้อ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Model"
        Me.DataGridViewTextBoxColumn9.HeaderText = "รุ่น"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'col_OrderItem_Index
        '
        Me.col_OrderItem_Index.DataPropertyName = "OrderItem_Index"
        Me.col_OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.ReadOnly = True
        Me.col_OrderItem_Index.Visible = False
        Me.col_OrderItem_Index.Width = 110
        '
        'Col_PalletType_Index
        '
        Me.Col_PalletType_Index.DataPropertyName = "PalletType_Index"
        Me.Col_PalletType_Index.HeaderText = "PalletType_Index"
        Me.Col_PalletType_Index.Name = "Col_PalletType_Index"
        Me.Col_PalletType_Index.ReadOnly = True
        Me.Col_PalletType_Index.Visible = False
        '
        'Col_Pallet_Name
        '
        Me.Col_Pallet_Name.DataPropertyName = "Pallet_Name"
        Me.Col_Pallet_Name.HeaderText = "Pallet_Name"
        Me.Col_Pallet_Name.Name = "Col_Pallet_Name"
        Me.Col_Pallet_Name.ReadOnly = True
        Me.Col_Pallet_Name.Visible = False
        '
        'Col_Qty_Per_Pallet
        '
        Me.Col_Qty_Per_Pallet.DataPropertyName = "Qty_Per_Pallet"
        Me.Col_Qty_Per_Pallet.HeaderText = "Qty_Per_Pallet"
        Me.Col_Qty_Per_Pallet.Name = "Col_Qty_Per_Pallet"
        Me.Col_Qty_Per_Pallet.ReadOnly = True
        Me.Col_Qty_Per_Pallet.Visible = False
        '
        'System_Index
        '
        Me.System_Index.DataPropertyName = "Sku_Index"
        Me.System_Index.HeaderText = "รหัสระบบ"
        Me.System_Index.Name = "System_Index"
        Me.System_Index.ReadOnly = True
        Me.System_Index.Visible = False
        Me.System_Index.Width = 76
        '
        'colSku_Id
        '
        Me.colSku_Id.DataPropertyName = "Sku_Id"
        Me.colSku_Id.HeaderText = "รหัส SKU"
        Me.colSku_Id.Name = "colSku_Id"
        Me.colSku_Id.ReadOnly = True
        Me.colSku_Id.Width = 200
        '
        'Product_Name
        '
        Me.Product_Name.DataPropertyName = "str1"
        Me.Product_Name.HeaderText = "ชื่อสินค้า"
        Me.Product_Name.Name = "Product_Name"
        Me.Product_Name.ReadOnly = True
        Me.Product_Name.Width = 180
        '
        'Product_Name_eng
        '
        Me.Product_Name_eng.DataPropertyName = "str2"
        Me.Product_Name_eng.HeaderText = "ชื่ออังกฤษ"
        Me.Product_Name_eng.Name = "Product_Name_eng"
        Me.Product_Name_eng.ReadOnly = True
        Me.Product_Name_eng.Width = 160
        '
        'col_Sku_Id_Cus
        '
        Me.col_Sku_Id_Cus.DataPropertyName = "str4"
        Me.col_Sku_Id_Cus.HeaderText = "รหัสสินค้า (ลูกค้า)"
        Me.col_Sku_Id_Cus.Name = "col_Sku_Id_Cus"
        Me.col_Sku_Id_Cus.ReadOnly = True
        Me.col_Sku_Id_Cus.Visible = False
        Me.col_Sku_Id_Cus.Width = 108
        '
        'col_Supplier_SKU_ID
        '
        Me.col_Supplier_SKU_ID.DataPropertyName = "str5"
        Me.col_Supplier_SKU_ID.HeaderText = "รหัสสินค้าผู้ขาย"
        Me.col_Supplier_SKU_ID.Name = "col_Supplier_SKU_ID"
        Me.col_Supplier_SKU_ID.ReadOnly = True
        Me.col_Supplier_SKU_ID.Visible = False
        '
        'col_Brand
        '
        Me.col_Brand.DataPropertyName = "Brand_Des"
        Me.col_Brand.HeaderText = "ยี่ห้อ"
        Me.col_Brand.Name = "col_Brand"
        Me.col_Brand.ReadOnly = True
        Me.col_Brand.Visible = False
        '
        'col_Model
        '
        Me.col_Model.DataPropertyName = "Model_Des"
        Me.col_Model.HeaderText = "รุ่น"
        Me.col_Model.Name = "col_Model"
        Me.col_Model.ReadOnly = True
        Me.col_Model.Visible = False
        '
        'Col_Package_Index
        '
        Me.Col_Package_Index.DataPropertyName = "Package_Index"
        Me.Col_Package_Index.HeaderText = "Package_Index"
        Me.Col_Package_Index.Name = "Col_Package_Index"
        Me.Col_Package_Index.ReadOnly = True
        Me.Col_Package_Index.Visible = False
        '
        'Col_DesPack
        '
        Me.Col_DesPack.DataPropertyName = "Description"
        Me.Col_DesPack.HeaderText = "Des_Pack"
        Me.Col_DesPack.Name = "Col_DesPack"
        Me.Col_DesPack.ReadOnly = True
        Me.Col_DesPack.Visible = False
        '
        'frmPopup_Product_Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 435)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdPopupList)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopup_Product_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สินค้า"
        CType(Me.grdPopupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents grdPopupList As System.Windows.Forms.DataGridView
    Friend WithEvents txtCondition As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PalletType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_Per_Pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name_eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Id_Cus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Supplier_SKU_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Brand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Model As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DesPack As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
