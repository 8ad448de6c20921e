<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Mounth_Sku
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
        Me.gbCustomer = New System.Windows.Forms.GroupBox()
        Me.txtOther1 = New System.Windows.Forms.TextBox()
        Me.cboOther1 = New System.Windows.Forms.ComboBox()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rQty = New System.Windows.Forms.RadioButton()
        Me.rVol = New System.Windows.Forms.RadioButton()
        Me.rWeight = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtyear = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cCheck = New System.Windows.Forms.ComboBox()
        Me.gbCustomer.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCustomer
        '
        Me.gbCustomer.Controls.Add(Me.txtOther1)
        Me.gbCustomer.Controls.Add(Me.cboOther1)
        Me.gbCustomer.Location = New System.Drawing.Point(7, 64)
        Me.gbCustomer.Name = "gbCustomer"
        Me.gbCustomer.Size = New System.Drawing.Size(334, 52)
        Me.gbCustomer.TabIndex = 1
        Me.gbCustomer.TabStop = False
        Me.gbCustomer.Text = "สินค้า"
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(158, 20)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(132, 20)
        Me.txtOther1.TabIndex = 1
        '
        'cboOther1
        '
        Me.cboOther1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า"})
        Me.cboOther1.Location = New System.Drawing.Point(52, 20)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(100, 21)
        Me.cboOther1.TabIndex = 0
        '
        'Cancel
        '
        Me.Cancel.Image = Global.WMS_Report_Site.My.Resources.Resources.ยกเลิกรายการ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(175, 170)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 4
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.WMS_Report_Site.My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(69, 170)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 3
        Me.OK.Text = "ยืนยัน   "
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rQty)
        Me.GroupBox3.Controls.Add(Me.rVol)
        Me.GroupBox3.Controls.Add(Me.rWeight)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 119)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(329, 43)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ประเภทของรายงาน"
        '
        'rQty
        '
        Me.rQty.AutoSize = True
        Me.rQty.Checked = True
        Me.rQty.Location = New System.Drawing.Point(21, 19)
        Me.rQty.Name = "rQty"
        Me.rQty.Size = New System.Drawing.Size(84, 17)
        Me.rQty.TabIndex = 0
        Me.rQty.TabStop = True
        Me.rQty.Text = "แสดงจำนวน"
        Me.rQty.UseVisualStyleBackColor = True
        '
        'rVol
        '
        Me.rVol.AutoSize = True
        Me.rVol.Location = New System.Drawing.Point(231, 19)
        Me.rVol.Name = "rVol"
        Me.rVol.Size = New System.Drawing.Size(89, 17)
        Me.rVol.TabIndex = 2
        Me.rVol.Text = "แสดงปริมาตร"
        Me.rVol.UseVisualStyleBackColor = True
        '
        'rWeight
        '
        Me.rWeight.AutoSize = True
        Me.rWeight.Location = New System.Drawing.Point(124, 20)
        Me.rWeight.Name = "rWeight"
        Me.rWeight.Size = New System.Drawing.Size(86, 17)
        Me.rWeight.TabIndex = 1
        Me.rWeight.Text = "แสดงน้ำหนัก"
        Me.rWeight.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtyear)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cCheck)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(334, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เดือน - ปี"
        '
        'txtyear
        '
        Me.txtyear.Location = New System.Drawing.Point(210, 19)
        Me.txtyear.Name = "txtyear"
        Me.txtyear.Size = New System.Drawing.Size(107, 20)
        Me.txtyear.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(190, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "ปี"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "เดือน"
        '
        'cCheck
        '
        Me.cCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cCheck.FormattingEnabled = True
        Me.cCheck.Items.AddRange(New Object() {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม", "มิถุนายน", "กรกฏาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤษศจิกายน", "ธันวาคม", ""})
        Me.cCheck.Location = New System.Drawing.Point(41, 19)
        Me.cCheck.Name = "cCheck"
        Me.cCheck.Size = New System.Drawing.Size(139, 21)
        Me.cCheck.TabIndex = 1
        '
        'frm_Mounth_Sku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 218)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCustomer)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Mounth_Sku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าเข้า-ออก รายเดือน"
        Me.gbCustomer.ResumeLayout(False)
        Me.gbCustomer.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rVol As System.Windows.Forms.RadioButton
    Friend WithEvents rWeight As System.Windows.Forms.RadioButton
    Friend WithEvents rQty As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cCheck As System.Windows.Forms.ComboBox
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents cboOther1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtyear As System.Windows.Forms.TextBox
End Class
