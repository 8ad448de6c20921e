<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFR_Detail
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
        Me.lblSum = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAG_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Package_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Location_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.add_by = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.add_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtDocSO = New System.Windows.Forms.TextBox()
        Me.txtDocFR = New System.Windows.Forms.TextBox()
        Me.lblDocFR = New System.Windows.Forms.Label()
        Me.lblDocSO = New System.Windows.Forms.Label()
        Me.lblStatusFR = New System.Windows.Forms.Label()
        Me.txtStatusFR = New System.Windows.Forms.TextBox()
        Me.lblDateFR = New System.Windows.Forms.Label()
        Me.txtDateFR = New System.Windows.Forms.TextBox()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSum
        '
        Me.lblSum.AutoSize = True
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSum.ForeColor = System.Drawing.Color.Blue
        Me.lblSum.Location = New System.Drawing.Point(22, 435)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(42, 16)
        Me.lblSum.TabIndex = 9
        Me.lblSum.Text = "รวม : "
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = Global.WMS_Site_IXLANOR_RM.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(861, 457)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(141, 42)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grdData
        '
        Me.grdData.AllowUserToAddRows = False
        Me.grdData.AllowUserToDeleteRows = False
        Me.grdData.AllowUserToOrderColumns = True
        Me.grdData.BackgroundColor = System.Drawing.Color.White
        Me.grdData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Order_No, Me.Order_Date, Me.Status, Me.Sku_ID, Me.Sku_Name, Me.Lot, Me.TAG_No, Me.Qty, Me.Package_Desc, Me.Location_Alias, Me.add_by, Me.add_date})
        Me.grdData.Location = New System.Drawing.Point(10, 86)
        Me.grdData.Name = "grdData"
        Me.grdData.RowHeadersVisible = False
        Me.grdData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdData.Size = New System.Drawing.Size(992, 343)
        Me.grdData.TabIndex = 8
        '
        'Order_No
        '
        Me.Order_No.DataPropertyName = "Order_No"
        Me.Order_No.HeaderText = "เลขที่ใบรับ"
        Me.Order_No.Name = "Order_No"
        Me.Order_No.ReadOnly = True
        '
        'Order_Date
        '
        Me.Order_Date.DataPropertyName = "Order_Date"
        Me.Order_Date.HeaderText = "วันที่ใบรับ"
        Me.Order_Date.Name = "Order_Date"
        Me.Order_Date.ReadOnly = True
        Me.Order_Date.Width = 130
        '
        'Status
        '
        Me.Status.DataPropertyName = "Order_Status"
        Me.Status.HeaderText = "สถานะใบรับ"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'Sku_ID
        '
        Me.Sku_ID.DataPropertyName = "Sku_ID"
        Me.Sku_ID.HeaderText = "รหัสสินค้า"
        Me.Sku_ID.Name = "Sku_ID"
        Me.Sku_ID.ReadOnly = True
        Me.Sku_ID.Width = 120
        '
        'Sku_Name
        '
        Me.Sku_Name.DataPropertyName = "Sku_Name"
        Me.Sku_Name.HeaderText = "ชื่อสินค้า"
        Me.Sku_Name.Name = "Sku_Name"
        Me.Sku_Name.ReadOnly = True
        Me.Sku_Name.Width = 120
        '
        'Lot
        '
        Me.Lot.DataPropertyName = "PLot"
        Me.Lot.HeaderText = "Lot No."
        Me.Lot.Name = "Lot"
        Me.Lot.ReadOnly = True
        '
        'TAG_No
        '
        Me.TAG_No.DataPropertyName = "TAG_No"
        Me.TAG_No.HeaderText = "Tag No"
        Me.TAG_No.Name = "TAG_No"
        Me.TAG_No.ReadOnly = True
        '
        'Qty
        '
        Me.Qty.DataPropertyName = "Qty"
        Me.Qty.HeaderText = "จำนวน"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        '
        'Package_Desc
        '
        Me.Package_Desc.DataPropertyName = "Package_Desc"
        Me.Package_Desc.HeaderText = "หน่วย"
        Me.Package_Desc.Name = "Package_Desc"
        Me.Package_Desc.ReadOnly = True
        '
        'Location_Alias
        '
        Me.Location_Alias.DataPropertyName = "Location_Alias"
        Me.Location_Alias.HeaderText = "ตำแหน่งจัดเก็บ"
        Me.Location_Alias.Name = "Location_Alias"
        Me.Location_Alias.ReadOnly = True
        Me.Location_Alias.Width = 120
        '
        'add_by
        '
        Me.add_by.DataPropertyName = "add_by"
        Me.add_by.HeaderText = "ผู้จัดเก็บ"
        Me.add_by.Name = "add_by"
        Me.add_by.ReadOnly = True
        '
        'add_date
        '
        Me.add_date.DataPropertyName = "add_date"
        Me.add_date.HeaderText = "เวลาจัดเก็บ"
        Me.add_date.Name = "add_date"
        Me.add_date.ReadOnly = True
        '
        'txtDocSO
        '
        Me.txtDocSO.Location = New System.Drawing.Point(567, 19)
        Me.txtDocSO.Name = "txtDocSO"
        Me.txtDocSO.ReadOnly = True
        Me.txtDocSO.Size = New System.Drawing.Size(153, 20)
        Me.txtDocSO.TabIndex = 3
        '
        'txtDocFR
        '
        Me.txtDocFR.Location = New System.Drawing.Point(303, 19)
        Me.txtDocFR.Name = "txtDocFR"
        Me.txtDocFR.ReadOnly = True
        Me.txtDocFR.Size = New System.Drawing.Size(153, 20)
        Me.txtDocFR.TabIndex = 1
        '
        'lblDocFR
        '
        Me.lblDocFR.AutoSize = True
        Me.lblDocFR.Location = New System.Drawing.Point(249, 22)
        Me.lblDocFR.Name = "lblDocFR"
        Me.lblDocFR.Size = New System.Drawing.Size(48, 13)
        Me.lblDocFR.TabIndex = 0
        Me.lblDocFR.Text = "เลขที่ FR"
        '
        'lblDocSO
        '
        Me.lblDocSO.AutoSize = True
        Me.lblDocSO.Location = New System.Drawing.Point(512, 22)
        Me.lblDocSO.Name = "lblDocSO"
        Me.lblDocSO.Size = New System.Drawing.Size(49, 13)
        Me.lblDocSO.TabIndex = 2
        Me.lblDocSO.Text = "เลขที่ SO"
        '
        'lblStatusFR
        '
        Me.lblStatusFR.AutoSize = True
        Me.lblStatusFR.Location = New System.Drawing.Point(242, 48)
        Me.lblStatusFR.Name = "lblStatusFR"
        Me.lblStatusFR.Size = New System.Drawing.Size(55, 13)
        Me.lblStatusFR.TabIndex = 4
        Me.lblStatusFR.Text = "สถานะ FR"
        '
        'txtStatusFR
        '
        Me.txtStatusFR.Location = New System.Drawing.Point(303, 45)
        Me.txtStatusFR.Name = "txtStatusFR"
        Me.txtStatusFR.ReadOnly = True
        Me.txtStatusFR.Size = New System.Drawing.Size(153, 20)
        Me.txtStatusFR.TabIndex = 5
        '
        'lblDateFR
        '
        Me.lblDateFR.AutoSize = True
        Me.lblDateFR.Location = New System.Drawing.Point(516, 48)
        Me.lblDateFR.Name = "lblDateFR"
        Me.lblDateFR.Size = New System.Drawing.Size(45, 13)
        Me.lblDateFR.TabIndex = 6
        Me.lblDateFR.Text = "วันที่ FR"
        '
        'txtDateFR
        '
        Me.txtDateFR.Location = New System.Drawing.Point(567, 45)
        Me.txtDateFR.Name = "txtDateFR"
        Me.txtDateFR.ReadOnly = True
        Me.txtDateFR.Size = New System.Drawing.Size(153, 20)
        Me.txtDateFR.TabIndex = 3
        '
        'frmFR_Detail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 511)
        Me.Controls.Add(Me.lblDateFR)
        Me.Controls.Add(Me.lblStatusFR)
        Me.Controls.Add(Me.txtStatusFR)
        Me.Controls.Add(Me.lblDocSO)
        Me.Controls.Add(Me.lblDocFR)
        Me.Controls.Add(Me.txtDateFR)
        Me.Controls.Add(Me.txtDocSO)
        Me.Controls.Add(Me.txtDocFR)
        Me.Controls.Add(Me.lblSum)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdData)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFR_Detail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แสดงรายละเอียดการรับสินค้า"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdData As System.Windows.Forms.DataGridView
    Friend WithEvents txtDocSO As System.Windows.Forms.TextBox
    Friend WithEvents txtDocFR As System.Windows.Forms.TextBox
    Friend WithEvents lblDocFR As System.Windows.Forms.Label
    Friend WithEvents lblDocSO As System.Windows.Forms.Label
    Friend WithEvents lblStatusFR As System.Windows.Forms.Label
    Friend WithEvents txtStatusFR As System.Windows.Forms.TextBox
    Friend WithEvents lblDateFR As System.Windows.Forms.Label
    Friend WithEvents Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAG_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents add_by As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents add_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDateFR As System.Windows.Forms.TextBox
End Class
