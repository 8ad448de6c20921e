<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransferSummary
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
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.chkDocumentType = New System.Windows.Forms.CheckBox
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.chkToItemStatus = New System.Windows.Forms.CheckBox
        Me.chbSearchBy1 = New System.Windows.Forms.CheckBox
        Me.cboToItemStatus = New System.Windows.Forms.ComboBox
        Me.chkFromItemStatus = New System.Windows.Forms.CheckBox
        Me.lblToRoom = New System.Windows.Forms.Label
        Me.cboFromItemStatus = New System.Windows.Forms.ComboBox
        Me.txtSearchKey1 = New System.Windows.Forms.TextBox
        Me.lblFromRoom = New System.Windows.Forms.Label
        Me.cboSearchBy1 = New System.Windows.Forms.ComboBox
        Me.cboToRoom = New System.Windows.Forms.ComboBox
        Me.txtToLocation = New System.Windows.Forms.TextBox
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cboFromRoom = New System.Windows.Forms.ComboBox
        Me.chkToStore = New System.Windows.Forms.CheckBox
        Me.lblToLocation = New System.Windows.Forms.Label
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.lblFromLocation = New System.Windows.Forms.Label
        Me.cboToStore = New System.Windows.Forms.ComboBox
        Me.txtFromLocation = New System.Windows.Forms.TextBox
        Me.chkFromStore = New System.Windows.Forms.CheckBox
        Me.cboFromStore = New System.Windows.Forms.ComboBox
        Me.chkFromLocation = New System.Windows.Forms.CheckBox
        Me.chkToLocation = New System.Windows.Forms.CheckBox
        Me.gbSortBy.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(296, 20)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(140, 20)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(140, 176)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(127, 21)
        Me.cboStatus.TabIndex = 23
        '
        'Cancel
        '
        Me.Cancel.Image = Global.WMS_Report_Site.My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(286, 353)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.WMS_Report_Site.My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(177, 353)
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
        Me.gbSortBy.Location = New System.Drawing.Point(12, 277)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(555, 70)
        Me.gbSortBy.TabIndex = 1
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(138, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(32, 20)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"เลขที่ใบโอนสินค้า", "วันที่โอนสินค้า"})
        Me.cbSortBy.Location = New System.Drawing.Point(138, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkToLocation)
        Me.gbCriteria.Controls.Add(Me.chkFromLocation)
        Me.gbCriteria.Controls.Add(Me.cboDocumentType)
        Me.gbCriteria.Controls.Add(Me.chkDocumentType)
        Me.gbCriteria.Controls.Add(Me.chkStatus)
        Me.gbCriteria.Controls.Add(Me.chkToItemStatus)
        Me.gbCriteria.Controls.Add(Me.chbSearchBy1)
        Me.gbCriteria.Controls.Add(Me.cboToItemStatus)
        Me.gbCriteria.Controls.Add(Me.chkFromItemStatus)
        Me.gbCriteria.Controls.Add(Me.cboStatus)
        Me.gbCriteria.Controls.Add(Me.lblToRoom)
        Me.gbCriteria.Controls.Add(Me.cboFromItemStatus)
        Me.gbCriteria.Controls.Add(Me.txtSearchKey1)
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.lblFromRoom)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Controls.Add(Me.cboSearchBy1)
        Me.gbCriteria.Controls.Add(Me.cboToRoom)
        Me.gbCriteria.Controls.Add(Me.txtToLocation)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.cboFromRoom)
        Me.gbCriteria.Controls.Add(Me.chkToStore)
        Me.gbCriteria.Controls.Add(Me.lblToLocation)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.cbCustomer)
        Me.gbCriteria.Controls.Add(Me.lblFromLocation)
        Me.gbCriteria.Controls.Add(Me.cboToStore)
        Me.gbCriteria.Controls.Add(Me.txtFromLocation)
        Me.gbCriteria.Controls.Add(Me.chkFromStore)
        Me.gbCriteria.Controls.Add(Me.cboFromStore)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(557, 261)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(140, 202)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(127, 21)
        Me.cboDocumentType.TabIndex = 25
        '
        'chkDocumentType
        '
        Me.chkDocumentType.AutoSize = True
        Me.chkDocumentType.Location = New System.Drawing.Point(14, 203)
        Me.chkDocumentType.Name = "chkDocumentType"
        Me.chkDocumentType.Size = New System.Drawing.Size(100, 17)
        Me.chkDocumentType.TabIndex = 24
        Me.chkDocumentType.Text = "ประเภทการโอน"
        Me.chkDocumentType.UseVisualStyleBackColor = True
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(14, 178)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(94, 17)
        Me.chkStatus.TabIndex = 22
        Me.chkStatus.Text = "สถานะการโอน"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'chkToItemStatus
        '
        Me.chkToItemStatus.AutoSize = True
        Me.chkToItemStatus.Location = New System.Drawing.Point(295, 73)
        Me.chkToItemStatus.Name = "chkToItemStatus"
        Me.chkToItemStatus.Size = New System.Drawing.Size(125, 17)
        Me.chkToItemStatus.TabIndex = 8
        Me.chkToItemStatus.Text = "สถานะสินค้าปลายทาง"
        Me.chkToItemStatus.UseVisualStyleBackColor = True
        '
        'chbSearchBy1
        '
        Me.chbSearchBy1.AutoSize = True
        Me.chbSearchBy1.Location = New System.Drawing.Point(14, 229)
        Me.chbSearchBy1.Name = "chbSearchBy1"
        Me.chbSearchBy1.Size = New System.Drawing.Size(82, 17)
        Me.chbSearchBy1.TabIndex = 26
        Me.chbSearchBy1.Text = "เงื่อนไขอื่นๆ"
        Me.chbSearchBy1.UseVisualStyleBackColor = True
        '
        'cboToItemStatus
        '
        Me.cboToItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToItemStatus.FormattingEnabled = True
        Me.cboToItemStatus.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToItemStatus.Location = New System.Drawing.Point(422, 71)
        Me.cboToItemStatus.Name = "cboToItemStatus"
        Me.cboToItemStatus.Size = New System.Drawing.Size(127, 21)
        Me.cboToItemStatus.TabIndex = 9
        '
        'chkFromItemStatus
        '
        Me.chkFromItemStatus.AutoSize = True
        Me.chkFromItemStatus.Location = New System.Drawing.Point(14, 73)
        Me.chkFromItemStatus.Name = "chkFromItemStatus"
        Me.chkFromItemStatus.Size = New System.Drawing.Size(115, 17)
        Me.chkFromItemStatus.TabIndex = 6
        Me.chkFromItemStatus.Text = "สถานะสินค้าต้นทาง"
        Me.chkFromItemStatus.UseVisualStyleBackColor = True
        '
        'lblToRoom
        '
        Me.lblToRoom.AutoSize = True
        Me.lblToRoom.Location = New System.Drawing.Point(276, 127)
        Me.lblToRoom.Name = "lblToRoom"
        Me.lblToRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblToRoom.TabIndex = 16
        Me.lblToRoom.Text = "ห้อง"
        '
        'cboFromItemStatus
        '
        Me.cboFromItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromItemStatus.FormattingEnabled = True
        Me.cboFromItemStatus.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromItemStatus.Location = New System.Drawing.Point(140, 71)
        Me.cboFromItemStatus.Name = "cboFromItemStatus"
        Me.cboFromItemStatus.Size = New System.Drawing.Size(127, 21)
        Me.cboFromItemStatus.TabIndex = 7
        '
        'txtSearchKey1
        '
        Me.txtSearchKey1.Enabled = False
        Me.txtSearchKey1.Location = New System.Drawing.Point(273, 228)
        Me.txtSearchKey1.Name = "txtSearchKey1"
        Me.txtSearchKey1.Size = New System.Drawing.Size(147, 20)
        Me.txtSearchKey1.TabIndex = 28
        '
        'lblFromRoom
        '
        Me.lblFromRoom.AutoSize = True
        Me.lblFromRoom.Location = New System.Drawing.Point(276, 100)
        Me.lblFromRoom.Name = "lblFromRoom"
        Me.lblFromRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblFromRoom.TabIndex = 12
        Me.lblFromRoom.Text = "ห้อง"
        '
        'cboSearchBy1
        '
        Me.cboSearchBy1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchBy1.Enabled = False
        Me.cboSearchBy1.FormattingEnabled = True
        Me.cboSearchBy1.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)", "Lot / Batch", "เอกสารอ้างอิง 1", "เอกสารอ้างอิง 2"})
        Me.cboSearchBy1.Location = New System.Drawing.Point(140, 228)
        Me.cboSearchBy1.Name = "cboSearchBy1"
        Me.cboSearchBy1.Size = New System.Drawing.Size(127, 21)
        Me.cboSearchBy1.TabIndex = 27
        '
        'cboToRoom
        '
        Me.cboToRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToRoom.FormattingEnabled = True
        Me.cboToRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToRoom.Location = New System.Drawing.Point(305, 123)
        Me.cboToRoom.Name = "cboToRoom"
        Me.cboToRoom.Size = New System.Drawing.Size(100, 21)
        Me.cboToRoom.TabIndex = 17
        '
        'txtToLocation
        '
        Me.txtToLocation.Location = New System.Drawing.Point(422, 150)
        Me.txtToLocation.Name = "txtToLocation"
        Me.txtToLocation.Size = New System.Drawing.Size(127, 20)
        Me.txtToLocation.TabIndex = 21
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(249, 23)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'cboFromRoom
        '
        Me.cboFromRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromRoom.FormattingEnabled = True
        Me.cboFromRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromRoom.Location = New System.Drawing.Point(305, 96)
        Me.cboFromRoom.Name = "cboFromRoom"
        Me.cboFromRoom.Size = New System.Drawing.Size(100, 21)
        Me.cboFromRoom.TabIndex = 13
        '
        'chkToStore
        '
        Me.chkToStore.AutoSize = True
        Me.chkToStore.Location = New System.Drawing.Point(14, 124)
        Me.chkToStore.Name = "chkToStore"
        Me.chkToStore.Size = New System.Drawing.Size(86, 17)
        Me.chkToStore.TabIndex = 14
        Me.chkToStore.Text = "คลังปลายทาง"
        Me.chkToStore.UseVisualStyleBackColor = True
        '
        'lblToLocation
        '
        Me.lblToLocation.AutoSize = True
        Me.lblToLocation.Location = New System.Drawing.Point(316, 152)
        Me.lblToLocation.Name = "lblToLocation"
        Me.lblToLocation.Size = New System.Drawing.Size(89, 13)
        Me.lblToLocation.TabIndex = 20
        Me.lblToLocation.Text = "ตำแหน่งปลายทาง"
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(14, 47)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(75, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "เลือกลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(40, 23)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(140, 45)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(256, 21)
        Me.cbCustomer.TabIndex = 5
        '
        'lblFromLocation
        '
        Me.lblFromLocation.AutoSize = True
        Me.lblFromLocation.Location = New System.Drawing.Point(31, 153)
        Me.lblFromLocation.Name = "lblFromLocation"
        Me.lblFromLocation.Size = New System.Drawing.Size(79, 13)
        Me.lblFromLocation.TabIndex = 18
        Me.lblFromLocation.Text = "ตำแหน่งต้นทาง"
        '
        'cboToStore
        '
        Me.cboToStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToStore.FormattingEnabled = True
        Me.cboToStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToStore.Location = New System.Drawing.Point(140, 123)
        Me.cboToStore.Name = "cboToStore"
        Me.cboToStore.Size = New System.Drawing.Size(127, 21)
        Me.cboToStore.TabIndex = 15
        '
        'txtFromLocation
        '
        Me.txtFromLocation.Location = New System.Drawing.Point(140, 150)
        Me.txtFromLocation.Name = "txtFromLocation"
        Me.txtFromLocation.Size = New System.Drawing.Size(127, 20)
        Me.txtFromLocation.TabIndex = 19
        '
        'chkFromStore
        '
        Me.chkFromStore.AutoSize = True
        Me.chkFromStore.Location = New System.Drawing.Point(14, 98)
        Me.chkFromStore.Name = "chkFromStore"
        Me.chkFromStore.Size = New System.Drawing.Size(76, 17)
        Me.chkFromStore.TabIndex = 10
        Me.chkFromStore.Text = "คลังต้นทาง"
        Me.chkFromStore.UseVisualStyleBackColor = True
        '
        'cboFromStore
        '
        Me.cboFromStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromStore.FormattingEnabled = True
        Me.cboFromStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromStore.Location = New System.Drawing.Point(140, 97)
        Me.cboFromStore.Name = "cboFromStore"
        Me.cboFromStore.Size = New System.Drawing.Size(127, 21)
        Me.cboFromStore.TabIndex = 11
        '
        'chkFromLocation
        '
        Me.chkFromLocation.AutoSize = True
        Me.chkFromLocation.Location = New System.Drawing.Point(14, 153)
        Me.chkFromLocation.Name = "chkFromLocation"
        Me.chkFromLocation.Size = New System.Drawing.Size(15, 14)
        Me.chkFromLocation.TabIndex = 29
        Me.chkFromLocation.UseVisualStyleBackColor = True
        '
        'chkToLocation
        '
        Me.chkToLocation.AutoSize = True
        Me.chkToLocation.Location = New System.Drawing.Point(295, 151)
        Me.chkToLocation.Name = "chkToLocation"
        Me.chkToLocation.Size = New System.Drawing.Size(15, 14)
        Me.chkToLocation.TabIndex = 30
        Me.chkToLocation.UseVisualStyleBackColor = True
        '
        'frmTransferSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 399)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransferSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการโอนสินค้า"
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chbSearchBy1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblToRoom As System.Windows.Forms.Label
    Friend WithEvents txtSearchKey1 As System.Windows.Forms.TextBox
    Friend WithEvents lblFromRoom As System.Windows.Forms.Label
    Friend WithEvents cboSearchBy1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboToRoom As System.Windows.Forms.ComboBox
    Friend WithEvents txtToLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents cboFromRoom As System.Windows.Forms.ComboBox
    Friend WithEvents chkToStore As System.Windows.Forms.CheckBox
    Friend WithEvents lblToLocation As System.Windows.Forms.Label
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents lblFromLocation As System.Windows.Forms.Label
    Friend WithEvents cboToStore As System.Windows.Forms.ComboBox
    Friend WithEvents txtFromLocation As System.Windows.Forms.TextBox
    Friend WithEvents chkFromStore As System.Windows.Forms.CheckBox
    Friend WithEvents cboFromStore As System.Windows.Forms.ComboBox
    Friend WithEvents chkToItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboToItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents chkFromItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboFromItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents chkDocumentType As System.Windows.Forms.CheckBox
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkToLocation As System.Windows.Forms.CheckBox
    Friend WithEvents chkFromLocation As System.Windows.Forms.CheckBox
End Class
