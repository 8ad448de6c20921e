<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthlyInOut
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
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbShowReport = New System.Windows.Forms.GroupBox
        Me.rdbQTY = New System.Windows.Forms.RadioButton
        Me.rdbVol = New System.Windows.Forms.RadioButton
        Me.rdbWeight = New System.Windows.Forms.RadioButton
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.DateMonth = New System.Windows.Forms.DateTimePicker
        Me.lblMonth = New System.Windows.Forms.Label
        Me.DateYear = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkSKU = New System.Windows.Forms.CheckBox
        Me.cbSKU = New System.Windows.Forms.ComboBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.gbShowReport.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(156, 163)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 20
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(50, 163)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 19
        Me.OK.Text = "ยืนยัน   "
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbShowReport
        '
        Me.gbShowReport.Controls.Add(Me.rdbQTY)
        Me.gbShowReport.Controls.Add(Me.rdbVol)
        Me.gbShowReport.Controls.Add(Me.rdbWeight)
        Me.gbShowReport.Location = New System.Drawing.Point(8, 114)
        Me.gbShowReport.Name = "gbShowReport"
        Me.gbShowReport.Size = New System.Drawing.Size(339, 43)
        Me.gbShowReport.TabIndex = 18
        Me.gbShowReport.TabStop = False
        Me.gbShowReport.Text = "การแสดงผลรายงาน"
        '
        'rdbQTY
        '
        Me.rdbQTY.AutoSize = True
        Me.rdbQTY.Checked = True
        Me.rdbQTY.Location = New System.Drawing.Point(16, 20)
        Me.rdbQTY.Name = "rdbQTY"
        Me.rdbQTY.Size = New System.Drawing.Size(84, 17)
        Me.rdbQTY.TabIndex = 8
        Me.rdbQTY.TabStop = True
        Me.rdbQTY.Text = "แสดงจำนวน"
        Me.rdbQTY.UseVisualStyleBackColor = True
        '
        'rdbVol
        '
        Me.rdbVol.AutoSize = True
        Me.rdbVol.Location = New System.Drawing.Point(225, 19)
        Me.rdbVol.Name = "rdbVol"
        Me.rdbVol.Size = New System.Drawing.Size(89, 17)
        Me.rdbVol.TabIndex = 8
        Me.rdbVol.Text = "แสดงปริมาตร"
        Me.rdbVol.UseVisualStyleBackColor = True
        '
        'rdbWeight
        '
        Me.rdbWeight.AutoSize = True
        Me.rdbWeight.Location = New System.Drawing.Point(118, 20)
        Me.rdbWeight.Name = "rdbWeight"
        Me.rdbWeight.Size = New System.Drawing.Size(86, 17)
        Me.rdbWeight.TabIndex = 7
        Me.rdbWeight.Text = "แสดงน้ำหนัก"
        Me.rdbWeight.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.DateMonth)
        Me.gbCriteria.Controls.Add(Me.lblMonth)
        Me.gbCriteria.Controls.Add(Me.DateYear)
        Me.gbCriteria.Controls.Add(Me.Label2)
        Me.gbCriteria.Controls.Add(Me.chkSKU)
        Me.gbCriteria.Controls.Add(Me.cbSKU)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Location = New System.Drawing.Point(8, 3)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(339, 105)
        Me.gbCriteria.TabIndex = 17
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'DateMonth
        '
        Me.DateMonth.CustomFormat = "MMM"
        Me.DateMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateMonth.Location = New System.Drawing.Point(100, 19)
        Me.DateMonth.Name = "DateMonth"
        Me.DateMonth.Size = New System.Drawing.Size(84, 20)
        Me.DateMonth.TabIndex = 177
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Location = New System.Drawing.Point(58, 23)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(33, 13)
        Me.lblMonth.TabIndex = 175
        Me.lblMonth.Text = "เดือน"
        '
        'DateYear
        '
        Me.DateYear.CustomFormat = "yyyy"
        Me.DateYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateYear.Location = New System.Drawing.Point(209, 19)
        Me.DateYear.Name = "DateYear"
        Me.DateYear.Size = New System.Drawing.Size(78, 20)
        Me.DateYear.TabIndex = 176
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(189, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "ปี"
        '
        'chkSKU
        '
        Me.chkSKU.AutoSize = True
        Me.chkSKU.Location = New System.Drawing.Point(43, 74)
        Me.chkSKU.Name = "chkSKU"
        Me.chkSKU.Size = New System.Drawing.Size(48, 17)
        Me.chkSKU.TabIndex = 8
        Me.chkSKU.Text = "SKU"
        Me.chkSKU.UseVisualStyleBackColor = True
        '
        'cbSKU
        '
        Me.cbSKU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSKU.FormattingEnabled = True
        Me.cbSKU.Location = New System.Drawing.Point(100, 72)
        Me.cbSKU.Name = "cbSKU"
        Me.cbSKU.Size = New System.Drawing.Size(187, 21)
        Me.cbSKU.TabIndex = 9
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(43, 47)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(100, 45)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(187, 21)
        Me.cboCustomer.TabIndex = 5
        '
        'frmMonthlyInOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(357, 210)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbShowReport)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMonthlyInOut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าเข้า-ออกประจำเดือน "
        Me.gbShowReport.ResumeLayout(False)
        Me.gbShowReport.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbShowReport As System.Windows.Forms.GroupBox
    Friend WithEvents rdbQTY As System.Windows.Forms.RadioButton
    Friend WithEvents rdbVol As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeight As System.Windows.Forms.RadioButton
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents DateYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSKU As System.Windows.Forms.CheckBox
    Friend WithEvents cbSKU As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents DateMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMonth As System.Windows.Forms.Label

End Class
