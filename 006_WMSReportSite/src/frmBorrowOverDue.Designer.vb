<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBorrowOverDue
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
        Me.chkDepartment = New System.Windows.Forms.CheckBox
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chkFromDate = New System.Windows.Forms.CheckBox
        Me.cboStartDate = New System.Windows.Forms.DateTimePicker
        Me.lblDate = New System.Windows.Forms.Label
        Me.txtOvweDue_Date = New System.Windows.Forms.TextBox
        Me.cboOperation = New System.Windows.Forms.ComboBox
        Me.chkOverDue = New System.Windows.Forms.CheckBox
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.chkProductType = New System.Windows.Forms.CheckBox
        Me.cboProductType = New System.Windows.Forms.ComboBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.cboEndDate = New System.Windows.Forms.DateTimePicker
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkDepartment
        '
        Me.chkDepartment.AutoSize = True
        Me.chkDepartment.Location = New System.Drawing.Point(20, 74)
        Me.chkDepartment.Name = "chkDepartment"
        Me.chkDepartment.Size = New System.Drawing.Size(56, 17)
        Me.chkDepartment.TabIndex = 6
        Me.chkDepartment.Text = "แผนก"
        Me.chkDepartment.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkFromDate)
        Me.gbCriteria.Controls.Add(Me.cboStartDate)
        Me.gbCriteria.Controls.Add(Me.lblDate)
        Me.gbCriteria.Controls.Add(Me.txtOvweDue_Date)
        Me.gbCriteria.Controls.Add(Me.cboOperation)
        Me.gbCriteria.Controls.Add(Me.chkOverDue)
        Me.gbCriteria.Controls.Add(Me.cboDepartment)
        Me.gbCriteria.Controls.Add(Me.chkProductType)
        Me.gbCriteria.Controls.Add(Me.cboProductType)
        Me.gbCriteria.Controls.Add(Me.chkDepartment)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Controls.Add(Me.cboEndDate)
        Me.gbCriteria.Location = New System.Drawing.Point(12, 12)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(379, 150)
        Me.gbCriteria.TabIndex = 0
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chkFromDate
        '
        Me.chkFromDate.AutoSize = True
        Me.chkFromDate.Location = New System.Drawing.Point(20, 24)
        Me.chkFromDate.Name = "chkFromDate"
        Me.chkFromDate.Size = New System.Drawing.Size(61, 17)
        Me.chkFromDate.TabIndex = 0
        Me.chkFromDate.Text = "วันที่ยืม"
        Me.chkFromDate.UseVisualStyleBackColor = True
        '
        'cboStartDate
        '
        Me.cboStartDate.CustomFormat = ""
        Me.cboStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboStartDate.Location = New System.Drawing.Point(139, 21)
        Me.cboStartDate.Name = "cboStartDate"
        Me.cboStartDate.Size = New System.Drawing.Size(95, 20)
        Me.cboStartDate.TabIndex = 1
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(340, 124)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(21, 13)
        Me.lblDate.TabIndex = 13
        Me.lblDate.Text = "วัน"
        '
        'txtOvweDue_Date
        '
        Me.txtOvweDue_Date.Enabled = False
        Me.txtOvweDue_Date.Location = New System.Drawing.Point(214, 120)
        Me.txtOvweDue_Date.Name = "txtOvweDue_Date"
        Me.txtOvweDue_Date.Size = New System.Drawing.Size(119, 20)
        Me.txtOvweDue_Date.TabIndex = 12
        '
        'cboOperation
        '
        Me.cboOperation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOperation.FormattingEnabled = True
        Me.cboOperation.Items.AddRange(New Object() {">=", "<=", "="})
        Me.cboOperation.Location = New System.Drawing.Point(139, 119)
        Me.cboOperation.Name = "cboOperation"
        Me.cboOperation.Size = New System.Drawing.Size(70, 21)
        Me.cboOperation.TabIndex = 11
        '
        'chkOverDue
        '
        Me.chkOverDue.AutoSize = True
        Me.chkOverDue.Location = New System.Drawing.Point(20, 123)
        Me.chkOverDue.Name = "chkOverDue"
        Me.chkOverDue.Size = New System.Drawing.Size(113, 17)
        Me.chkOverDue.TabIndex = 10
        Me.chkOverDue.Text = "จำนวนเกินกำหนด"
        Me.chkOverDue.UseVisualStyleBackColor = True
        '
        'cboDepartment
        '
        Me.cboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(139, 70)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(222, 21)
        Me.cboDepartment.TabIndex = 7
        '
        'chkProductType
        '
        Me.chkProductType.AutoSize = True
        Me.chkProductType.Location = New System.Drawing.Point(20, 99)
        Me.chkProductType.Name = "chkProductType"
        Me.chkProductType.Size = New System.Drawing.Size(89, 17)
        Me.chkProductType.TabIndex = 8
        Me.chkProductType.Text = "ประเภทสินค้า"
        Me.chkProductType.UseVisualStyleBackColor = True
        '
        'cboProductType
        '
        Me.cboProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProductType.FormattingEnabled = True
        Me.cboProductType.Location = New System.Drawing.Point(139, 95)
        Me.cboProductType.Name = "cboProductType"
        Me.cboProductType.Size = New System.Drawing.Size(222, 21)
        Me.cboProductType.TabIndex = 9
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(20, 49)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(236, 25)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(19, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึง"
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(139, 45)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(222, 21)
        Me.cboCustomer.TabIndex = 5
        '
        'cboEndDate
        '
        Me.cboEndDate.CustomFormat = ""
        Me.cboEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboEndDate.Location = New System.Drawing.Point(260, 21)
        Me.cboEndDate.Name = "cboEndDate"
        Me.cboEndDate.Size = New System.Drawing.Size(101, 20)
        Me.cboEndDate.TabIndex = 3
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(203, 168)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(97, 168)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 38)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "แสดงผล"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmBorrowOverDue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 211)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbCriteria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBorrowOverDue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานค้างส่งสินค้า"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkDepartment As System.Windows.Forms.CheckBox
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkProductType As System.Windows.Forms.CheckBox
    Friend WithEvents cboProductType As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cboEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOverDue As System.Windows.Forms.CheckBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents cboOperation As System.Windows.Forms.ComboBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtOvweDue_Date As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cboStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkFromDate As System.Windows.Forms.CheckBox
End Class
