<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTAG_Popup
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.grdTag = New System.Windows.Forms.DataGridView()
        Me.col_TAG_NO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_str1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Ref_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_select
        '
        Me.btn_select.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(279, 289)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 1
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = Global.WMS_ZENVERO_Receive.My.Resources.Resources.ลบรายการ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(385, 289)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'grdTag
        '
        Me.grdTag.AllowUserToAddRows = False
        Me.grdTag.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdTag.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTag.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTag.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdTag.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTag.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_TAG_NO, Me.Col_Order_Date, Me.col_Order_No, Me.col_sku_ID, Me.Col_Plot, Me.col_str1, Me.col_QTY, Me.col_weight, Me.col_volume, Me.Col_Customer_Name, Me.Col_Supplier, Me.Col_Ref_2})
        Me.grdTag.Location = New System.Drawing.Point(15, 12)
        Me.grdTag.MultiSelect = False
        Me.grdTag.Name = "grdTag"
        Me.grdTag.ReadOnly = True
        Me.grdTag.RowHeadersVisible = False
        Me.grdTag.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTag.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTag.Size = New System.Drawing.Size(470, 271)
        Me.grdTag.TabIndex = 0
        '
        'col_TAG_NO
        '
        Me.col_TAG_NO.DataPropertyName = "TAG_NO"
        Me.col_TAG_NO.HeaderText = "เลขที่ TAG"
        Me.col_TAG_NO.Name = "col_TAG_NO"
        Me.col_TAG_NO.ReadOnly = True
        '
        'Col_Order_Date
        '
        Me.Col_Order_Date.DataPropertyName = "Order_date"
        Me.Col_Order_Date.HeaderText = "วันที่รับสินค้า"
        Me.Col_Order_Date.Name = "Col_Order_Date"
        Me.Col_Order_Date.ReadOnly = True
        Me.Col_Order_Date.Width = 120
        '
        'col_Order_No
        '
        Me.col_Order_No.DataPropertyName = "Order_No"
        Me.col_Order_No.HeaderText = "เลขที่รับฝาก"
        Me.col_Order_No.Name = "col_Order_No"
        Me.col_Order_No.ReadOnly = True
        Me.col_Order_No.Width = 125
        '
        'col_sku_ID
        '
        Me.col_sku_ID.DataPropertyName = "sku_ID"
        Me.col_sku_ID.HeaderText = "รหัส SKU"
        Me.col_sku_ID.Name = "col_sku_ID"
        Me.col_sku_ID.ReadOnly = True
        '
        'Col_Plot
        '
        Me.Col_Plot.DataPropertyName = "Plot"
        Me.Col_Plot.HeaderText = "Lot No."
        Me.Col_Plot.Name = "Col_Plot"
        Me.Col_Plot.ReadOnly = True
        Me.Col_Plot.Width = 120
        '
        'col_str1
        '
        Me.col_str1.DataPropertyName = "str1"
        Me.col_str1.HeaderText = "ชื่อสินค้า"
        Me.col_str1.Name = "col_str1"
        Me.col_str1.ReadOnly = True
        '
        'col_QTY
        '
        Me.col_QTY.DataPropertyName = "Qty_per_TAG"
        Me.col_QTY.HeaderText = "จำนวน"
        Me.col_QTY.Name = "col_QTY"
        Me.col_QTY.ReadOnly = True
        '
        'col_weight
        '
        Me.col_weight.DataPropertyName = "Weight_per_TAG"
        Me.col_weight.HeaderText = "น้ำหนัก"
        Me.col_weight.Name = "col_weight"
        Me.col_weight.ReadOnly = True
        '
        'col_volume
        '
        Me.col_volume.DataPropertyName = "Volume_per_TAG"
        Me.col_volume.HeaderText = "ปริมาตร"
        Me.col_volume.Name = "col_volume"
        Me.col_volume.ReadOnly = True
        Me.col_volume.Visible = False
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า "
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.ReadOnly = True
        Me.Col_Customer_Name.Width = 150
        '
        'Col_Supplier
        '
        Me.Col_Supplier.DataPropertyName = "Supplier_Name"
        Me.Col_Supplier.HeaderText = "ชื่อผู้ขาย"
        Me.Col_Supplier.Name = "Col_Supplier"
        Me.Col_Supplier.ReadOnly = True
        '
        'Col_Ref_2
        '
        Me.Col_Ref_2.DataPropertyName = "Ref_No2"
        Me.Col_Ref_2.HeaderText = "เอกสารอ้างอิงที่ 2"
        Me.Col_Ref_2.Name = "Col_Ref_2"
        Me.Col_Ref_2.ReadOnly = True
        Me.Col_Ref_2.Visible = False
        Me.Col_Ref_2.Width = 120
        '
        'frmTAG_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 339)
        Me.Controls.Add(Me.grdTag)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTAG_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการใบ TAG"
        CType(Me.grdTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents grdTag As System.Windows.Forms.DataGridView
    Friend WithEvents col_TAG_NO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Supplier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref_2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
