<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWithdrawGroupBySKU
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
        Me.txtEndSKU = New System.Windows.Forms.TextBox
        Me.lblToSKU = New System.Windows.Forms.Label
        Me.txtStartSKU = New System.Windows.Forms.TextBox
        Me.chkSku = New System.Windows.Forms.CheckBox
        Me.lblWithdrawDate = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cboEndDate = New System.Windows.Forms.DateTimePicker
        Me.CboCustomer = New System.Windows.Forms.ComboBox
        Me.cboStartDate = New System.Windows.Forms.DateTimePicker
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.OK = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.rVol = New System.Windows.Forms.RadioButton
        Me.rWeight = New System.Windows.Forms.RadioButton
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.gbOutput.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.txtEndSKU)
        Me.gbCriteria.Controls.Add(Me.lblToSKU)
        Me.gbCriteria.Controls.Add(Me.txtStartSKU)
        Me.gbCriteria.Controls.Add(Me.chkSku)
        Me.gbCriteria.Controls.Add(Me.lblWithdrawDate)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.cboEndDate)
        Me.gbCriteria.Controls.Add(Me.CboCustomer)
        Me.gbCriteria.Controls.Add(Me.cboStartDate)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(395, 100)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'txtEndSKU
        '
        Me.txtEndSKU.Enabled = False
        Me.txtEndSKU.Location = New System.Drawing.Point(250, 69)
        Me.txtEndSKU.Name = "txtEndSKU"
        Me.txtEndSKU.Size = New System.Drawing.Size(119, 20)
        Me.txtEndSKU.TabIndex = 9
        '
        'lblToSKU
        '
        Me.lblToSKU.AutoSize = True
        Me.lblToSKU.Location = New System.Drawing.Point(227, 72)
        Me.lblToSKU.Name = "lblToSKU"
        Me.lblToSKU.Size = New System.Drawing.Size(19, 13)
        Me.lblToSKU.TabIndex = 8
        Me.lblToSKU.Text = "ถึง"
        '
        'txtStartSKU
        '
        Me.txtStartSKU.Enabled = False
        Me.txtStartSKU.Location = New System.Drawing.Point(102, 69)
        Me.txtStartSKU.Name = "txtStartSKU"
        Me.txtStartSKU.Size = New System.Drawing.Size(119, 20)
        Me.txtStartSKU.TabIndex = 7
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(20, 70)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(70, 17)
        Me.chkSku.TabIndex = 6
        Me.chkSku.Text = "รหัส SKU"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'lblWithdrawDate
        '
        Me.lblWithdrawDate.AutoSize = True
        Me.lblWithdrawDate.Location = New System.Drawing.Point(17, 21)
        Me.lblWithdrawDate.Name = "lblWithdrawDate"
        Me.lblWithdrawDate.Size = New System.Drawing.Size(73, 13)
        Me.lblWithdrawDate.TabIndex = 0
        Me.lblWithdrawDate.Text = "วันที่เบิกสินค้า"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(226, 21)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(19, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึง"
        '
        'cboEndDate
        '
        Me.cboEndDate.CustomFormat = "dd/MM/yyy"
        Me.cboEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboEndDate.Location = New System.Drawing.Point(250, 17)
        Me.cboEndDate.Name = "cboEndDate"
        Me.cboEndDate.Size = New System.Drawing.Size(119, 20)
        Me.cboEndDate.TabIndex = 3
        '
        'CboCustomer
        '
        Me.CboCustomer.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.CboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCustomer.FormattingEnabled = True
        Me.CboCustomer.Location = New System.Drawing.Point(102, 43)
        Me.CboCustomer.Name = "CboCustomer"
        Me.CboCustomer.Size = New System.Drawing.Size(267, 21)
        Me.CboCustomer.TabIndex = 5
        '
        'cboStartDate
        '
        Me.cboStartDate.CustomFormat = "dd/MM/yyy"
        Me.cboStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboStartDate.Location = New System.Drawing.Point(102, 17)
        Me.cboStartDate.Name = "cboStartDate"
        Me.cboStartDate.Size = New System.Drawing.Size(119, 20)
        Me.cboStartDate.TabIndex = 1
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(20, 45)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.WMS_Report_Site.My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(106, 298)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 4
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = Global.WMS_Report_Site.My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(212, 298)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(10, 212)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(395, 76)
        Me.gbSortBy.TabIndex = 3
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(102, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(8, 20)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ (ไทย)", "จำนวนเบิก (ตามหน่วยหลัก)"})
        Me.cbSortBy.Location = New System.Drawing.Point(102, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'gbOutput
        '
        Me.gbOutput.Controls.Add(Me.rVol)
        Me.gbOutput.Controls.Add(Me.rWeight)
        Me.gbOutput.Location = New System.Drawing.Point(10, 116)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(395, 43)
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
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(10, 165)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(395, 41)
        Me.gbSelectLang.TabIndex = 2
        Me.gbSelectLang.TabStop = False
        Me.gbSelectLang.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(229, 14)
        Me.rEng.Name = "rEng"
        Me.rEng.Size = New System.Drawing.Size(83, 17)
        Me.rEng.TabIndex = 1
        Me.rEng.Text = "ภาษาอังกฤษ"
        Me.rEng.UseVisualStyleBackColor = True
        '
        'rthai
        '
        Me.rthai.AutoSize = True
        Me.rthai.Checked = True
        Me.rthai.Location = New System.Drawing.Point(123, 14)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'frmWithdrawGroupBySKU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 344)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.gbOutput)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWithdrawGroupBySKU"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการเบิกสินค้า แยกตาม SKU"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.gbOutput.ResumeLayout(False)
        Me.gbOutput.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents cboStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cboEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblWithdrawDate As System.Windows.Forms.Label
    Friend WithEvents chkSku As System.Windows.Forms.CheckBox
    Friend WithEvents txtEndSKU As System.Windows.Forms.TextBox
    Friend WithEvents lblToSKU As System.Windows.Forms.Label
    Friend WithEvents txtStartSKU As System.Windows.Forms.TextBox
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents rVol As System.Windows.Forms.RadioButton
    Friend WithEvents rWeight As System.Windows.Forms.RadioButton
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
End Class
