<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYearly_In_Out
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
        Me.gbCriteria = New System.Windows.Forms.GroupBox()
        Me.DateYear = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkSKU = New System.Windows.Forms.CheckBox()
        Me.cbSKU = New System.Windows.Forms.ComboBox()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.cboCustomer = New System.Windows.Forms.ComboBox()
        Me.gbShowReport = New System.Windows.Forms.GroupBox()
        Me.rdbQTY = New System.Windows.Forms.RadioButton()
        Me.rdbVol = New System.Windows.Forms.RadioButton()
        Me.rdbWeight = New System.Windows.Forms.RadioButton()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.gbCriteria.SuspendLayout()
        Me.gbShowReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.DateYear)
        Me.gbCriteria.Controls.Add(Me.Label2)
        Me.gbCriteria.Controls.Add(Me.chkSKU)
        Me.gbCriteria.Controls.Add(Me.cbSKU)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Location = New System.Drawing.Point(12, 1)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(339, 115)
        Me.gbCriteria.TabIndex = 2
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'DateYear
        '
        Me.DateYear.CustomFormat = "yyyy"
        Me.DateYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateYear.Location = New System.Drawing.Point(61, 19)
        Me.DateYear.Name = "DateYear"
        Me.DateYear.Size = New System.Drawing.Size(71, 20)
        Me.DateYear.TabIndex = 176
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "ปี"
        '
        'chkSKU
        '
        Me.chkSKU.AutoSize = True
        Me.chkSKU.Location = New System.Drawing.Point(4, 77)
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
        Me.cbSKU.Location = New System.Drawing.Point(61, 75)
        Me.cbSKU.Name = "cbSKU"
        Me.cbSKU.Size = New System.Drawing.Size(187, 21)
        Me.cbSKU.TabIndex = 9
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(4, 50)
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
        Me.cboCustomer.Location = New System.Drawing.Point(61, 48)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(187, 21)
        Me.cboCustomer.TabIndex = 5
        '
        'gbShowReport
        '
        Me.gbShowReport.Controls.Add(Me.rdbQTY)
        Me.gbShowReport.Controls.Add(Me.rdbVol)
        Me.gbShowReport.Controls.Add(Me.rdbWeight)
        Me.gbShowReport.Location = New System.Drawing.Point(12, 122)
        Me.gbShowReport.Name = "gbShowReport"
        Me.gbShowReport.Size = New System.Drawing.Size(339, 43)
        Me.gbShowReport.TabIndex = 6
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
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(179, 174)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 16
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(73, 174)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 15
        Me.OK.Text = "ยืนยัน   "
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'frmYearly_In_Out
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 219)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbShowReport)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYearly_In_Out"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าเข้า-ออกประจำปี"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbShowReport.ResumeLayout(False)
        Me.gbShowReport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents gbShowReport As System.Windows.Forms.GroupBox
    Friend WithEvents rdbQTY As System.Windows.Forms.RadioButton
    Friend WithEvents rdbVol As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeight As System.Windows.Forms.RadioButton
    Friend WithEvents chkSKU As System.Windows.Forms.CheckBox
    Friend WithEvents cbSKU As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents DateYear As System.Windows.Forms.DateTimePicker
End Class
