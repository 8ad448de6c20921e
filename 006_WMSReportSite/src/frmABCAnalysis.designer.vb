<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmABCAnalysis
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
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cboEndDate = New System.Windows.Forms.DateTimePicker
        Me.cboStartDate = New System.Windows.Forms.DateTimePicker
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.gbResult = New System.Windows.Forms.GroupBox
        Me.rdoPrice2 = New System.Windows.Forms.RadioButton
        Me.lblPriceOption = New System.Windows.Forms.Label
        Me.rdoPrice1 = New System.Windows.Forms.RadioButton
        Me.gbCriteria.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.gbResult.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(194, 198)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.เลือกรายการ___เลือก1
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(88, 198)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 38)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "แสดงผล"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.cboEndDate)
        Me.gbCriteria.Controls.Add(Me.cboStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 8)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(362, 80)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(24, 50)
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
        Me.cboCustomer.Location = New System.Drawing.Point(96, 48)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(253, 21)
        Me.cboCustomer.TabIndex = 1
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(21, 28)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(203, 28)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'cboEndDate
        '
        Me.cboEndDate.CustomFormat = "dd/MM/yyy"
        Me.cboEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboEndDate.Location = New System.Drawing.Point(249, 24)
        Me.cboEndDate.Name = "cboEndDate"
        Me.cboEndDate.Size = New System.Drawing.Size(100, 20)
        Me.cboEndDate.TabIndex = 0
        '
        'cboStartDate
        '
        Me.cboStartDate.CustomFormat = "dd/MM/yyy"
        Me.cboStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboStartDate.Location = New System.Drawing.Point(96, 24)
        Me.cboStartDate.Name = "cboStartDate"
        Me.cboStartDate.Size = New System.Drawing.Size(100, 20)
        Me.cboStartDate.TabIndex = 1
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(7, 151)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(362, 41)
        Me.gbSelectLang.TabIndex = 2
        Me.gbSelectLang.TabStop = False
        Me.gbSelectLang.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(204, 14)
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
        Me.rthai.Location = New System.Drawing.Point(100, 14)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'gbResult
        '
        Me.gbResult.Controls.Add(Me.rdoPrice2)
        Me.gbResult.Controls.Add(Me.lblPriceOption)
        Me.gbResult.Controls.Add(Me.rdoPrice1)
        Me.gbResult.Location = New System.Drawing.Point(7, 93)
        Me.gbResult.Name = "gbResult"
        Me.gbResult.Size = New System.Drawing.Size(362, 51)
        Me.gbResult.TabIndex = 1
        Me.gbResult.TabStop = False
        Me.gbResult.Text = "ข้อกำหนดการแสดงผล"
        '
        'rdoPrice2
        '
        Me.rdoPrice2.AutoSize = True
        Me.rdoPrice2.Location = New System.Drawing.Point(204, 23)
        Me.rdoPrice2.Name = "rdoPrice2"
        Me.rdoPrice2.Size = New System.Drawing.Size(63, 17)
        Me.rdoPrice2.TabIndex = 2
        Me.rdoPrice2.Text = "ราคาทุน"
        Me.rdoPrice2.UseVisualStyleBackColor = True
        '
        'lblPriceOption
        '
        Me.lblPriceOption.AutoSize = True
        Me.lblPriceOption.Location = New System.Drawing.Point(30, 25)
        Me.lblPriceOption.Name = "lblPriceOption"
        Me.lblPriceOption.Size = New System.Drawing.Size(64, 13)
        Me.lblPriceOption.TabIndex = 0
        Me.lblPriceOption.Text = "คิดมูลค่าจาก"
        '
        'rdoPrice1
        '
        Me.rdoPrice1.AutoSize = True
        Me.rdoPrice1.Checked = True
        Me.rdoPrice1.Location = New System.Drawing.Point(100, 23)
        Me.rdoPrice1.Name = "rdoPrice1"
        Me.rdoPrice1.Size = New System.Drawing.Size(66, 17)
        Me.rdoPrice1.TabIndex = 1
        Me.rdoPrice1.TabStop = True
        Me.rdoPrice1.Text = "ราคาขาย"
        Me.rdoPrice1.UseVisualStyleBackColor = True
        '
        'frmABCAnalysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 243)
        Me.Controls.Add(Me.gbResult)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmABCAnalysis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานวิเคราะห์กลุ่มสินค้า ABC (ตามมูลค่า)"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.gbResult.ResumeLayout(False)
        Me.gbResult.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents cboEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
    Friend WithEvents gbResult As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPrice2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblPriceOption As System.Windows.Forms.Label
    Friend WithEvents rdoPrice1 As System.Windows.Forms.RadioButton
End Class
