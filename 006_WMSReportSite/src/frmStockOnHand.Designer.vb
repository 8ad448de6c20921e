<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockOnHand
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
        Me.cbCustomer = New System.Windows.Forms.ComboBox()
        Me.txtSearchKey1 = New System.Windows.Forms.TextBox()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.gbCriteria = New System.Windows.Forms.GroupBox()
        Me.dtDateCondition2 = New System.Windows.Forms.DateTimePicker()
        Me.dtDateCondition1 = New System.Windows.Forms.DateTimePicker()
        Me.chkItemStatus = New System.Windows.Forms.CheckBox()
        Me.cbCondition1 = New System.Windows.Forms.ComboBox()
        Me.cbCondition2 = New System.Windows.Forms.ComboBox()
        Me.cbRoom = New System.Windows.Forms.ComboBox()
        Me.txtSearchKey2 = New System.Windows.Forms.TextBox()
        Me.chbSearchBy2 = New System.Windows.Forms.CheckBox()
        Me.chbSearchBy1 = New System.Windows.Forms.CheckBox()
        Me.cbSearchBy2 = New System.Windows.Forms.ComboBox()
        Me.cboItemStatus = New System.Windows.Forms.ComboBox()
        Me.cbStore = New System.Windows.Forms.ComboBox()
        Me.cbSearchBy1 = New System.Windows.Forms.ComboBox()
        Me.chkStore = New System.Windows.Forms.CheckBox()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.cboZone = New System.Windows.Forms.ComboBox()
        Me.chkZone = New System.Windows.Forms.CheckBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.gbSortBy = New System.Windows.Forms.GroupBox()
        Me.chkSortOrder = New System.Windows.Forms.CheckBox()
        Me.lblSortBy = New System.Windows.Forms.Label()
        Me.cbSortBy = New System.Windows.Forms.ComboBox()
        Me.gbSelectLang = New System.Windows.Forms.GroupBox()
        Me.rEng = New System.Windows.Forms.RadioButton()
        Me.rthai = New System.Windows.Forms.RadioButton()
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(115, 26)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(247, 21)
        Me.cbCustomer.TabIndex = 1
        '
        'txtSearchKey1
        '
        Me.txtSearchKey1.Enabled = False
        Me.txtSearchKey1.Location = New System.Drawing.Point(218, 134)
        Me.txtSearchKey1.Name = "txtSearchKey1"
        Me.txtSearchKey1.Size = New System.Drawing.Size(151, 20)
        Me.txtSearchKey1.TabIndex = 2
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(13, 28)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.dtDateCondition2)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.dtDateCondition1)
        Me.gbCriteria.Controls.Add(Me.chkItemStatus)
        Me.gbCriteria.Controls.Add(Me.cbCondition1)
        Me.gbCriteria.Controls.Add(Me.cbCustomer)
        Me.gbCriteria.Controls.Add(Me.cbCondition2)
        Me.gbCriteria.Controls.Add(Me.cbRoom)
        Me.gbCriteria.Controls.Add(Me.txtSearchKey2)
        Me.gbCriteria.Controls.Add(Me.chbSearchBy2)
        Me.gbCriteria.Controls.Add(Me.txtSearchKey1)
        Me.gbCriteria.Controls.Add(Me.chbSearchBy1)
        Me.gbCriteria.Controls.Add(Me.cbSearchBy2)
        Me.gbCriteria.Controls.Add(Me.cboItemStatus)
        Me.gbCriteria.Controls.Add(Me.cbStore)
        Me.gbCriteria.Controls.Add(Me.cbSearchBy1)
        Me.gbCriteria.Controls.Add(Me.chkStore)
        Me.gbCriteria.Controls.Add(Me.lblRoom)
        Me.gbCriteria.Controls.Add(Me.cboZone)
        Me.gbCriteria.Controls.Add(Me.chkZone)
        Me.gbCriteria.Location = New System.Drawing.Point(10, 10)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(399, 196)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'dtDateCondition2
        '
        Me.dtDateCondition2.CustomFormat = "MM/dd/yyy"
        Me.dtDateCondition2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDateCondition2.Location = New System.Drawing.Point(278, 161)
        Me.dtDateCondition2.Name = "dtDateCondition2"
        Me.dtDateCondition2.Size = New System.Drawing.Size(100, 20)
        Me.dtDateCondition2.TabIndex = 17
        Me.dtDateCondition2.Visible = False
        '
        'dtDateCondition1
        '
        Me.dtDateCondition1.CustomFormat = "MM/dd/yyy"
        Me.dtDateCondition1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDateCondition1.Location = New System.Drawing.Point(278, 134)
        Me.dtDateCondition1.Name = "dtDateCondition1"
        Me.dtDateCondition1.Size = New System.Drawing.Size(100, 20)
        Me.dtDateCondition1.TabIndex = 13
        Me.dtDateCondition1.Visible = False
        '
        'chkItemStatus
        '
        Me.chkItemStatus.AutoSize = True
        Me.chkItemStatus.Location = New System.Drawing.Point(13, 110)
        Me.chkItemStatus.Name = "chkItemStatus"
        Me.chkItemStatus.Size = New System.Drawing.Size(83, 17)
        Me.chkItemStatus.TabIndex = 8
        Me.chkItemStatus.Text = "สถานะสินค้า"
        Me.chkItemStatus.UseVisualStyleBackColor = True
        '
        'cbCondition1
        '
        Me.cbCondition1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCondition1.FormattingEnabled = True
        Me.cbCondition1.Items.AddRange(New Object() {"=", ">", "<"})
        Me.cbCondition1.Location = New System.Drawing.Point(218, 134)
        Me.cbCondition1.Name = "cbCondition1"
        Me.cbCondition1.Size = New System.Drawing.Size(54, 21)
        Me.cbCondition1.TabIndex = 12
        Me.cbCondition1.Visible = False
        '
        'cbCondition2
        '
        Me.cbCondition2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCondition2.FormattingEnabled = True
        Me.cbCondition2.Items.AddRange(New Object() {"=", ">", "<"})
        Me.cbCondition2.Location = New System.Drawing.Point(218, 160)
        Me.cbCondition2.Name = "cbCondition2"
        Me.cbCondition2.Size = New System.Drawing.Size(54, 21)
        Me.cbCondition2.TabIndex = 16
        Me.cbCondition2.Visible = False
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbRoom.Location = New System.Drawing.Point(277, 53)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(85, 21)
        Me.cbRoom.TabIndex = 5
        '
        'txtSearchKey2
        '
        Me.txtSearchKey2.Enabled = False
        Me.txtSearchKey2.Location = New System.Drawing.Point(218, 161)
        Me.txtSearchKey2.Name = "txtSearchKey2"
        Me.txtSearchKey2.Size = New System.Drawing.Size(151, 20)
        Me.txtSearchKey2.TabIndex = 2
        '
        'chbSearchBy2
        '
        Me.chbSearchBy2.AutoSize = True
        Me.chbSearchBy2.Location = New System.Drawing.Point(13, 163)
        Me.chbSearchBy2.Name = "chbSearchBy2"
        Me.chbSearchBy2.Size = New System.Drawing.Size(91, 17)
        Me.chbSearchBy2.TabIndex = 14
        Me.chbSearchBy2.Text = "เงื่อนไขอื่นๆ 2"
        Me.chbSearchBy2.UseVisualStyleBackColor = True
        '
        'chbSearchBy1
        '
        Me.chbSearchBy1.AutoSize = True
        Me.chbSearchBy1.Location = New System.Drawing.Point(13, 136)
        Me.chbSearchBy1.Name = "chbSearchBy1"
        Me.chbSearchBy1.Size = New System.Drawing.Size(91, 17)
        Me.chbSearchBy1.TabIndex = 10
        Me.chbSearchBy1.Text = "เงื่อนไขอื่นๆ 1"
        Me.chbSearchBy1.UseVisualStyleBackColor = True
        '
        'cbSearchBy2
        '
        Me.cbSearchBy2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSearchBy2.Enabled = False
        Me.cbSearchBy2.FormattingEnabled = True
        Me.cbSearchBy2.Items.AddRange(New Object() {"รหัส SKU", "ชื่อ SKU", "บรรจุภัณท์"})
        Me.cbSearchBy2.Location = New System.Drawing.Point(115, 161)
        Me.cbSearchBy2.Name = "cbSearchBy2"
        Me.cbSearchBy2.Size = New System.Drawing.Size(100, 21)
        Me.cbSearchBy2.TabIndex = 15
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboItemStatus.Location = New System.Drawing.Point(115, 108)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(146, 21)
        Me.cboItemStatus.TabIndex = 9
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbStore.Location = New System.Drawing.Point(115, 54)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(100, 21)
        Me.cbStore.TabIndex = 3
        '
        'cbSearchBy1
        '
        Me.cbSearchBy1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSearchBy1.Enabled = False
        Me.cbSearchBy1.FormattingEnabled = True
        Me.cbSearchBy1.Items.AddRange(New Object() {"รหัส SKU", "ชื่อ SKU", "บรรจุภัณท์", "วันผลิต", "วันหมดอายุ"})
        Me.cbSearchBy1.Location = New System.Drawing.Point(115, 134)
        Me.cbSearchBy1.Name = "cbSearchBy1"
        Me.cbSearchBy1.Size = New System.Drawing.Size(100, 21)
        Me.cbSearchBy1.TabIndex = 11
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(13, 57)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(44, 17)
        Me.chkStore.TabIndex = 2
        Me.chkStore.Text = "คลัง"
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(246, 58)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblRoom.TabIndex = 4
        Me.lblRoom.Text = "ห้อง"
        '
        'cboZone
        '
        Me.cboZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZone.FormattingEnabled = True
        Me.cboZone.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboZone.Location = New System.Drawing.Point(115, 81)
        Me.cboZone.Name = "cboZone"
        Me.cboZone.Size = New System.Drawing.Size(146, 21)
        Me.cboZone.TabIndex = 7
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(13, 83)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(80, 17)
        Me.chkZone.TabIndex = 6
        Me.chkZone.Text = "โซน (Zone)"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(105, 335)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 3
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(211, 335)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 4
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(10, 259)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(399, 70)
        Me.gbSortBy.TabIndex = 2
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(115, 44)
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
        Me.cbSortBy.Items.AddRange(New Object() {"รหัสสินค้า", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)"})
        Me.cbSortBy.Location = New System.Drawing.Point(115, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(146, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(10, 212)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(399, 41)
        Me.gbSelectLang.TabIndex = 1
        Me.gbSelectLang.TabStop = False
        Me.gbSelectLang.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(227, 14)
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
        Me.rthai.Location = New System.Drawing.Point(115, 14)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'frmStockOnHand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 381)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStockOnHand"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าคงคลัง (แยกตาม Lot และสถานะ)"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey1 As System.Windows.Forms.TextBox
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents txtSearchKey2 As System.Windows.Forms.TextBox
    Friend WithEvents cbSearchBy2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSearchBy1 As System.Windows.Forms.ComboBox
    Friend WithEvents chbSearchBy2 As System.Windows.Forms.CheckBox
    Friend WithEvents chbSearchBy1 As System.Windows.Forms.CheckBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents dtDateCondition2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDateCondition1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbCondition1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbCondition2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents chkZone As System.Windows.Forms.CheckBox
    Friend WithEvents cboZone As System.Windows.Forms.ComboBox
    Friend WithEvents chkStore As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents chkItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
End Class
