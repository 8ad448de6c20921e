<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovementSummary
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
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.gbCriteria = New System.Windows.Forms.GroupBox()
        Me.chbSearchBy1 = New System.Windows.Forms.CheckBox()
        Me.lblToRoom = New System.Windows.Forms.Label()
        Me.txtSearchKey1 = New System.Windows.Forms.TextBox()
        Me.lblFromRoom = New System.Windows.Forms.Label()
        Me.cbSearchBy1 = New System.Windows.Forms.ComboBox()
        Me.cboToRoom = New System.Windows.Forms.ComboBox()
        Me.txtToLocation = New System.Windows.Forms.TextBox()
        Me.cboFromRoom = New System.Windows.Forms.ComboBox()
        Me.chkToStore = New System.Windows.Forms.CheckBox()
        Me.lblToLocation = New System.Windows.Forms.Label()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.cbCustomer = New System.Windows.Forms.ComboBox()
        Me.lblFromLocation = New System.Windows.Forms.Label()
        Me.cboToStore = New System.Windows.Forms.ComboBox()
        Me.txtFromLocation = New System.Windows.Forms.TextBox()
        Me.chkFromStore = New System.Windows.Forms.CheckBox()
        Me.cboFromStore = New System.Windows.Forms.ComboBox()
        Me.gbSortBy = New System.Windows.Forms.GroupBox()
        Me.chkSortOrder = New System.Windows.Forms.CheckBox()
        Me.lblSortBy = New System.Windows.Forms.Label()
        Me.cbSortBy = New System.Windows.Forms.ComboBox()
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(210, 23)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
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
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = "yyyy/MM/dd"
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEndDate.Location = New System.Drawing.Point(257, 19)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = "yyyy/MM/dd"
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStartDate.Location = New System.Drawing.Point(101, 19)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(199, 299)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(92, 299)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 1
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chbSearchBy1)
        Me.gbCriteria.Controls.Add(Me.lblToRoom)
        Me.gbCriteria.Controls.Add(Me.txtSearchKey1)
        Me.gbCriteria.Controls.Add(Me.lblFromRoom)
        Me.gbCriteria.Controls.Add(Me.cbSearchBy1)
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
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.chkFromStore)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Controls.Add(Me.cboFromStore)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(382, 207)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chbSearchBy1
        '
        Me.chbSearchBy1.AutoSize = True
        Me.chbSearchBy1.Location = New System.Drawing.Point(13, 179)
        Me.chbSearchBy1.Name = "chbSearchBy1"
        Me.chbSearchBy1.Size = New System.Drawing.Size(82, 17)
        Me.chbSearchBy1.TabIndex = 18
        Me.chbSearchBy1.Text = "เงื่อนไขอื่นๆ"
        Me.chbSearchBy1.UseVisualStyleBackColor = True
        '
        'lblToRoom
        '
        Me.lblToRoom.AutoSize = True
        Me.lblToRoom.Location = New System.Drawing.Point(225, 128)
        Me.lblToRoom.Name = "lblToRoom"
        Me.lblToRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblToRoom.TabIndex = 12
        Me.lblToRoom.Text = "ห้อง"
        '
        'txtSearchKey1
        '
        Me.txtSearchKey1.Enabled = False
        Me.txtSearchKey1.Location = New System.Drawing.Point(206, 176)
        Me.txtSearchKey1.Name = "txtSearchKey1"
        Me.txtSearchKey1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearchKey1.TabIndex = 20
        '
        'lblFromRoom
        '
        Me.lblFromRoom.AutoSize = True
        Me.lblFromRoom.Location = New System.Drawing.Point(225, 74)
        Me.lblFromRoom.Name = "lblFromRoom"
        Me.lblFromRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblFromRoom.TabIndex = 8
        Me.lblFromRoom.Text = "ห้อง"
        '
        'cbSearchBy1
        '
        Me.cbSearchBy1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSearchBy1.Enabled = False
        Me.cbSearchBy1.FormattingEnabled = True
        Me.cbSearchBy1.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)", "Lot / Batch", "เอกสารอ้างอิง 1", "เอกสารอ้างอิง 2"})
        Me.cbSearchBy1.Location = New System.Drawing.Point(100, 176)
        Me.cbSearchBy1.Name = "cbSearchBy1"
        Me.cbSearchBy1.Size = New System.Drawing.Size(100, 21)
        Me.cbSearchBy1.TabIndex = 19
        '
        'cboToRoom
        '
        Me.cboToRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToRoom.FormattingEnabled = True
        Me.cboToRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToRoom.Location = New System.Drawing.Point(257, 124)
        Me.cboToRoom.Name = "cboToRoom"
        Me.cboToRoom.Size = New System.Drawing.Size(100, 21)
        Me.cboToRoom.TabIndex = 13
        '
        'txtToLocation
        '
        Me.txtToLocation.Enabled = False
        Me.txtToLocation.Location = New System.Drawing.Point(100, 151)
        Me.txtToLocation.Name = "txtToLocation"
        Me.txtToLocation.Size = New System.Drawing.Size(256, 20)
        Me.txtToLocation.TabIndex = 17
        '
        'cboFromRoom
        '
        Me.cboFromRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromRoom.FormattingEnabled = True
        Me.cboFromRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromRoom.Location = New System.Drawing.Point(257, 70)
        Me.cboFromRoom.Name = "cboFromRoom"
        Me.cboFromRoom.Size = New System.Drawing.Size(100, 21)
        Me.cboFromRoom.TabIndex = 9
        '
        'chkToStore
        '
        Me.chkToStore.AutoSize = True
        Me.chkToStore.Location = New System.Drawing.Point(14, 125)
        Me.chkToStore.Name = "chkToStore"
        Me.chkToStore.Size = New System.Drawing.Size(86, 17)
        Me.chkToStore.TabIndex = 10
        Me.chkToStore.Text = "คลังปลายทาง"
        Me.chkToStore.UseVisualStyleBackColor = True
        '
        'lblToLocation
        '
        Me.lblToLocation.AutoSize = True
        Me.lblToLocation.Location = New System.Drawing.Point(6, 154)
        Me.lblToLocation.Name = "lblToLocation"
        Me.lblToLocation.Size = New System.Drawing.Size(89, 13)
        Me.lblToLocation.TabIndex = 16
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
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(101, 45)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(256, 21)
        Me.cbCustomer.TabIndex = 5
        '
        'lblFromLocation
        '
        Me.lblFromLocation.AutoSize = True
        Me.lblFromLocation.Location = New System.Drawing.Point(16, 102)
        Me.lblFromLocation.Name = "lblFromLocation"
        Me.lblFromLocation.Size = New System.Drawing.Size(79, 13)
        Me.lblFromLocation.TabIndex = 14
        Me.lblFromLocation.Text = "ตำแหน่งต้นทาง"
        '
        'cboToStore
        '
        Me.cboToStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToStore.FormattingEnabled = True
        Me.cboToStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToStore.Location = New System.Drawing.Point(101, 124)
        Me.cboToStore.Name = "cboToStore"
        Me.cboToStore.Size = New System.Drawing.Size(100, 21)
        Me.cboToStore.TabIndex = 11
        '
        'txtFromLocation
        '
        Me.txtFromLocation.Enabled = False
        Me.txtFromLocation.Location = New System.Drawing.Point(100, 98)
        Me.txtFromLocation.Name = "txtFromLocation"
        Me.txtFromLocation.Size = New System.Drawing.Size(257, 20)
        Me.txtFromLocation.TabIndex = 15
        '
        'chkFromStore
        '
        Me.chkFromStore.AutoSize = True
        Me.chkFromStore.Location = New System.Drawing.Point(14, 72)
        Me.chkFromStore.Name = "chkFromStore"
        Me.chkFromStore.Size = New System.Drawing.Size(76, 17)
        Me.chkFromStore.TabIndex = 6
        Me.chkFromStore.Text = "คลังต้นทาง"
        Me.chkFromStore.UseVisualStyleBackColor = True
        '
        'cboFromStore
        '
        Me.cboFromStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromStore.FormattingEnabled = True
        Me.cboFromStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromStore.Location = New System.Drawing.Point(101, 71)
        Me.cboFromStore.Name = "cboFromStore"
        Me.cboFromStore.Size = New System.Drawing.Size(100, 21)
        Me.cboFromStore.TabIndex = 7
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(10, 223)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(380, 70)
        Me.gbSortBy.TabIndex = 0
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
        Me.cbSortBy.Items.AddRange(New Object() {"เลขที่ใบย้ายสินค้า", "วันที่ย้ายสินค้า"})
        Me.cbSortBy.Location = New System.Drawing.Point(120, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'frmMovementSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 344)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMovementSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการออกใบย้าย"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents txtFromLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtToLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblToLocation As System.Windows.Forms.Label
    Friend WithEvents lblFromLocation As System.Windows.Forms.Label
    Friend WithEvents chbSearchBy1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSearchKey1 As System.Windows.Forms.TextBox
    Friend WithEvents cbSearchBy1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkFromStore As System.Windows.Forms.CheckBox
    Friend WithEvents cboFromStore As System.Windows.Forms.ComboBox
    Friend WithEvents chkToStore As System.Windows.Forms.CheckBox
    Friend WithEvents cboToStore As System.Windows.Forms.ComboBox
    Friend WithEvents lblToRoom As System.Windows.Forms.Label
    Friend WithEvents lblFromRoom As System.Windows.Forms.Label
    Friend WithEvents cboToRoom As System.Windows.Forms.ComboBox
    Friend WithEvents cboFromRoom As System.Windows.Forms.ComboBox
End Class
