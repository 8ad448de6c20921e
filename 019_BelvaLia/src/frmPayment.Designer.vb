Imports WMS_STD_Master.W_Language
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayment))
        Me.txtInvoice_No = New System.Windows.Forms.TextBox
        Me.txtBill_Address = New System.Windows.Forms.TextBox
        Me.lblBill_Address = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtBill_Fax = New System.Windows.Forms.TextBox
        Me.txtBill_Phone = New System.Windows.Forms.TextBox
        Me.lblBill_Fax = New System.Windows.Forms.Label
        Me.lblBill_Phone = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblCurrencyArrears = New System.Windows.Forms.Label
        Me.txtInvoice_Amount = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCurrencyAmount = New System.Windows.Forms.Label
        Me.txtPayment_Amount = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpPayment = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPayment_No = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboPaymentType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpInvoidDate = New System.Windows.Forms.DateTimePicker
        Me.lblPaymentDate = New System.Windows.Forms.Label
        Me.lblInvoice_No = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtInvoice_No.ForeColor = System.Drawing.Color.White
        Me.txtInvoice_No.Location = New System.Drawing.Point(114, 28)
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.ReadOnly = True
        Me.txtInvoice_No.Size = New System.Drawing.Size(133, 20)
        Me.txtInvoice_No.TabIndex = 0
        '
        'txtBill_Address
        '
        Me.txtBill_Address.BackColor = System.Drawing.SystemColors.Window
        Me.txtBill_Address.Location = New System.Drawing.Point(114, 76)
        Me.txtBill_Address.Multiline = True
        Me.txtBill_Address.Name = "txtBill_Address"
        Me.txtBill_Address.ReadOnly = True
        Me.txtBill_Address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBill_Address.Size = New System.Drawing.Size(392, 41)
        Me.txtBill_Address.TabIndex = 4
        '
        'lblBill_Address
        '
        Me.lblBill_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBill_Address.Location = New System.Drawing.Point(27, 79)
        Me.lblBill_Address.Name = "lblBill_Address"
        Me.lblBill_Address.Size = New System.Drawing.Size(81, 13)
        Me.lblBill_Address.TabIndex = 247
        Me.lblBill_Address.Text = "ที่อยู่ตามบิล"
        Me.lblBill_Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.SystemColors.Window
        Me.txtCustomer_Id.Location = New System.Drawing.Point(114, 52)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 2
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.SystemColors.Window
        Me.txtCustomer_Name.Location = New System.Drawing.Point(201, 52)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(305, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(24, 54)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer.TabIndex = 245
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBill_Fax
        '
        Me.txtBill_Fax.Location = New System.Drawing.Point(356, 120)
        Me.txtBill_Fax.Name = "txtBill_Fax"
        Me.txtBill_Fax.Size = New System.Drawing.Size(149, 20)
        Me.txtBill_Fax.TabIndex = 6
        '
        'txtBill_Phone
        '
        Me.txtBill_Phone.Location = New System.Drawing.Point(114, 120)
        Me.txtBill_Phone.Name = "txtBill_Phone"
        Me.txtBill_Phone.Size = New System.Drawing.Size(133, 20)
        Me.txtBill_Phone.TabIndex = 5
        '
        'lblBill_Fax
        '
        Me.lblBill_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBill_Fax.Location = New System.Drawing.Point(291, 123)
        Me.lblBill_Fax.Name = "lblBill_Fax"
        Me.lblBill_Fax.Size = New System.Drawing.Size(59, 13)
        Me.lblBill_Fax.TabIndex = 249
        Me.lblBill_Fax.Text = "โทรสาร"
        Me.lblBill_Fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBill_Phone
        '
        Me.lblBill_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBill_Phone.Location = New System.Drawing.Point(48, 123)
        Me.lblBill_Phone.Name = "lblBill_Phone"
        Me.lblBill_Phone.Size = New System.Drawing.Size(60, 13)
        Me.lblBill_Phone.TabIndex = 248
        Me.lblBill_Phone.Text = "โทรศัพท์"
        Me.lblBill_Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtComment)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lblCurrencyArrears)
        Me.GroupBox2.Controls.Add(Me.txtInvoice_Amount)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lblCurrencyAmount)
        Me.GroupBox2.Controls.Add(Me.txtPayment_Amount)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.dtpPayment)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtPayment_No)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.cboPaymentType)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 164)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(528, 163)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการชำระเงิน"
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(114, 101)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(392, 48)
        Me.txtComment.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(25, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 24)
        Me.Label9.TabIndex = 171
        Me.Label9.Text = "หมายเหตุ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrencyArrears
        '
        Me.lblCurrencyArrears.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrencyArrears.Location = New System.Drawing.Point(224, 77)
        Me.lblCurrencyArrears.Name = "lblCurrencyArrears"
        Me.lblCurrencyArrears.Size = New System.Drawing.Size(52, 16)
        Me.lblCurrencyArrears.TabIndex = 170
        Me.lblCurrencyArrears.Text = "บาท"
        '
        'txtInvoice_Amount
        '
        Me.txtInvoice_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoice_Amount.Location = New System.Drawing.Point(114, 75)
        Me.txtInvoice_Amount.MaxLength = 35
        Me.txtInvoice_Amount.Name = "txtInvoice_Amount"
        Me.txtInvoice_Amount.ReadOnly = True
        Me.txtInvoice_Amount.Size = New System.Drawing.Size(104, 20)
        Me.txtInvoice_Amount.TabIndex = 4
        Me.txtInvoice_Amount.Text = "0"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 16)
        Me.Label8.TabIndex = 168
        Me.Label8.Text = "คงเหลือค้างชำระ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrencyAmount
        '
        Me.lblCurrencyAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrencyAmount.Location = New System.Drawing.Point(224, 51)
        Me.lblCurrencyAmount.Name = "lblCurrencyAmount"
        Me.lblCurrencyAmount.Size = New System.Drawing.Size(52, 16)
        Me.lblCurrencyAmount.TabIndex = 167
        Me.lblCurrencyAmount.Text = "บาท"
        '
        'txtPayment_Amount
        '
        Me.txtPayment_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPayment_Amount.Location = New System.Drawing.Point(114, 49)
        Me.txtPayment_Amount.MaxLength = 35
        Me.txtPayment_Amount.Name = "txtPayment_Amount"
        Me.txtPayment_Amount.Size = New System.Drawing.Size(104, 20)
        Me.txtPayment_Amount.TabIndex = 2
        Me.txtPayment_Amount.Text = "0"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "จำนวนเงินที่ชำระ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtpPayment
        '
        Me.dtpPayment.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPayment.Location = New System.Drawing.Point(356, 25)
        Me.dtpPayment.Name = "dtpPayment"
        Me.dtpPayment.Size = New System.Drawing.Size(149, 20)
        Me.dtpPayment.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(266, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 16)
        Me.Label22.TabIndex = 163
        Me.Label22.Text = "วันที่ชำระเงิน"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPayment_No
        '
        Me.txtPayment_No.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPayment_No.Location = New System.Drawing.Point(114, 25)
        Me.txtPayment_No.MaxLength = 35
        Me.txtPayment_No.Name = "txtPayment_No"
        Me.txtPayment_No.Size = New System.Drawing.Size(144, 20)
        Me.txtPayment_No.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(26, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 16)
        Me.Label21.TabIndex = 161
        Me.Label21.Text = "เลขที่อ้างอิง"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboPaymentType
        '
        Me.cboPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentType.Location = New System.Drawing.Point(356, 51)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.Size = New System.Drawing.Size(150, 21)
        Me.cboPaymentType.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(274, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "วิธีการชำระเงิน"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtpInvoidDate
        '
        Me.dtpInvoidDate.Enabled = False
        Me.dtpInvoidDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInvoidDate.Location = New System.Drawing.Point(356, 27)
        Me.dtpInvoidDate.Name = "dtpInvoidDate"
        Me.dtpInvoidDate.Size = New System.Drawing.Size(149, 20)
        Me.dtpInvoidDate.TabIndex = 1
        '
        'lblPaymentDate
        '
        Me.lblPaymentDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPaymentDate.Location = New System.Drawing.Point(253, 28)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Size = New System.Drawing.Size(97, 16)
        Me.lblPaymentDate.TabIndex = 175
        Me.lblPaymentDate.Text = "วันที่ออกเอกสาร"
        Me.lblPaymentDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInvoice_No
        '
        Me.lblInvoice_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInvoice_No.Location = New System.Drawing.Point(13, 31)
        Me.lblInvoice_No.Name = "lblInvoice_No"
        Me.lblInvoice_No.Size = New System.Drawing.Size(95, 13)
        Me.lblInvoice_No.TabIndex = 253
        Me.lblInvoice_No.Text = "เลขที่ใบแจ้งหนี้"
        Me.lblInvoice_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblInvoice_No)
        Me.GroupBox1.Controls.Add(Me.dtpInvoidDate)
        Me.GroupBox1.Controls.Add(Me.lblPaymentDate)
        Me.GroupBox1.Controls.Add(Me.txtBill_Fax)
        Me.GroupBox1.Controls.Add(Me.txtBill_Phone)
        Me.GroupBox1.Controls.Add(Me.lblBill_Fax)
        Me.GroupBox1.Controls.Add(Me.lblBill_Phone)
        Me.GroupBox1.Controls.Add(Me.txtBill_Address)
        Me.GroupBox1.Controls.Add(Me.lblBill_Address)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.lblCustomer)
        Me.GroupBox1.Controls.Add(Me.txtInvoice_No)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(527, 149)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "รายละเอียดใบแจ้งหนี้"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(434, 333)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(13, 333)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 377)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayment_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รับชำระเงิน"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtInvoice_No As System.Windows.Forms.TextBox
    Friend WithEvents txtBill_Address As System.Windows.Forms.TextBox
    Friend WithEvents lblBill_Address As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtBill_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtBill_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblBill_Fax As System.Windows.Forms.Label
    Friend WithEvents lblBill_Phone As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyArrears As System.Windows.Forms.Label
    Friend WithEvents txtInvoice_Amount As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCurrencyAmount As System.Windows.Forms.Label
    Friend WithEvents txtPayment_Amount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpPayment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPayment_No As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpInvoidDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPaymentDate As System.Windows.Forms.Label
    Friend WithEvents lblInvoice_No As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
