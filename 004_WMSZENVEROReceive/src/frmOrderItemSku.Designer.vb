<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderItemSku
    Inherits System.Windows.Forms.Form
    'Windows Form Designer generated code

    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderItemSku))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbSku = New System.Windows.Forms.Label()
        Me.txtSku_ID = New System.Windows.Forms.TextBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.gbOrderItemSku = New System.Windows.Forms.GroupBox()
        Me.grd_OrderItemSku = New System.Windows.Forms.DataGridView()
        Me.cl_sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cl_Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBtnSku = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cl_Sku_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cl_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cl_Package = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.gbSkuMain = New System.Windows.Forms.GroupBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.lblNetWeight = New System.Windows.Forms.Label()
        Me.txtSku_Des = New System.Windows.Forms.TextBox()
        Me.txtVolume = New System.Windows.Forms.TextBox()
        Me.lblVolume = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbOrderItemSku.SuspendLayout()
        CType(Me.grd_OrderItemSku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSkuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbSku
        '
        Me.lbSku.AutoSize = True
        Me.lbSku.Location = New System.Drawing.Point(10, 22)
        Me.lbSku.Name = "lbSku"
        Me.lbSku.Size = New System.Drawing.Size(53, 13)
        Me.lbSku.TabIndex = 0
        Me.lbSku.Text = "สินค้าหลัก"
        '
        'txtSku_ID
        '
        Me.txtSku_ID.BackColor = System.Drawing.SystemColors.Control
        Me.txtSku_ID.Location = New System.Drawing.Point(84, 19)
        Me.txtSku_ID.Name = "txtSku_ID"
        Me.txtSku_ID.ReadOnly = True
        Me.txtSku_ID.Size = New System.Drawing.Size(110, 20)
        Me.txtSku_ID.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(402, 375)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 375)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'gbOrderItemSku
        '
        Me.gbOrderItemSku.Controls.Add(Me.grd_OrderItemSku)
        Me.gbOrderItemSku.Location = New System.Drawing.Point(12, 90)
        Me.gbOrderItemSku.Name = "gbOrderItemSku"
        Me.gbOrderItemSku.Size = New System.Drawing.Size(497, 279)
        Me.gbOrderItemSku.TabIndex = 1
        Me.gbOrderItemSku.TabStop = False
        Me.gbOrderItemSku.Text = "รายการสินค้าย่อย"
        '
        'grd_OrderItemSku
        '
        Me.grd_OrderItemSku.BackgroundColor = System.Drawing.Color.White
        Me.grd_OrderItemSku.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_OrderItemSku.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cl_sku_Index, Me.cl_Sku_ID, Me.colBtnSku, Me.cl_Sku_Description, Me.cl_Qty, Me.cl_Package})
        Me.grd_OrderItemSku.Location = New System.Drawing.Point(6, 19)
        Me.grd_OrderItemSku.Name = "grd_OrderItemSku"
        Me.grd_OrderItemSku.Size = New System.Drawing.Size(485, 254)
        Me.grd_OrderItemSku.TabIndex = 0
        '
        'cl_sku_Index
        '
        Me.cl_sku_Index.HeaderText = "Sku_Index"
        Me.cl_sku_Index.Name = "cl_sku_Index"
        Me.cl_sku_Index.Visible = False
        '
        'cl_Sku_ID
        '
        Me.cl_Sku_ID.HeaderText = "รหัส SKU"
        Me.cl_Sku_ID.Name = "cl_Sku_ID"
        '
        'colBtnSku
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "..."
        Me.colBtnSku.DefaultCellStyle = DataGridViewCellStyle1
        Me.colBtnSku.HeaderText = ""
        Me.colBtnSku.Name = "colBtnSku"
        Me.colBtnSku.ReadOnly = True
        Me.colBtnSku.Text = ""
        Me.colBtnSku.Width = 25
        '
        'cl_Sku_Description
        '
        Me.cl_Sku_Description.HeaderText = "รายละเอียดสินค้า"
        Me.cl_Sku_Description.Name = "cl_Sku_Description"
        Me.cl_Sku_Description.ReadOnly = True
        Me.cl_Sku_Description.Width = 140
        '
        'cl_Qty
        '
        DataGridViewCellStyle2.NullValue = "0"
        Me.cl_Qty.DefaultCellStyle = DataGridViewCellStyle2
        Me.cl_Qty.HeaderText = "จำนวน"
        Me.cl_Qty.Name = "cl_Qty"
        '
        'cl_Package
        '
        Me.cl_Package.HeaderText = "หน่วย"
        Me.cl_Package.Name = "cl_Package"
        '
        'gbSkuMain
        '
        Me.gbSkuMain.Controls.Add(Me.txtWeight)
        Me.gbSkuMain.Controls.Add(Me.lblNetWeight)
        Me.gbSkuMain.Controls.Add(Me.txtSku_Des)
        Me.gbSkuMain.Controls.Add(Me.txtVolume)
        Me.gbSkuMain.Controls.Add(Me.lblVolume)
        Me.gbSkuMain.Controls.Add(Me.txtSku_ID)
        Me.gbSkuMain.Controls.Add(Me.lbSku)
        Me.gbSkuMain.Location = New System.Drawing.Point(13, 12)
        Me.gbSkuMain.Name = "gbSkuMain"
        Me.gbSkuMain.Size = New System.Drawing.Size(497, 72)
        Me.gbSkuMain.TabIndex = 0
        Me.gbSkuMain.TabStop = False
        Me.gbSkuMain.Text = "สินค้าหลัก"
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.SystemColors.Control
        Me.txtWeight.Location = New System.Drawing.Point(346, 41)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.ReadOnly = True
        Me.txtWeight.Size = New System.Drawing.Size(117, 20)
        Me.txtWeight.TabIndex = 6
        '
        'lblNetWeight
        '
        Me.lblNetWeight.AutoSize = True
        Me.lblNetWeight.Location = New System.Drawing.Point(246, 44)
        Me.lblNetWeight.Name = "lblNetWeight"
        Me.lblNetWeight.Size = New System.Drawing.Size(83, 13)
        Me.lblNetWeight.TabIndex = 5
        Me.lblNetWeight.Text = "น้ำหนักสุทธิ (Kg)"
        '
        'txtSku_Des
        '
        Me.txtSku_Des.BackColor = System.Drawing.SystemColors.Control
        Me.txtSku_Des.Location = New System.Drawing.Point(200, 19)
        Me.txtSku_Des.Name = "txtSku_Des"
        Me.txtSku_Des.ReadOnly = True
        Me.txtSku_Des.Size = New System.Drawing.Size(263, 20)
        Me.txtSku_Des.TabIndex = 2
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.SystemColors.Control
        Me.txtVolume.Location = New System.Drawing.Point(84, 41)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(110, 20)
        Me.txtVolume.TabIndex = 4
        '
        'lblVolume
        '
        Me.lblVolume.AutoSize = True
        Me.lblVolume.Location = New System.Drawing.Point(10, 44)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(68, 13)
        Me.lblVolume.TabIndex = 3
        Me.lblVolume.Text = "ปริมาตร (m3)"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายละเอียดสินค้า"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'frmOrderItemSku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 418)
        Me.Controls.Add(Me.gbSkuMain)
        Me.Controls.Add(Me.gbOrderItemSku)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmOrderItemSku"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการสินค้าย่อย"
        Me.gbOrderItemSku.ResumeLayout(False)
        CType(Me.grd_OrderItemSku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSkuMain.ResumeLayout(False)
        Me.gbSkuMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbSku As System.Windows.Forms.Label
    Friend WithEvents txtSku_ID As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents gbOrderItemSku As System.Windows.Forms.GroupBox
    Friend WithEvents gbSkuMain As System.Windows.Forms.GroupBox
    Friend WithEvents txtSku_Des As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblNetWeight As System.Windows.Forms.Label
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cl_sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cl_Sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBtnSku As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cl_Sku_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cl_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cl_Package As System.Windows.Forms.DataGridViewComboBoxColumn
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents grd_OrderItemSku As System.Windows.Forms.DataGridView
End Class
