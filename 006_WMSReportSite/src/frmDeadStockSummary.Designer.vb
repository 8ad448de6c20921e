<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeadStockSummary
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
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbTimeInterval = New System.Windows.Forms.GroupBox
        Me.txtMonthSelected = New System.Windows.Forms.TextBox
        Me.lblMonthUnit2 = New System.Windows.Forms.Label
        Me.chkIncludeNewOrder = New System.Windows.Forms.CheckBox
        Me.lblMonthUnit = New System.Windows.Forms.Label
        Me.cboMonthNoMove = New System.Windows.Forms.ComboBox
        Me.lblTimeInterval = New System.Windows.Forms.Label
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkProducttype = New System.Windows.Forms.CheckBox
        Me.cboProducttype = New System.Windows.Forms.ComboBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.gbTimeInterval.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(218, 311)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(103, 311)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 4
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbTimeInterval
        '
        Me.gbTimeInterval.Controls.Add(Me.txtMonthSelected)
        Me.gbTimeInterval.Controls.Add(Me.lblMonthUnit2)
        Me.gbTimeInterval.Controls.Add(Me.chkIncludeNewOrder)
        Me.gbTimeInterval.Controls.Add(Me.lblMonthUnit)
        Me.gbTimeInterval.Controls.Add(Me.cboMonthNoMove)
        Me.gbTimeInterval.Controls.Add(Me.lblTimeInterval)
        Me.gbTimeInterval.Location = New System.Drawing.Point(12, 100)
        Me.gbTimeInterval.Name = "gbTimeInterval"
        Me.gbTimeInterval.Size = New System.Drawing.Size(399, 82)
        Me.gbTimeInterval.TabIndex = 1
        Me.gbTimeInterval.TabStop = False
        Me.gbTimeInterval.Text = "ข้อกำหนดการแสดงผล"
        '
        'txtMonthSelected
        '
        Me.txtMonthSelected.Enabled = False
        Me.txtMonthSelected.Location = New System.Drawing.Point(187, 48)
        Me.txtMonthSelected.Name = "txtMonthSelected"
        Me.txtMonthSelected.ReadOnly = True
        Me.txtMonthSelected.Size = New System.Drawing.Size(66, 20)
        Me.txtMonthSelected.TabIndex = 4
        Me.txtMonthSelected.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonthUnit2
        '
        Me.lblMonthUnit2.AutoSize = True
        Me.lblMonthUnit2.Location = New System.Drawing.Point(266, 51)
        Me.lblMonthUnit2.Name = "lblMonthUnit2"
        Me.lblMonthUnit2.Size = New System.Drawing.Size(33, 13)
        Me.lblMonthUnit2.TabIndex = 5
        Me.lblMonthUnit2.Text = "เดือน"
        '
        'chkIncludeNewOrder
        '
        Me.chkIncludeNewOrder.AutoSize = True
        Me.chkIncludeNewOrder.Location = New System.Drawing.Point(33, 49)
        Me.chkIncludeNewOrder.Name = "chkIncludeNewOrder"
        Me.chkIncludeNewOrder.Size = New System.Drawing.Size(127, 17)
        Me.chkIncludeNewOrder.TabIndex = 3
        Me.chkIncludeNewOrder.Text = "รวมสินค้าที่เข้าภายใน"
        Me.chkIncludeNewOrder.UseVisualStyleBackColor = True
        '
        'lblMonthUnit
        '
        Me.lblMonthUnit.AutoSize = True
        Me.lblMonthUnit.Location = New System.Drawing.Point(266, 24)
        Me.lblMonthUnit.Name = "lblMonthUnit"
        Me.lblMonthUnit.Size = New System.Drawing.Size(33, 13)
        Me.lblMonthUnit.TabIndex = 2
        Me.lblMonthUnit.Text = "เดือน"
        '
        'cboMonthNoMove
        '
        Me.cboMonthNoMove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthNoMove.FormattingEnabled = True
        Me.cboMonthNoMove.Items.AddRange(New Object() {"1", "2", "3", "6", "9", "12", "18", "24", "30", "36", "42", "48", "54", "60"})
        Me.cboMonthNoMove.Location = New System.Drawing.Point(187, 22)
        Me.cboMonthNoMove.Name = "cboMonthNoMove"
        Me.cboMonthNoMove.Size = New System.Drawing.Size(66, 21)
        Me.cboMonthNoMove.TabIndex = 1
        '
        'lblTimeInterval
        '
        Me.lblTimeInterval.AutoSize = True
        Me.lblTimeInterval.Location = New System.Drawing.Point(30, 25)
        Me.lblTimeInterval.Name = "lblTimeInterval"
        Me.lblTimeInterval.Size = New System.Drawing.Size(150, 13)
        Me.lblTimeInterval.TabIndex = 0
        Me.lblTimeInterval.Text = "แสดงสินค้าที่ไม่เคลื่อนไหวเกิน"
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkProducttype)
        Me.gbCriteria.Controls.Add(Me.cboProducttype)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Location = New System.Drawing.Point(12, 12)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(399, 82)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(33, 48)
        Me.chkProducttype.Name = "chkProducttype"
        Me.chkProducttype.Size = New System.Drawing.Size(89, 17)
        Me.chkProducttype.TabIndex = 2
        Me.chkProducttype.Text = "ประเภทสินค้า"
        Me.chkProducttype.UseVisualStyleBackColor = True
        '
        'cboProducttype
        '
        Me.cboProducttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProducttype.FormattingEnabled = True
        Me.cboProducttype.Location = New System.Drawing.Point(128, 44)
        Me.cboProducttype.Name = "cboProducttype"
        Me.cboProducttype.Size = New System.Drawing.Size(237, 21)
        Me.cboProducttype.TabIndex = 3
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(33, 23)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(128, 19)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(237, 21)
        Me.cboCustomer.TabIndex = 1
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(12, 235)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(399, 70)
        Me.gbSortBy.TabIndex = 3
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(108, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(28, 20)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(74, 13)
        Me.lblSortBy.TabIndex = 0
        Me.lblSortBy.Text = "เรียงลำดับตาม"
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า (ไทย)"})
        Me.cbSortBy.Location = New System.Drawing.Point(108, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(12, 188)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(399, 41)
        Me.gbSelectLang.TabIndex = 2
        Me.gbSelectLang.TabStop = False
        Me.gbSelectLang.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(223, 14)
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
        Me.rthai.Location = New System.Drawing.Point(110, 14)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'frmDeadStockSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 356)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbTimeInterval)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeadStockSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "รายงานสรุปสินค้าที่ไม่เคลื่อนไหว"
        Me.gbTimeInterval.ResumeLayout(False)
        Me.gbTimeInterval.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbTimeInterval As System.Windows.Forms.GroupBox
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents cboProducttype As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeInterval As System.Windows.Forms.Label
    Friend WithEvents cboMonthNoMove As System.Windows.Forms.ComboBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents lblMonthUnit As System.Windows.Forms.Label
    Friend WithEvents lblMonthUnit2 As System.Windows.Forms.Label
    Friend WithEvents chkIncludeNewOrder As System.Windows.Forms.CheckBox
    Friend WithEvents txtMonthSelected As System.Windows.Forms.TextBox
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
End Class
