<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepositReport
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
        Me.lblRoom = New System.Windows.Forms.Label
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.cbStatus = New System.Windows.Forms.ComboBox
        Me.chkLocationType = New System.Windows.Forms.CheckBox
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.cbLocationType = New System.Windows.Forms.ComboBox
        Me.cbZone = New System.Windows.Forms.ComboBox
        Me.chkStore = New System.Windows.Forms.CheckBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cbStore = New System.Windows.Forms.ComboBox
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.lblRoom)
        Me.gbCriteria.Controls.Add(Me.chkStatus)
        Me.gbCriteria.Controls.Add(Me.cbStatus)
        Me.gbCriteria.Controls.Add(Me.chkLocationType)
        Me.gbCriteria.Controls.Add(Me.chkZone)
        Me.gbCriteria.Controls.Add(Me.cbLocationType)
        Me.gbCriteria.Controls.Add(Me.cbZone)
        Me.gbCriteria.Controls.Add(Me.chkStore)
        Me.gbCriteria.Controls.Add(Me.cbRoom)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.cbCustomer)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cbStore)
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(380, 179)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(249, 75)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblRoom.TabIndex = 8
        Me.lblRoom.Text = "ห้อง"
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(16, 152)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(57, 17)
        Me.chkStatus.TabIndex = 14
        Me.chkStatus.Text = "สถานะ"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'cbStatus
        '
        Me.cbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatus.FormattingEnabled = True
        Me.cbStatus.Location = New System.Drawing.Point(118, 150)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.Size = New System.Drawing.Size(146, 21)
        Me.cbStatus.TabIndex = 15
        '
        'chkLocationType
        '
        Me.chkLocationType.AutoSize = True
        Me.chkLocationType.Location = New System.Drawing.Point(16, 126)
        Me.chkLocationType.Name = "chkLocationType"
        Me.chkLocationType.Size = New System.Drawing.Size(102, 17)
        Me.chkLocationType.TabIndex = 12
        Me.chkLocationType.Text = "ประเภทที่จัดเก็บ"
        Me.chkLocationType.UseVisualStyleBackColor = True
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(16, 100)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(80, 17)
        Me.chkZone.TabIndex = 10
        Me.chkZone.Text = "โซน (Zone)"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'cbLocationType
        '
        Me.cbLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLocationType.FormattingEnabled = True
        Me.cbLocationType.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbLocationType.Location = New System.Drawing.Point(118, 124)
        Me.cbLocationType.Name = "cbLocationType"
        Me.cbLocationType.Size = New System.Drawing.Size(146, 21)
        Me.cbLocationType.TabIndex = 13
        '
        'cbZone
        '
        Me.cbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZone.FormattingEnabled = True
        Me.cbZone.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbZone.Location = New System.Drawing.Point(118, 98)
        Me.cbZone.Name = "cbZone"
        Me.cbZone.Size = New System.Drawing.Size(146, 21)
        Me.cbZone.TabIndex = 11
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(16, 74)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(44, 17)
        Me.chkStore.TabIndex = 6
        Me.chkStore.Text = "คลัง"
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbRoom.Location = New System.Drawing.Point(280, 70)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(85, 21)
        Me.cbRoom.TabIndex = 9
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(224, 23)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(118, 45)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(247, 21)
        Me.cbCustomer.TabIndex = 5
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(35, 23)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(16, 47)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbStore.Location = New System.Drawing.Point(118, 71)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(100, 21)
        Me.cbStore.TabIndex = 7
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(265, 20)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(118, 20)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(203, 271)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(88, 271)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 2
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(10, 195)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(380, 70)
        Me.gbSortBy.TabIndex = 1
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
        Me.cbSortBy.Items.AddRange(New Object() {"เลขที่ใบรับสินค้า", "วันที่รับสินค้า", "หมายเลข TAG", "ตำแหน่งจัดเก็บ"})
        Me.cbSortBy.Location = New System.Drawing.Point(120, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'frmDepositReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 318)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDepositReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการจัดเก็บสินค้า"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents chkZone As System.Windows.Forms.CheckBox
    Friend WithEvents cbZone As System.Windows.Forms.ComboBox
    Friend WithEvents chkStore As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocationType As System.Windows.Forms.CheckBox
    Friend WithEvents cbLocationType As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox

End Class
