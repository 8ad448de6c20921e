<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateRefno1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdateRefno1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvSalesOrder = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSalesOrder_No = New System.Windows.Forms.TextBox()
        Me.txtRef_No1 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.col_SalesOrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Package_Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ERP_Location = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvSalesOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvSalesOrder)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(669, 212)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายการใบสั่งขาย"
        '
        'dgvSalesOrder
        '
        Me.dgvSalesOrder.AllowUserToAddRows = False
        Me.dgvSalesOrder.AllowUserToDeleteRows = False
        Me.dgvSalesOrder.AllowUserToResizeRows = False
        Me.dgvSalesOrder.BackgroundColor = System.Drawing.Color.White
        Me.dgvSalesOrder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSalesOrder.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_SalesOrderItem_Index, Me.col_Sku_Id, Me.col_Sku_Des, Me.col_Qty, Me.col_Package_Des, Me.col_ERP_Location, Me.col_Remark})
        Me.dgvSalesOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSalesOrder.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSalesOrder.Location = New System.Drawing.Point(3, 16)
        Me.dgvSalesOrder.Name = "dgvSalesOrder"
        Me.dgvSalesOrder.RowHeadersVisible = False
        Me.dgvSalesOrder.Size = New System.Drawing.Size(663, 193)
        Me.dgvSalesOrder.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "เลขที่ใบสั่งขาย :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(325, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "เอกสารอ้างอิง1 :"
        '
        'txtSalesOrder_No
        '
        Me.txtSalesOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSalesOrder_No.Location = New System.Drawing.Point(123, 13)
        Me.txtSalesOrder_No.Name = "txtSalesOrder_No"
        Me.txtSalesOrder_No.ReadOnly = True
        Me.txtSalesOrder_No.Size = New System.Drawing.Size(182, 26)
        Me.txtSalesOrder_No.TabIndex = 2
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRef_No1.Location = New System.Drawing.Point(439, 13)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(182, 26)
        Me.txtRef_No1.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(9, 271)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(571, 268)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'col_SalesOrderItem_Index
        '
        Me.col_SalesOrderItem_Index.DataPropertyName = "SalesOrderItem_Index"
        Me.col_SalesOrderItem_Index.HeaderText = "SalesOrderItem_Index"
        Me.col_SalesOrderItem_Index.Name = "col_SalesOrderItem_Index"
        Me.col_SalesOrderItem_Index.ReadOnly = True
        Me.col_SalesOrderItem_Index.Visible = False
        '
        'col_Sku_Id
        '
        Me.col_Sku_Id.DataPropertyName = "Sku_Id"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Sku_Id.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.col_Sku_Id.Name = "col_Sku_Id"
        Me.col_Sku_Id.ReadOnly = True
        Me.col_Sku_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Sku_Des
        '
        Me.col_Sku_Des.DataPropertyName = "Str1"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Sku_Des.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Sku_Des.HeaderText = "ชื่อสินค้า"
        Me.col_Sku_Des.Name = "col_Sku_Des"
        Me.col_Sku_Des.ReadOnly = True
        Me.col_Sku_Des.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Qty
        '
        Me.col_Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Qty.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Qty.HeaderText = "จำนวนสั่ง"
        Me.col_Qty.Name = "col_Qty"
        Me.col_Qty.ReadOnly = True
        Me.col_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Package_Des
        '
        Me.col_Package_Des.DataPropertyName = "Package_Id"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Package_Des.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Package_Des.HeaderText = "หน่วยสินค้า"
        Me.col_Package_Des.Name = "col_Package_Des"
        Me.col_Package_Des.ReadOnly = True
        Me.col_Package_Des.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_ERP_Location
        '
        Me.col_ERP_Location.DataPropertyName = "ERP_Location"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ERP_Location.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_ERP_Location.HeaderText = "ERP Location"
        Me.col_ERP_Location.Name = "col_ERP_Location"
        Me.col_ERP_Location.ReadOnly = True
        Me.col_ERP_Location.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Remark
        '
        Me.col_Remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Remark.DataPropertyName = "Remark"
        Me.col_Remark.HeaderText = "หมายเหตุ"
        Me.col_Remark.Name = "col_Remark"
        Me.col_Remark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmUpdateRefno1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 317)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtRef_No1)
        Me.Controls.Add(Me.txtSalesOrder_No)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdateRefno1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึก Invoice "
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvSalesOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSalesOrder_No As System.Windows.Forms.TextBox
    Friend WithEvents txtRef_No1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents dgvSalesOrder As System.Windows.Forms.DataGridView
    Friend WithEvents col_SalesOrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ERP_Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
