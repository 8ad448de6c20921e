<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFR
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
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.chkPendingWMS = New System.Windows.Forms.CheckBox()
        Me.cboStatusFR = New System.Windows.Forms.ComboBox()
        Me.chkStatusFR = New System.Windows.Forms.CheckBox()
        Me.txtLot = New System.Windows.Forms.TextBox()
        Me.chkLot = New System.Windows.Forms.CheckBox()
        Me.txtDocSO = New System.Windows.Forms.TextBox()
        Me.txtDocFR = New System.Windows.Forms.TextBox()
        Me.chkDocSO = New System.Windows.Forms.CheckBox()
        Me.chkDocFR = New System.Windows.Forms.CheckBox()
        Me.lblDateFromTo = New System.Windows.Forms.Label()
        Me.calDateFR_To = New System.Windows.Forms.DateTimePicker()
        Me.calDateFR_From = New System.Windows.Forms.DateTimePicker()
        Me.chkDateFR = New System.Windows.Forms.CheckBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnSku = New System.Windows.Forms.Button()
        Me.txtSkuName = New System.Windows.Forms.TextBox()
        Me.txtSkuID = New System.Windows.Forms.TextBox()
        Me.chkSku = New System.Windows.Forms.CheckBox()
        Me.lblSum = New System.Windows.Forms.Label()
        Me.btnDetail = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grdData = New System.Windows.Forms.DataGridView()
        Me.FR_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FR_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FR_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SO_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sku_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pending_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpSearch.SuspendLayout()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.chkPendingWMS)
        Me.grpSearch.Controls.Add(Me.cboStatusFR)
        Me.grpSearch.Controls.Add(Me.chkStatusFR)
        Me.grpSearch.Controls.Add(Me.txtLot)
        Me.grpSearch.Controls.Add(Me.chkLot)
        Me.grpSearch.Controls.Add(Me.txtDocSO)
        Me.grpSearch.Controls.Add(Me.txtDocFR)
        Me.grpSearch.Controls.Add(Me.chkDocSO)
        Me.grpSearch.Controls.Add(Me.chkDocFR)
        Me.grpSearch.Controls.Add(Me.lblDateFromTo)
        Me.grpSearch.Controls.Add(Me.calDateFR_To)
        Me.grpSearch.Controls.Add(Me.calDateFR_From)
        Me.grpSearch.Controls.Add(Me.chkDateFR)
        Me.grpSearch.Controls.Add(Me.btnClear)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Controls.Add(Me.btnSku)
        Me.grpSearch.Controls.Add(Me.txtSkuName)
        Me.grpSearch.Controls.Add(Me.txtSkuID)
        Me.grpSearch.Controls.Add(Me.chkSku)
        Me.grpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.grpSearch.Location = New System.Drawing.Point(10, 7)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(992, 153)
        Me.grpSearch.TabIndex = 0
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "ค้นหา"
        '
        'chkPendingWMS
        '
        Me.chkPendingWMS.AutoSize = True
        Me.chkPendingWMS.Checked = True
        Me.chkPendingWMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPendingWMS.Location = New System.Drawing.Point(446, 122)
        Me.chkPendingWMS.Name = "chkPendingWMS"
        Me.chkPendingWMS.Size = New System.Drawing.Size(204, 20)
        Me.chkPendingWMS.TabIndex = 18
        Me.chkPendingWMS.Text = "แสดงเฉพาะรายการที่ค้างรับใน WMS"
        Me.chkPendingWMS.UseVisualStyleBackColor = True
        '
        'cboStatusFR
        '
        Me.cboStatusFR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatusFR.FormattingEnabled = True
        Me.cboStatusFR.Location = New System.Drawing.Point(261, 41)
        Me.cboStatusFR.Name = "cboStatusFR"
        Me.cboStatusFR.Size = New System.Drawing.Size(153, 24)
        Me.cboStatusFR.TabIndex = 5
        '
        'chkStatusFR
        '
        Me.chkStatusFR.AutoSize = True
        Me.chkStatusFR.Location = New System.Drawing.Point(130, 43)
        Me.chkStatusFR.Name = "chkStatusFR"
        Me.chkStatusFR.Size = New System.Drawing.Size(79, 20)
        Me.chkStatusFR.TabIndex = 4
        Me.chkStatusFR.Text = "สถานะ FR"
        Me.chkStatusFR.UseVisualStyleBackColor = True
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(261, 120)
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(153, 22)
        Me.txtLot.TabIndex = 15
        '
        'chkLot
        '
        Me.chkLot.AutoSize = True
        Me.chkLot.Location = New System.Drawing.Point(130, 123)
        Me.chkLot.Name = "chkLot"
        Me.chkLot.Size = New System.Drawing.Size(69, 20)
        Me.chkLot.TabIndex = 14
        Me.chkLot.Text = "Lot No."
        Me.chkLot.UseVisualStyleBackColor = True
        '
        'txtDocSO
        '
        Me.txtDocSO.Location = New System.Drawing.Point(525, 68)
        Me.txtDocSO.Name = "txtDocSO"
        Me.txtDocSO.Size = New System.Drawing.Size(153, 22)
        Me.txtDocSO.TabIndex = 9
        '
        'txtDocFR
        '
        Me.txtDocFR.Location = New System.Drawing.Point(261, 68)
        Me.txtDocFR.Name = "txtDocFR"
        Me.txtDocFR.Size = New System.Drawing.Size(153, 22)
        Me.txtDocFR.TabIndex = 7
        '
        'chkDocSO
        '
        Me.chkDocSO.AutoSize = True
        Me.chkDocSO.Location = New System.Drawing.Point(446, 70)
        Me.chkDocSO.Name = "chkDocSO"
        Me.chkDocSO.Size = New System.Drawing.Size(73, 20)
        Me.chkDocSO.TabIndex = 8
        Me.chkDocSO.Text = "เลขที่ SO"
        Me.chkDocSO.UseVisualStyleBackColor = True
        '
        'chkDocFR
        '
        Me.chkDocFR.AutoSize = True
        Me.chkDocFR.Location = New System.Drawing.Point(130, 70)
        Me.chkDocFR.Name = "chkDocFR"
        Me.chkDocFR.Size = New System.Drawing.Size(72, 20)
        Me.chkDocFR.TabIndex = 6
        Me.chkDocFR.Text = "เลขที่ FR"
        Me.chkDocFR.UseVisualStyleBackColor = True
        '
        'lblDateFromTo
        '
        Me.lblDateFromTo.AutoSize = True
        Me.lblDateFromTo.Location = New System.Drawing.Point(420, 19)
        Me.lblDateFromTo.Name = "lblDateFromTo"
        Me.lblDateFromTo.Size = New System.Drawing.Size(20, 16)
        Me.lblDateFromTo.TabIndex = 2
        Me.lblDateFromTo.Text = "ถึง"
        '
        'calDateFR_To
        '
        Me.calDateFR_To.CustomFormat = "dd/MM/yyyy"
        Me.calDateFR_To.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.calDateFR_To.Location = New System.Drawing.Point(446, 16)
        Me.calDateFR_To.Name = "calDateFR_To"
        Me.calDateFR_To.Size = New System.Drawing.Size(153, 22)
        Me.calDateFR_To.TabIndex = 3
        '
        'calDateFR_From
        '
        Me.calDateFR_From.CustomFormat = "dd/MM/yyyy"
        Me.calDateFR_From.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.calDateFR_From.Location = New System.Drawing.Point(261, 16)
        Me.calDateFR_From.Name = "calDateFR_From"
        Me.calDateFR_From.Size = New System.Drawing.Size(153, 22)
        Me.calDateFR_From.TabIndex = 1
        '
        'chkDateFR
        '
        Me.chkDateFR.AutoSize = True
        Me.chkDateFR.Checked = True
        Me.chkDateFR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDateFR.Location = New System.Drawing.Point(130, 18)
        Me.chkDateFR.Name = "chkDateFR"
        Me.chkDateFR.Size = New System.Drawing.Size(130, 20)
        Me.chkDateFR.TabIndex = 0
        Me.chkDateFR.Text = "วันที่ Complete FR"
        Me.chkDateFR.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(812, 80)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(113, 42)
        Me.btnClear.TabIndex = 17
        Me.btnClear.Text = "ล้างเงื่อนไข"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(812, 32)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(113, 42)
        Me.btnSearch.TabIndex = 16
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnSku
        '
        Me.btnSku.Location = New System.Drawing.Point(415, 91)
        Me.btnSku.Name = "btnSku"
        Me.btnSku.Size = New System.Drawing.Size(31, 28)
        Me.btnSku.TabIndex = 12
        Me.btnSku.Text = "..."
        Me.btnSku.UseVisualStyleBackColor = True
        '
        'txtSkuName
        '
        Me.txtSkuName.Location = New System.Drawing.Point(447, 94)
        Me.txtSkuName.Name = "txtSkuName"
        Me.txtSkuName.ReadOnly = True
        Me.txtSkuName.Size = New System.Drawing.Size(231, 22)
        Me.txtSkuName.TabIndex = 13
        Me.txtSkuName.TabStop = False
        '
        'txtSkuID
        '
        Me.txtSkuID.Location = New System.Drawing.Point(261, 94)
        Me.txtSkuID.Name = "txtSkuID"
        Me.txtSkuID.ReadOnly = True
        Me.txtSkuID.Size = New System.Drawing.Size(153, 22)
        Me.txtSkuID.TabIndex = 11
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(130, 96)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(74, 20)
        Me.chkSku.TabIndex = 10
        Me.chkSku.Text = "รหัสสินค้า"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'lblSum
        '
        Me.lblSum.AutoSize = True
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSum.ForeColor = System.Drawing.Color.Blue
        Me.lblSum.Location = New System.Drawing.Point(22, 435)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(79, 16)
        Me.lblSum.TabIndex = 3
        Me.lblSum.Text = "ไม่พบรายการ"
        '
        'btnDetail
        '
        Me.btnDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDetail.Image = My.Resources.Resources.แนะนำตำแหน่งจัดเก็บ
        Me.btnDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDetail.Location = New System.Drawing.Point(10, 456)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(141, 42)
        Me.btnDetail.TabIndex = 4
        Me.btnDetail.Text = "แสดงรายละเอียดการรับ"
        Me.btnDetail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDetail.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(861, 457)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(141, 42)
        Me.btnExit.TabIndex = 5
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
        Me.grdData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FR_No, Me.FR_Date, Me.FR_Status, Me.SO_No, Me.Sku_ID, Me.Sku_Name, Me.Lot, Me.Qty, Me.Pending_Qty})
        Me.grdData.Location = New System.Drawing.Point(10, 166)
        Me.grdData.Name = "grdData"
        Me.grdData.RowHeadersVisible = False
        Me.grdData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdData.Size = New System.Drawing.Size(992, 263)
        Me.grdData.TabIndex = 2
        '
        'FR_No
        '
        Me.FR_No.DataPropertyName = "FR_No"
        Me.FR_No.HeaderText = "เลขที่ FR"
        Me.FR_No.Name = "FR_No"
        Me.FR_No.ReadOnly = True
        '
        'FR_Date
        '
        Me.FR_Date.DataPropertyName = "FR_Date"
        Me.FR_Date.HeaderText = "วันที่ FR"
        Me.FR_Date.Name = "FR_Date"
        Me.FR_Date.ReadOnly = True
        Me.FR_Date.Width = 130
        '
        'FR_Status
        '
        Me.FR_Status.DataPropertyName = "FR_Status"
        Me.FR_Status.HeaderText = "สถานะ"
        Me.FR_Status.Name = "FR_Status"
        Me.FR_Status.ReadOnly = True
        '
        'SO_No
        '
        Me.SO_No.DataPropertyName = "SO_No"
        Me.SO_No.HeaderText = "เลขที่ SO"
        Me.SO_No.Name = "SO_No"
        Me.SO_No.ReadOnly = True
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
        Me.Lot.DataPropertyName = "Lot_No"
        Me.Lot.HeaderText = "Lot No."
        Me.Lot.Name = "Lot"
        Me.Lot.ReadOnly = True
        '
        'Qty
        '
        Me.Qty.DataPropertyName = "Qty"
        Me.Qty.HeaderText = "จำนวน"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        '
        'Pending_Qty
        '
        Me.Pending_Qty.DataPropertyName = "Pending_Qty"
        Me.Pending_Qty.HeaderText = "คงค้าง"
        Me.Pending_Qty.Name = "Pending_Qty"
        Me.Pending_Qty.ReadOnly = True
        '
        'frmFR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 511)
        Me.Controls.Add(Me.lblSum)
        Me.Controls.Add(Me.btnDetail)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grdData)
        Me.Controls.Add(Me.grpSearch)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แสดงงานค้างรับเมื่อเทียบกับ FR"
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnSku As System.Windows.Forms.Button
    Friend WithEvents txtSkuName As System.Windows.Forms.TextBox
    Friend WithEvents txtSkuID As System.Windows.Forms.TextBox
    Friend WithEvents chkSku As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdData As System.Windows.Forms.DataGridView
    Friend WithEvents lblDateFromTo As System.Windows.Forms.Label
    Friend WithEvents calDateFR_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents calDateFR_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkDateFR As System.Windows.Forms.CheckBox
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents chkLot As System.Windows.Forms.CheckBox
    Friend WithEvents txtDocSO As System.Windows.Forms.TextBox
    Friend WithEvents txtDocFR As System.Windows.Forms.TextBox
    Friend WithEvents chkDocSO As System.Windows.Forms.CheckBox
    Friend WithEvents chkDocFR As System.Windows.Forms.CheckBox
    Friend WithEvents cboStatusFR As System.Windows.Forms.ComboBox
    Friend WithEvents chkStatusFR As System.Windows.Forms.CheckBox
    Friend WithEvents chkPendingWMS As System.Windows.Forms.CheckBox
    Friend WithEvents FR_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FR_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SO_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pending_Qty As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
