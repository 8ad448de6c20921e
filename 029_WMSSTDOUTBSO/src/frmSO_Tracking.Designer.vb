<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSO_Tracking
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSO_Tracking))
        Me.gbConditionSearch = New System.Windows.Forms.GroupBox
        Me.btnCustomer_shipping = New System.Windows.Forms.Button
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Id = New System.Windows.Forms.TextBox
        Me.chkDate = New System.Windows.Forms.CheckBox
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.chkCustomer_Shipping_Index = New System.Windows.Forms.CheckBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.gbItemIn = New System.Windows.Forms.GroupBox
        Me.grdSOItem = New System.Windows.Forms.DataGridView
        Me.Col_SalesOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SalesOrder_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SalesOrder_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Company_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.gbConditionSearch.SuspendLayout()
        Me.gbItemIn.SuspendLayout()
        CType(Me.grdSOItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbConditionSearch
        '
        Me.gbConditionSearch.Controls.Add(Me.btnCustomer_shipping)
        Me.gbConditionSearch.Controls.Add(Me.txtConsignee_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtConsignee_Id)
        Me.gbConditionSearch.Controls.Add(Me.chkDate)
        Me.gbConditionSearch.Controls.Add(Me.dtpDate)
        Me.gbConditionSearch.Controls.Add(Me.chkCustomer_Shipping_Index)
        Me.gbConditionSearch.Controls.Add(Me.chkCustomer)
        Me.gbConditionSearch.Controls.Add(Me.btnSearch)
        Me.gbConditionSearch.Controls.Add(Me.btnSeachCustomer)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomer_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomerID)
        Me.gbConditionSearch.Location = New System.Drawing.Point(5, 0)
        Me.gbConditionSearch.Name = "gbConditionSearch"
        Me.gbConditionSearch.Size = New System.Drawing.Size(856, 78)
        Me.gbConditionSearch.TabIndex = 1
        Me.gbConditionSearch.TabStop = False
        Me.gbConditionSearch.Text = "เงื่อนไขการค้นหา"
        '
        'btnCustomer_shipping
        '
        Me.btnCustomer_shipping.Location = New System.Drawing.Point(207, 38)
        Me.btnCustomer_shipping.Name = "btnCustomer_shipping"
        Me.btnCustomer_shipping.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer_shipping.TabIndex = 37
        Me.btnCustomer_shipping.Text = "..."
        Me.btnCustomer_shipping.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(237, 39)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(168, 20)
        Me.txtConsignee_Name.TabIndex = 38
        '
        'txtConsignee_Id
        '
        Me.txtConsignee_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Id.Location = New System.Drawing.Point(106, 39)
        Me.txtConsignee_Id.Name = "txtConsignee_Id"
        Me.txtConsignee_Id.ReadOnly = True
        Me.txtConsignee_Id.Size = New System.Drawing.Size(99, 20)
        Me.txtConsignee_Id.TabIndex = 36
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Location = New System.Drawing.Point(438, 18)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(47, 17)
        Me.chkDate.TabIndex = 35
        Me.chkDate.Text = "วันที่"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(491, 15)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(126, 20)
        Me.dtpDate.TabIndex = 34
        '
        'chkCustomer_Shipping_Index
        '
        Me.chkCustomer_Shipping_Index.AutoSize = True
        Me.chkCustomer_Shipping_Index.Location = New System.Drawing.Point(14, 42)
        Me.chkCustomer_Shipping_Index.Name = "chkCustomer_Shipping_Index"
        Me.chkCustomer_Shipping_Index.Size = New System.Drawing.Size(72, 17)
        Me.chkCustomer_Shipping_Index.TabIndex = 4
        Me.chkCustomer_Shipping_Index.Text = "ผู้รับสินค้า"
        Me.chkCustomer_Shipping_Index.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Checked = True
        Me.chkCustomer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomer.Location = New System.Drawing.Point(14, 18)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(709, 14)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(141, 47)
        Me.btnSearch.TabIndex = 33
        Me.btnSearch.Text = "   ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(207, 15)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(237, 16)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(168, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'txtCustomerID
        '
        Me.txtCustomerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerID.Location = New System.Drawing.Point(106, 16)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(99, 20)
        Me.txtCustomerID.TabIndex = 1
        '
        'gbItemIn
        '
        Me.gbItemIn.Controls.Add(Me.grdSOItem)
        Me.gbItemIn.Controls.Add(Me.lbCountRows)
        Me.gbItemIn.Location = New System.Drawing.Point(5, 80)
        Me.gbItemIn.Name = "gbItemIn"
        Me.gbItemIn.Size = New System.Drawing.Size(856, 377)
        Me.gbItemIn.TabIndex = 2
        Me.gbItemIn.TabStop = False
        Me.gbItemIn.Text = "รายละเอียดใบสั่งขาย"
        '
        'grdSOItem
        '
        Me.grdSOItem.AllowUserToAddRows = False
        Me.grdSOItem.AllowUserToDeleteRows = False
        Me.grdSOItem.BackgroundColor = System.Drawing.Color.White
        Me.grdSOItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSOItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SalesOrder_Index, Me.Col_SalesOrder_No, Me.Col_SalesOrder_Date, Me.Col_Company_Name, Me.Sku_Id, Me.SKU_Description, Me.Col_Total_Qty, Me.Col_Status})
        Me.grdSOItem.Location = New System.Drawing.Point(6, 16)
        Me.grdSOItem.Name = "grdSOItem"
        Me.grdSOItem.RowHeadersVisible = False
        Me.grdSOItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSOItem.Size = New System.Drawing.Size(844, 339)
        Me.grdSOItem.TabIndex = 0
        '
        'Col_SalesOrder_Index
        '
        Me.Col_SalesOrder_Index.DataPropertyName = "SalesOrder_Index"
        Me.Col_SalesOrder_Index.HeaderText = "SalesOrder_Index"
        Me.Col_SalesOrder_Index.Name = "Col_SalesOrder_Index"
        Me.Col_SalesOrder_Index.Visible = False
        '
        'Col_SalesOrder_No
        '
        Me.Col_SalesOrder_No.DataPropertyName = "SalesOrder_No"
        Me.Col_SalesOrder_No.HeaderText = "เลขที่ใบสั่งขาย"
        Me.Col_SalesOrder_No.Name = "Col_SalesOrder_No"
        Me.Col_SalesOrder_No.Width = 120
        '
        'Col_SalesOrder_Date
        '
        Me.Col_SalesOrder_Date.DataPropertyName = "SalesOrder_Date"
        Me.Col_SalesOrder_Date.HeaderText = "วันที่"
        Me.Col_SalesOrder_Date.Name = "Col_SalesOrder_Date"
        '
        'Col_Company_Name
        '
        Me.Col_Company_Name.DataPropertyName = "Company_Name"
        Me.Col_Company_Name.HeaderText = "ผู้รับสินค้า"
        Me.Col_Company_Name.Name = "Col_Company_Name"
        Me.Col_Company_Name.Width = 150
        '
        'Sku_Id
        '
        Me.Sku_Id.DataPropertyName = "Sku_Id"
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        Me.Sku_Id.Width = 110
        '
        'SKU_Description
        '
        Me.SKU_Description.DataPropertyName = "Str1"
        Me.SKU_Description.FillWeight = 150.0!
        Me.SKU_Description.HeaderText = "ชื่อรายการ"
        Me.SKU_Description.Name = "SKU_Description"
        Me.SKU_Description.ReadOnly = True
        Me.SKU_Description.Width = 160
        '
        'Col_Total_Qty
        '
        Me.Col_Total_Qty.DataPropertyName = "Total_Qty"
        Me.Col_Total_Qty.HeaderText = "จำนวน"
        Me.Col_Total_Qty.Name = "Col_Total_Qty"
        Me.Col_Total_Qty.ReadOnly = True
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "Description"
        Me.Col_Status.HeaderText = "สถานะ"
        Me.Col_Status.Name = "Col_Status"
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(6, 359)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(70, 16)
        Me.lbCountRows.TabIndex = 0
        Me.lbCountRows.Text = "พบ 0 รายการ"
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(748, 463)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 40)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmSO_Tracking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 507)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemIn)
        Me.Controls.Add(Me.gbConditionSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSO_Tracking"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ติดตามสินค้า"
        Me.gbConditionSearch.ResumeLayout(False)
        Me.gbConditionSearch.PerformLayout()
        Me.gbItemIn.ResumeLayout(False)
        Me.gbItemIn.PerformLayout()
        CType(Me.grdSOItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbConditionSearch As System.Windows.Forms.GroupBox
    Friend WithEvents chkCustomer_Shipping_Index As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents gbItemIn As System.Windows.Forms.GroupBox
    Friend WithEvents grdSOItem As System.Windows.Forms.DataGridView
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Col_SalesOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SalesOrder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SalesOrder_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Company_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Total_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCustomer_shipping As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Id As System.Windows.Forms.TextBox
End Class
