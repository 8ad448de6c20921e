<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInOutDailyBalance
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
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.cbProductType = New System.Windows.Forms.ComboBox
        Me.chkSKU = New System.Windows.Forms.CheckBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.lblToSKU = New System.Windows.Forms.Label
        Me.txtEndSKU = New System.Windows.Forms.TextBox
        Me.txtStartSKU = New System.Windows.Forms.TextBox
        Me.chkProductType = New System.Windows.Forms.CheckBox
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblToDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.rVol = New System.Windows.Forms.RadioButton
        Me.rWeight = New System.Windows.Forms.RadioButton
        Me.gbSortBy.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        Me.gbOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(10, 201)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(416, 70)
        Me.gbSortBy.TabIndex = 2
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(120, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(37, 20)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"รหัส SKU", "ประเภทสินค้า"})
        Me.cbSortBy.Location = New System.Drawing.Point(120, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'cbProductType
        '
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(120, 73)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(279, 21)
        Me.cbProductType.TabIndex = 7
        '
        'chkSKU
        '
        Me.chkSKU.AutoSize = True
        Me.chkSKU.Location = New System.Drawing.Point(20, 100)
        Me.chkSKU.Name = "chkSKU"
        Me.chkSKU.Size = New System.Drawing.Size(70, 17)
        Me.chkSKU.TabIndex = 8
        Me.chkSKU.Text = "รหัส SKU"
        Me.chkSKU.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(225, 277)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 4
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(119, 277)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 3
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'lblToSKU
        '
        Me.lblToSKU.AutoSize = True
        Me.lblToSKU.Location = New System.Drawing.Point(252, 104)
        Me.lblToSKU.Name = "lblToSKU"
        Me.lblToSKU.Size = New System.Drawing.Size(19, 13)
        Me.lblToSKU.TabIndex = 10
        Me.lblToSKU.Text = "ถึง"
        '
        'txtEndSKU
        '
        Me.txtEndSKU.Enabled = False
        Me.txtEndSKU.Location = New System.Drawing.Point(280, 100)
        Me.txtEndSKU.Name = "txtEndSKU"
        Me.txtEndSKU.Size = New System.Drawing.Size(119, 20)
        Me.txtEndSKU.TabIndex = 11
        '
        'txtStartSKU
        '
        Me.txtStartSKU.Enabled = False
        Me.txtStartSKU.Location = New System.Drawing.Point(120, 100)
        Me.txtStartSKU.Name = "txtStartSKU"
        Me.txtStartSKU.Size = New System.Drawing.Size(119, 20)
        Me.txtStartSKU.TabIndex = 9
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(20, 75)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(89, 17)
        Me.chkProductType.TabIndex = 6
        Me.chkProductType.Text = "ประเภทสินค้า"
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.lblToSKU)
        Me.gbCriteria.Controls.Add(Me.txtEndSKU)
        Me.gbCriteria.Controls.Add(Me.txtStartSKU)
        Me.gbCriteria.Controls.Add(Me.chkProductType)
        Me.gbCriteria.Controls.Add(Me.cbProductType)
        Me.gbCriteria.Controls.Add(Me.chkSKU)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.cbCustomer)
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(418, 136)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(20, 49)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(252, 25)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(19, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึง"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(22, 25)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(120, 47)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(279, 21)
        Me.cbCustomer.TabIndex = 5
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(280, 21)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(119, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(120, 21)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(119, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'gbOutput
        '
        Me.gbOutput.Controls.Add(Me.rVol)
        Me.gbOutput.Controls.Add(Me.rWeight)
        Me.gbOutput.Location = New System.Drawing.Point(10, 152)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(418, 43)
        Me.gbOutput.TabIndex = 1
        Me.gbOutput.TabStop = False
        Me.gbOutput.Text = "การแสดงผลรายงาน"
        '
        'rVol
        '
        Me.rVol.AutoSize = True
        Me.rVol.Location = New System.Drawing.Point(230, 19)
        Me.rVol.Name = "rVol"
        Me.rVol.Size = New System.Drawing.Size(89, 17)
        Me.rVol.TabIndex = 1
        Me.rVol.Text = "แสดงปริมาตร"
        Me.rVol.UseVisualStyleBackColor = True
        '
        'rWeight
        '
        Me.rWeight.AutoSize = True
        Me.rWeight.Checked = True
        Me.rWeight.Location = New System.Drawing.Point(123, 18)
        Me.rWeight.Name = "rWeight"
        Me.rWeight.Size = New System.Drawing.Size(86, 17)
        Me.rWeight.TabIndex = 0
        Me.rWeight.TabStop = True
        Me.rWeight.Text = "แสดงน้ำหนัก"
        Me.rWeight.UseVisualStyleBackColor = True
        '
        'frmInOutDailyBalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 326)
        Me.Controls.Add(Me.gbOutput)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInOutDailyBalance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าเข้า-ออก คงเหลือตามช่วงวัน"
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbOutput.ResumeLayout(False)
        Me.gbOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents cbProductType As System.Windows.Forms.ComboBox
    Friend WithEvents chkSKU As System.Windows.Forms.CheckBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents lblToSKU As System.Windows.Forms.Label
    Friend WithEvents txtEndSKU As System.Windows.Forms.TextBox
    Friend WithEvents txtStartSKU As System.Windows.Forms.TextBox
    Friend WithEvents chkProductType As System.Windows.Forms.CheckBox
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents rVol As System.Windows.Forms.RadioButton
    Friend WithEvents rWeight As System.Windows.Forms.RadioButton
End Class
