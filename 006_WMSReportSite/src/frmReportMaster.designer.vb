<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportMaster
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
        Me.cbRptMaster = New System.Windows.Forms.ComboBox
        Me.lblReportType = New System.Windows.Forms.Label
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbCustomer = New System.Windows.Forms.GroupBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.gbReports = New System.Windows.Forms.GroupBox
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbCustomer.SuspendLayout()
        Me.gbReports.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbRptMaster
        '
        Me.cbRptMaster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRptMaster.FormattingEnabled = True
        Me.cbRptMaster.Items.AddRange(New Object() {"รายงานแสดงข้อมูลทะเบียน ( ผู้รับสินค้า )", "รายงานแสดงข้อมูลทะเบียน ( ลูกค้า )", "รายงานแสดงข้อมูลทะเบียน ( ผู้จำหน่าย )", "รายงานทะเบียน SKU", "รายงานแสดงข้อมูลรถ"})
        Me.cbRptMaster.Location = New System.Drawing.Point(92, 19)
        Me.cbRptMaster.Name = "cbRptMaster"
        Me.cbRptMaster.Size = New System.Drawing.Size(194, 21)
        Me.cbRptMaster.TabIndex = 1
        '
        'lblReportType
        '
        Me.lblReportType.Location = New System.Drawing.Point(29, 22)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(57, 15)
        Me.lblReportType.TabIndex = 0
        Me.lblReportType.Text = "รายงาน"
        Me.lblReportType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(170, 206)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(64, 206)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 2
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbCustomer
        '
        Me.gbCustomer.Controls.Add(Me.chkCustomer)
        Me.gbCustomer.Controls.Add(Me.cbCustomer)
        Me.gbCustomer.Location = New System.Drawing.Point(12, 67)
        Me.gbCustomer.Name = "gbCustomer"
        Me.gbCustomer.Size = New System.Drawing.Size(311, 57)
        Me.gbCustomer.TabIndex = 1
        Me.gbCustomer.TabStop = False
        Me.gbCustomer.Text = "กรองลูกค้า"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(11, 21)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(75, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "เลือกลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(90, 19)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(196, 21)
        Me.cbCustomer.TabIndex = 1
        '
        'gbReports
        '
        Me.gbReports.Controls.Add(Me.lblReportType)
        Me.gbReports.Controls.Add(Me.cbRptMaster)
        Me.gbReports.Location = New System.Drawing.Point(12, 12)
        Me.gbReports.Name = "gbReports"
        Me.gbReports.Size = New System.Drawing.Size(311, 51)
        Me.gbReports.TabIndex = 0
        Me.gbReports.TabStop = False
        Me.gbReports.Text = "ประเภทรายงาน"
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(12, 130)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(311, 70)
        Me.gbSortBy.TabIndex = 4
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(90, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(12, 20)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"รหัส", "ชื่อรายการ (ไทย)"})
        Me.cbSortBy.Location = New System.Drawing.Point(92, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(145, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'frmReportMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 249)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.gbReports)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCustomer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "รายงานข้อมูลทะเบียน"
        Me.gbCustomer.ResumeLayout(False)
        Me.gbCustomer.PerformLayout()
        Me.gbReports.ResumeLayout(False)
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbRptMaster As System.Windows.Forms.ComboBox
    Friend WithEvents lblReportType As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents gbReports As System.Windows.Forms.GroupBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
End Class
