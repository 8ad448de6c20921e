<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransaction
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
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.txtSearchKey1 = New System.Windows.Forms.TextBox
        Me.chbSearchBy1 = New System.Windows.Forms.CheckBox
        Me.cbSearchBy1 = New System.Windows.Forms.ComboBox
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.gbLanguage = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.rVol = New System.Windows.Forms.RadioButton
        Me.rWeight = New System.Windows.Forms.RadioButton
        Me.gbCriteria.SuspendLayout()
        Me.gbLanguage.SuspendLayout()
        Me.gbOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(124, 43)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(261, 21)
        Me.cbCustomer.TabIndex = 5
        '
        'txtSearchKey1
        '
        Me.txtSearchKey1.Enabled = False
        Me.txtSearchKey1.Location = New System.Drawing.Point(230, 68)
        Me.txtSearchKey1.Name = "txtSearchKey1"
        Me.txtSearchKey1.Size = New System.Drawing.Size(155, 20)
        Me.txtSearchKey1.TabIndex = 8
        '
        'chbSearchBy1
        '
        Me.chbSearchBy1.AutoSize = True
        Me.chbSearchBy1.Location = New System.Drawing.Point(28, 70)
        Me.chbSearchBy1.Name = "chbSearchBy1"
        Me.chbSearchBy1.Size = New System.Drawing.Size(82, 17)
        Me.chbSearchBy1.TabIndex = 6
        Me.chbSearchBy1.Text = "เงื่อนไขอื่นๆ"
        Me.chbSearchBy1.UseVisualStyleBackColor = True
        '
        'cbSearchBy1
        '
        Me.cbSearchBy1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSearchBy1.Enabled = False
        Me.cbSearchBy1.FormattingEnabled = True
        Me.cbSearchBy1.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)", "Lot / Batch"})
        Me.cbSearchBy1.Location = New System.Drawing.Point(124, 67)
        Me.cbSearchBy1.Name = "cbSearchBy1"
        Me.cbSearchBy1.Size = New System.Drawing.Size(100, 21)
        Me.cbSearchBy1.TabIndex = 7
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chbSearchBy1)
        Me.gbCriteria.Controls.Add(Me.lblCustomer)
        Me.gbCriteria.Controls.Add(Me.txtSearchKey1)
        Me.gbCriteria.Controls.Add(Me.cbCustomer)
        Me.gbCriteria.Controls.Add(Me.cbSearchBy1)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(401, 103)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Location = New System.Drawing.Point(44, 46)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(32, 13)
        Me.lblCustomer.TabIndex = 4
        Me.lblCustomer.Text = "ลูกค้า"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(239, 23)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(44, 23)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(285, 19)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(124, 19)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'gbLanguage
        '
        Me.gbLanguage.Controls.Add(Me.rEng)
        Me.gbLanguage.Controls.Add(Me.rthai)
        Me.gbLanguage.Location = New System.Drawing.Point(10, 170)
        Me.gbLanguage.Name = "gbLanguage"
        Me.gbLanguage.Size = New System.Drawing.Size(401, 43)
        Me.gbLanguage.TabIndex = 2
        Me.gbLanguage.TabStop = False
        Me.gbLanguage.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(230, 19)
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
        Me.rthai.Location = New System.Drawing.Point(124, 19)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(215, 219)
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
        Me.OK.Location = New System.Drawing.Point(107, 219)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 3
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbOutput
        '
        Me.gbOutput.Controls.Add(Me.rVol)
        Me.gbOutput.Controls.Add(Me.rWeight)
        Me.gbOutput.Location = New System.Drawing.Point(10, 121)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(401, 43)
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
        'frmTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 266)
        Me.Controls.Add(Me.gbOutput)
        Me.Controls.Add(Me.gbLanguage)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransaction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "รายงานการเคลื่อนไหวของสินค้า"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbLanguage.ResumeLayout(False)
        Me.gbLanguage.PerformLayout()
        Me.gbOutput.ResumeLayout(False)
        Me.gbOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents chbSearchBy1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSearchKey1 As System.Windows.Forms.TextBox
    Friend WithEvents cbSearchBy1 As System.Windows.Forms.ComboBox
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
    Friend WithEvents rVol As System.Windows.Forms.RadioButton
    Friend WithEvents rWeight As System.Windows.Forms.RadioButton
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
End Class
