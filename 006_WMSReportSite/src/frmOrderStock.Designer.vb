<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderStock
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
        Me.gbOrderStock = New System.Windows.Forms.GroupBox
        Me.chkProducttype = New System.Windows.Forms.CheckBox
        Me.cboProducttype = New System.Windows.Forms.ComboBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbSortBy = New System.Windows.Forms.GroupBox
        Me.chkSortOrder = New System.Windows.Forms.CheckBox
        Me.lblSortBy = New System.Windows.Forms.Label
        Me.cbSortBy = New System.Windows.Forms.ComboBox
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.gbOrderStock.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbOrderStock
        '
        Me.gbOrderStock.Controls.Add(Me.chkProducttype)
        Me.gbOrderStock.Controls.Add(Me.cboProducttype)
        Me.gbOrderStock.Controls.Add(Me.chkCustomer)
        Me.gbOrderStock.Controls.Add(Me.cboCustomer)
        Me.gbOrderStock.Location = New System.Drawing.Point(12, 12)
        Me.gbOrderStock.Name = "gbOrderStock"
        Me.gbOrderStock.Size = New System.Drawing.Size(362, 79)
        Me.gbOrderStock.TabIndex = 0
        Me.gbOrderStock.TabStop = False
        Me.gbOrderStock.Text = "เงื่อนไขกรองรายการ"
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(16, 48)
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
        Me.cboProducttype.Location = New System.Drawing.Point(122, 46)
        Me.cboProducttype.Name = "cboProducttype"
        Me.cboProducttype.Size = New System.Drawing.Size(234, 21)
        Me.cboProducttype.TabIndex = 3
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(16, 21)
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
        Me.cboCustomer.Location = New System.Drawing.Point(122, 19)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(234, 21)
        Me.cboCustomer.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(199, 220)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 38)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(93, 220)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 38)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "แสดงผล"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gbSortBy
        '
        Me.gbSortBy.Controls.Add(Me.chkSortOrder)
        Me.gbSortBy.Controls.Add(Me.lblSortBy)
        Me.gbSortBy.Controls.Add(Me.cbSortBy)
        Me.gbSortBy.Location = New System.Drawing.Point(12, 144)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(362, 70)
        Me.gbSortBy.TabIndex = 2
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "เรียงลำดับ"
        '
        'chkSortOrder
        '
        Me.chkSortOrder.AutoSize = True
        Me.chkSortOrder.Location = New System.Drawing.Point(122, 44)
        Me.chkSortOrder.Name = "chkSortOrder"
        Me.chkSortOrder.Size = New System.Drawing.Size(145, 17)
        Me.chkSortOrder.TabIndex = 2
        Me.chkSortOrder.Text = "เรียงลำดับจากมากไปน้อย"
        Me.chkSortOrder.UseVisualStyleBackColor = True
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoSize = True
        Me.lblSortBy.Location = New System.Drawing.Point(31, 20)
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
        Me.cbSortBy.Location = New System.Drawing.Point(122, 17)
        Me.cbSortBy.Name = "cbSortBy"
        Me.cbSortBy.Size = New System.Drawing.Size(172, 21)
        Me.cbSortBy.TabIndex = 1
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(12, 97)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(362, 41)
        Me.gbSelectLang.TabIndex = 1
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
        'frmOrderStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 266)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.gbSortBy)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbOrderStock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าสูงกว่าค่ากำหนดสูงสุด"
        Me.gbOrderStock.ResumeLayout(False)
        Me.gbOrderStock.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.gbSortBy.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbOrderStock As System.Windows.Forms.GroupBox
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents cboProducttype As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents chkSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents cbSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
End Class
