<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaleOrderSummay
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
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.lblSO_Date = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cboEndDate = New System.Windows.Forms.DateTimePicker
        Me.CboCustomer_Shipping = New System.Windows.Forms.ComboBox
        Me.cboStartDate = New System.Windows.Forms.DateTimePicker
        Me.chkCustomer_Shipping = New System.Windows.Forms.CheckBox
        Me.OK = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Controls.Add(Me.lblSO_Date)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.cboEndDate)
        Me.gbCriteria.Controls.Add(Me.CboCustomer_Shipping)
        Me.gbCriteria.Controls.Add(Me.cboStartDate)
        Me.gbCriteria.Controls.Add(Me.chkCustomer_Shipping)
        Me.gbCriteria.Location = New System.Drawing.Point(8, 4)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(354, 111)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(21, 52)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 6
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.Enabled = False
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(96, 50)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(228, 21)
        Me.cboCustomer.TabIndex = 7
        '
        'lblSO_Date
        '
        Me.lblSO_Date.AutoSize = True
        Me.lblSO_Date.Location = New System.Drawing.Point(17, 28)
        Me.lblSO_Date.Name = "lblSO_Date"
        Me.lblSO_Date.Size = New System.Drawing.Size(70, 13)
        Me.lblSO_Date.TabIndex = 0
        Me.lblSO_Date.Text = "วันที่ใบสั่งขาย"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(201, 28)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(19, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึง"
        '
        'cboEndDate
        '
        Me.cboEndDate.CustomFormat = ""
        Me.cboEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboEndDate.Location = New System.Drawing.Point(224, 24)
        Me.cboEndDate.Name = "cboEndDate"
        Me.cboEndDate.Size = New System.Drawing.Size(100, 20)
        Me.cboEndDate.TabIndex = 3
        '
        'CboCustomer_Shipping
        '
        Me.CboCustomer_Shipping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCustomer_Shipping.Enabled = False
        Me.CboCustomer_Shipping.FormattingEnabled = True
        Me.CboCustomer_Shipping.Location = New System.Drawing.Point(96, 77)
        Me.CboCustomer_Shipping.Name = "CboCustomer_Shipping"
        Me.CboCustomer_Shipping.Size = New System.Drawing.Size(228, 21)
        Me.CboCustomer_Shipping.TabIndex = 5
        '
        'cboStartDate
        '
        Me.cboStartDate.CustomFormat = ""
        Me.cboStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboStartDate.Location = New System.Drawing.Point(96, 24)
        Me.cboStartDate.Name = "cboStartDate"
        Me.cboStartDate.Size = New System.Drawing.Size(100, 20)
        Me.cboStartDate.TabIndex = 1
        '
        'chkCustomer_Shipping
        '
        Me.chkCustomer_Shipping.AutoSize = True
        Me.chkCustomer_Shipping.Location = New System.Drawing.Point(21, 77)
        Me.chkCustomer_Shipping.Name = "chkCustomer_Shipping"
        Me.chkCustomer_Shipping.Size = New System.Drawing.Size(72, 17)
        Me.chkCustomer_Shipping.TabIndex = 4
        Me.chkCustomer_Shipping.Text = "ผู้รับสินค้า"
        Me.chkCustomer_Shipping.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(80, 203)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 2
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(195, 203)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(12, 121)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(350, 76)
        Me.gbSortBy.TabIndex = 1
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(96, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(16, 22)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"เลขที่ใบสั่งขาย", "วันที่ใบสั่งขาย"})
        Me.cbSortBy.Location = New System.Drawing.Point(96, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(150, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'frmSaleOrderSummay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 253)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSaleOrderSummay"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการสั่งขาย (แสดงรายละเอียดตามใบสั่งขาย)"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents chkCustomer_Shipping As System.Windows.Forms.CheckBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents cboStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboCustomer_Shipping As System.Windows.Forms.ComboBox
    Friend WithEvents cboEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblSO_Date As System.Windows.Forms.Label
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
End Class
