<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpiredPriceSummary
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
        Me.lblAgeRemain = New System.Windows.Forms.Label
        Me.txtEndDateExp = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblDay = New System.Windows.Forms.Label
        Me.chkProducttype = New System.Windows.Forms.CheckBox
        Me.cboProducttype = New System.Windows.Forms.ComboBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.lblRoom = New System.Windows.Forms.Label
        Me.cbCustomer = New System.Windows.Forms.ComboBox
        Me.cbWarehouse = New System.Windows.Forms.ComboBox
        Me.chkWarehouse = New System.Windows.Forms.CheckBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.gbCriteria.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.lblAgeRemain)
        Me.gbCriteria.Controls.Add(Me.txtEndDateExp)
        Me.gbCriteria.Controls.Add(Me.lblCustomer)
        Me.gbCriteria.Controls.Add(Me.lblDay)
        Me.gbCriteria.Controls.Add(Me.chkProducttype)
        Me.gbCriteria.Controls.Add(Me.cboProducttype)
        Me.gbCriteria.Controls.Add(Me.cbRoom)
        Me.gbCriteria.Controls.Add(Me.lblRoom)
        Me.gbCriteria.Controls.Add(Me.cbCustomer)
        Me.gbCriteria.Controls.Add(Me.cbWarehouse)
        Me.gbCriteria.Controls.Add(Me.chkWarehouse)
        Me.gbCriteria.Location = New System.Drawing.Point(12, 12)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(380, 136)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'lblAgeRemain
        '
        Me.lblAgeRemain.AutoSize = True
        Me.lblAgeRemain.Location = New System.Drawing.Point(29, 102)
        Me.lblAgeRemain.Name = "lblAgeRemain"
        Me.lblAgeRemain.Size = New System.Drawing.Size(76, 13)
        Me.lblAgeRemain.TabIndex = 8
        Me.lblAgeRemain.Text = "อายุคงเหลือ <="
        '
        'txtEndDateExp
        '
        Me.txtEndDateExp.Location = New System.Drawing.Point(108, 99)
        Me.txtEndDateExp.Name = "txtEndDateExp"
        Me.txtEndDateExp.Size = New System.Drawing.Size(50, 20)
        Me.txtEndDateExp.TabIndex = 9
        Me.txtEndDateExp.Text = "30"
        Me.txtEndDateExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Location = New System.Drawing.Point(28, 23)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(32, 13)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        '
        'lblDay
        '
        Me.lblDay.Location = New System.Drawing.Point(164, 97)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(35, 23)
        Me.lblDay.TabIndex = 10
        Me.lblDay.Text = "วัน"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(13, 73)
        Me.chkProducttype.Name = "chkProducttype"
        Me.chkProducttype.Size = New System.Drawing.Size(89, 17)
        Me.chkProducttype.TabIndex = 6
        Me.chkProducttype.Text = "ประเภทสินค้า"
        Me.chkProducttype.UseVisualStyleBackColor = True
        '
        'cboProducttype
        '
        Me.cboProducttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProducttype.FormattingEnabled = True
        Me.cboProducttype.Location = New System.Drawing.Point(108, 73)
        Me.cboProducttype.Name = "cboProducttype"
        Me.cboProducttype.Size = New System.Drawing.Size(247, 21)
        Me.cboProducttype.TabIndex = 7
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Location = New System.Drawing.Point(255, 46)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(100, 21)
        Me.cbRoom.TabIndex = 5
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Location = New System.Drawing.Point(224, 50)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblRoom.TabIndex = 4
        Me.lblRoom.Text = "ห้อง"
        '
        'cbCustomer
        '
        Me.cbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCustomer.FormattingEnabled = True
        Me.cbCustomer.Location = New System.Drawing.Point(108, 19)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(247, 21)
        Me.cbCustomer.TabIndex = 1
        '
        'cbWarehouse
        '
        Me.cbWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWarehouse.FormattingEnabled = True
        Me.cbWarehouse.Location = New System.Drawing.Point(108, 46)
        Me.cbWarehouse.Name = "cbWarehouse"
        Me.cbWarehouse.Size = New System.Drawing.Size(105, 21)
        Me.cbWarehouse.TabIndex = 3
        '
        'chkWarehouse
        '
        Me.chkWarehouse.AutoSize = True
        Me.chkWarehouse.Location = New System.Drawing.Point(13, 48)
        Me.chkWarehouse.Name = "chkWarehouse"
        Me.chkWarehouse.Size = New System.Drawing.Size(44, 17)
        Me.chkWarehouse.TabIndex = 2
        Me.chkWarehouse.Text = "คลัง"
        Me.chkWarehouse.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(209, 230)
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
        Me.OK.Location = New System.Drawing.Point(102, 230)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 2
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'cbSortBy
        '
        Me.cbSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortBy.FormattingEnabled = True
        Me.cbSortBy.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า (ไทย)", "รหัสตำแหน่ง"})
        Me.cbSortBy.Location = New System.Drawing.Point(108, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(152, 21)
        Me.cbSortBy.TabIndex = 1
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
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(12, 154)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(380, 70)
        Me.gbSortBy.TabIndex = 1
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'frmExpiredPriceSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 280)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExpiredPriceSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปมูลค่าสินค้าใกล้หมดอายุ"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents cbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents chkWarehouse As System.Windows.Forms.CheckBox
    Friend WithEvents cbWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents cboProducttype As System.Windows.Forms.ComboBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtEndDateExp As System.Windows.Forms.TextBox
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblAgeRemain As System.Windows.Forms.Label
End Class
