<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocationByZone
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
        Me.gbShowReport = New System.Windows.Forms.GroupBox
        Me.rdbVol = New System.Windows.Forms.RadioButton
        Me.rdbWeight = New System.Windows.Forms.RadioButton
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.cbZone = New System.Windows.Forms.ComboBox
        Me.gbShowReport.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbShowReport
        '
        Me.gbShowReport.Controls.Add(Me.rdbVol)
        Me.gbShowReport.Controls.Add(Me.rdbWeight)
        Me.gbShowReport.Location = New System.Drawing.Point(9, 76)
        Me.gbShowReport.Name = "gbShowReport"
        Me.gbShowReport.Size = New System.Drawing.Size(401, 43)
        Me.gbShowReport.TabIndex = 1
        Me.gbShowReport.TabStop = False
        Me.gbShowReport.Text = "การแสดงผลรายงาน"
        '
        'rdbVol
        '
        Me.rdbVol.AutoSize = True
        Me.rdbVol.Location = New System.Drawing.Point(230, 19)
        Me.rdbVol.Name = "rdbVol"
        Me.rdbVol.Size = New System.Drawing.Size(89, 17)
        Me.rdbVol.TabIndex = 1
        Me.rdbVol.Text = "แสดงปริมาตร"
        Me.rdbVol.UseVisualStyleBackColor = True
        '
        'rdbWeight
        '
        Me.rdbWeight.AutoSize = True
        Me.rdbWeight.Checked = True
        Me.rdbWeight.Location = New System.Drawing.Point(123, 18)
        Me.rdbWeight.Name = "rdbWeight"
        Me.rdbWeight.Size = New System.Drawing.Size(86, 17)
        Me.rdbWeight.TabIndex = 0
        Me.rdbWeight.TabStop = True
        Me.rdbWeight.Text = "แสดงน้ำหนัก"
        Me.rdbWeight.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(212, 125)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 36)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(106, 125)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 36)
        Me.OK.TabIndex = 2
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkZone)
        Me.gbCriteria.Controls.Add(Me.cbZone)
        Me.gbCriteria.Location = New System.Drawing.Point(9, 8)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(399, 62)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขการค้นหา"
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(47, 21)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(70, 17)
        Me.chkZone.TabIndex = 0
        Me.chkZone.Text = "เลือกโซน"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'cbZone
        '
        Me.cbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZone.FormattingEnabled = True
        Me.cbZone.Location = New System.Drawing.Point(117, 20)
        Me.cbZone.Name = "cbZone"
        Me.cbZone.Size = New System.Drawing.Size(202, 21)
        Me.cbZone.TabIndex = 1
        '
        'frmLocationByZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 167)
        Me.Controls.Add(Me.gbShowReport)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLocationByZone"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานการใช้งานพื้นที่ตามโซน"
        Me.gbShowReport.ResumeLayout(False)
        Me.gbShowReport.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbShowReport As System.Windows.Forms.GroupBox
    Friend WithEvents rdbVol As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeight As System.Windows.Forms.RadioButton
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkZone As System.Windows.Forms.CheckBox
    Friend WithEvents cbZone As System.Windows.Forms.ComboBox
End Class
