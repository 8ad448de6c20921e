<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentSummary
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
        Me.chkDocumentType = New System.Windows.Forms.CheckBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblToDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkDocumentType)
        Me.gbCriteria.Controls.Add(Me.cboDocumentType)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(8, 4)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(380, 102)
        Me.gbCriteria.TabIndex = 2
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkDocumentType
        '
        Me.chkDocumentType.AutoSize = True
        Me.chkDocumentType.Location = New System.Drawing.Point(20, 74)
        Me.chkDocumentType.Name = "chkDocumentType"
        Me.chkDocumentType.Size = New System.Drawing.Size(110, 17)
        Me.chkDocumentType.TabIndex = 8
        Me.chkDocumentType.Text = "ประเภทใบแจ้งหนี้"
        Me.chkDocumentType.UseVisualStyleBackColor = True
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(130, 73)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(237, 21)
        Me.cboDocumentType.TabIndex = 9
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(20, 49)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 5
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(224, 25)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(37, 25)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(130, 47)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(237, 21)
        Me.cboCustomer.TabIndex = 4
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(270, 21)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(97, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(130, 21)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(90, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(8, 108)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(380, 70)
        Me.gbSortBy.TabIndex = 3
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(130, 44)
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
        Me.cbSortBy.Items.AddRange(New Object() {"Payment No.", "Invoice No.", "วันที่ชำระเงิน", "วันที่ใบแจ้งหนี้"})
        Me.cbSortBy.Location = New System.Drawing.Point(130, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'Cancel
        '
        Me.Cancel.Image = Global.WMS_Report_Site.My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(199, 183)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.WMS_Report_Site.My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(85, 183)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 4
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'frmPaymentSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 228)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.gbCriteria)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPaymentSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการชำระหนี้"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkDocumentType As System.Windows.Forms.CheckBox
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
