<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportAudit_Log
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
        Me.chkLog_Type = New System.Windows.Forms.CheckBox
        Me.cboLog_Type = New System.Windows.Forms.ComboBox
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.chkUser = New System.Windows.Forms.CheckBox
        Me.cboUser = New System.Windows.Forms.ComboBox
        Me.gbCriteria.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(199, 169)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(64, 169)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 38)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "แสดงผล"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkUser)
        Me.gbCriteria.Controls.Add(Me.cboUser)
        Me.gbCriteria.Controls.Add(Me.chkLog_Type)
        Me.gbCriteria.Controls.Add(Me.cboLog_Type)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.dtpEndDate)
        Me.gbCriteria.Controls.Add(Me.dtpStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 8)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(362, 108)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkLog_Type
        '
        Me.chkLog_Type.AutoSize = True
        Me.chkLog_Type.Location = New System.Drawing.Point(27, 50)
        Me.chkLog_Type.Name = "chkLog_Type"
        Me.chkLog_Type.Size = New System.Drawing.Size(63, 17)
        Me.chkLog_Type.TabIndex = 4
        Me.chkLog_Type.Text = "ประเภท"
        Me.chkLog_Type.UseVisualStyleBackColor = True
        '
        'cboLog_Type
        '
        Me.cboLog_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLog_Type.FormattingEnabled = True
        Me.cboLog_Type.Location = New System.Drawing.Point(96, 48)
        Me.cboLog_Type.Name = "cboLog_Type"
        Me.cboLog_Type.Size = New System.Drawing.Size(253, 21)
        Me.cboLog_Type.TabIndex = 1
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(35, 28)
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
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(249, 24)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate.TabIndex = 0
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CustomFormat = "dd/MM/yyy"
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(96, 24)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpStartDate.TabIndex = 1
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(12, 122)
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
        'chkUser
        '
        Me.chkUser.AutoSize = True
        Me.chkUser.Location = New System.Drawing.Point(27, 77)
        Me.chkUser.Name = "chkUser"
        Me.chkUser.Size = New System.Drawing.Size(64, 17)
        Me.chkUser.TabIndex = 6
        Me.chkUser.Text = "ผู้ใช้งาน"
        Me.chkUser.UseVisualStyleBackColor = True
        '
        'cboUser
        '
        Me.cboUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUser.Enabled = False
        Me.cboUser.FormattingEnabled = True
        Me.cboUser.Location = New System.Drawing.Point(96, 75)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(253, 21)
        Me.cboUser.TabIndex = 5
        '
        'frmReportAudit_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 224)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportAudit_Log"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงาน Audit Log"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkLog_Type As System.Windows.Forms.CheckBox
    Friend WithEvents cboLog_Type As System.Windows.Forms.ComboBox
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
    Friend WithEvents chkUser As System.Windows.Forms.CheckBox
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
End Class
