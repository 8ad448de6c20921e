<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentHistory))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtKeySearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.radCusId = New System.Windows.Forms.RadioButton()
        Me.radCusName = New System.Windows.Forms.RadioButton()
        Me.lblto = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.pnLeftmenu = New System.Windows.Forms.Panel()
        Me.gbCondition = New System.Windows.Forms.GroupBox()
        Me.radPay_No = New System.Windows.Forms.RadioButton()
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker()
        Me.radNo = New System.Windows.Forms.RadioButton()
        Me.radDate = New System.Windows.Forms.RadioButton()
        Me.grdPaymentHistory = New System.Windows.Forms.DataGridView()
        Me.btnLook = New System.Windows.Forms.Button()
        Me.colPay_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPay_InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPay_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPay_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPay_Pay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPay_AmountInvoice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPay_Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPay_Addby = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPay_Detail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnLeftmenu.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        CType(Me.grdPaymentHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(900, 623)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 220
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ประเภทการประกอบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบประกอบสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(16, 169)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(25, 246)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'radCusId
        '
        Me.radCusId.AutoSize = True
        Me.radCusId.Location = New System.Drawing.Point(14, 117)
        Me.radCusId.Name = "radCusId"
        Me.radCusId.Size = New System.Drawing.Size(69, 17)
        Me.radCusId.TabIndex = 4
        Me.radCusId.Text = "รหัสลูกค้า"
        Me.radCusId.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radCusId.UseVisualStyleBackColor = True
        '
        'radCusName
        '
        Me.radCusName.AutoSize = True
        Me.radCusName.Location = New System.Drawing.Point(14, 94)
        Me.radCusName.Name = "radCusName"
        Me.radCusName.Size = New System.Drawing.Size(63, 17)
        Me.radCusName.TabIndex = 3
        Me.radCusName.Text = "ชื่อลูกค้า"
        Me.radCusName.UseVisualStyleBackColor = True
        '
        'lblto
        '
        Me.lblto.AutoSize = True
        Me.lblto.Location = New System.Drawing.Point(68, 192)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(19, 13)
        Me.lblto.TabIndex = 6
        Me.lblto.Text = "ถึง"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(16, 211)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpEndDate.TabIndex = 7
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Location = New System.Drawing.Point(0, 7)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(152, 592)
        Me.pnLeftmenu.TabIndex = 0
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.radPay_No)
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.dtpBegindate)
        Me.gbCondition.Controls.Add(Me.lblto)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.radCusId)
        Me.gbCondition.Controls.Add(Me.radCusName)
        Me.gbCondition.Controls.Add(Me.radNo)
        Me.gbCondition.Controls.Add(Me.radDate)
        Me.gbCondition.Location = New System.Drawing.Point(7, 8)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(142, 303)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'radPay_No
        '
        Me.radPay_No.AutoSize = True
        Me.radPay_No.Location = New System.Drawing.Point(15, 71)
        Me.radPay_No.Name = "radPay_No"
        Me.radPay_No.Size = New System.Drawing.Size(99, 17)
        Me.radPay_No.TabIndex = 2
        Me.radPay_No.Text = "เลขที่ใบส่งสินค้า"
        Me.radPay_No.UseVisualStyleBackColor = True
        '
        'dtpBegindate
        '
        Me.dtpBegindate.CustomFormat = "MM/dd/yyy"
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBegindate.Location = New System.Drawing.Point(16, 169)
        Me.dtpBegindate.Name = "dtpBegindate"
        Me.dtpBegindate.Size = New System.Drawing.Size(120, 20)
        Me.dtpBegindate.TabIndex = 5
        '
        'radNo
        '
        Me.radNo.AutoSize = True
        Me.radNo.Location = New System.Drawing.Point(14, 48)
        Me.radNo.Name = "radNo"
        Me.radNo.Size = New System.Drawing.Size(99, 17)
        Me.radNo.TabIndex = 1
        Me.radNo.Text = "เลขที่ใบส่งสินค้า"
        Me.radNo.UseVisualStyleBackColor = True
        '
        'radDate
        '
        Me.radDate.AutoSize = True
        Me.radDate.Checked = True
        Me.radDate.Location = New System.Drawing.Point(14, 25)
        Me.radDate.Name = "radDate"
        Me.radDate.Size = New System.Drawing.Size(93, 17)
        Me.radDate.TabIndex = 0
        Me.radDate.TabStop = True
        Me.radDate.Text = "วันที่ใบแจ้งหนี้"
        Me.radDate.UseVisualStyleBackColor = True
        '
        'grdPaymentHistory
        '
        Me.grdPaymentHistory.AllowUserToAddRows = False
        Me.grdPaymentHistory.AllowUserToDeleteRows = False
        Me.grdPaymentHistory.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdPaymentHistory.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdPaymentHistory.BackgroundColor = System.Drawing.Color.White
        Me.grdPaymentHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPaymentHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPay_No, Me.ColPay_InvoiceNo, Me.colPay_Date, Me.colPay_Customer, Me.colPay_Pay, Me.ColPay_AmountInvoice, Me.colPay_Type, Me.colPay_Addby, Me.colPay_Detail})
        Me.grdPaymentHistory.Location = New System.Drawing.Point(158, 7)
        Me.grdPaymentHistory.Name = "grdPaymentHistory"
        Me.grdPaymentHistory.ReadOnly = True
        Me.grdPaymentHistory.RowHeadersVisible = False
        Me.grdPaymentHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPaymentHistory.Size = New System.Drawing.Size(850, 592)
        Me.grdPaymentHistory.TabIndex = 1
        '
        'btnLook
        '
        Me.btnLook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnLook.Image = My.Resources.ค้นหา
        Me.btnLook.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLook.Location = New System.Drawing.Point(158, 623)
        Me.btnLook.Name = "btnLook"
        Me.btnLook.Size = New System.Drawing.Size(107, 38)
        Me.btnLook.TabIndex = 2
        Me.btnLook.Text = "ดูข้อมูล"
        Me.btnLook.UseVisualStyleBackColor = True
        '
        'colPay_No
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPay_No.DefaultCellStyle = DataGridViewCellStyle3
        Me.colPay_No.HeaderText = "เลขที่ใบชำระเงิน"
        Me.colPay_No.Name = "colPay_No"
        Me.colPay_No.ReadOnly = True
        Me.colPay_No.Width = 120
        '
        'ColPay_InvoiceNo
        '
        Me.ColPay_InvoiceNo.HeaderText = "เลขที่ใบแจ้งหนี้"
        Me.ColPay_InvoiceNo.Name = "ColPay_InvoiceNo"
        Me.ColPay_InvoiceNo.ReadOnly = True
        Me.ColPay_InvoiceNo.Width = 120
        '
        'colPay_Date
        '
        Me.colPay_Date.HeaderText = "วันที่ออก"
        Me.colPay_Date.Name = "colPay_Date"
        Me.colPay_Date.ReadOnly = True
        Me.colPay_Date.Width = 80
        '
        'colPay_Customer
        '
        Me.colPay_Customer.HeaderText = "ชื่อลูกค้า"
        Me.colPay_Customer.Name = "colPay_Customer"
        Me.colPay_Customer.ReadOnly = True
        Me.colPay_Customer.Width = 150
        '
        'colPay_Pay
        '
        Me.colPay_Pay.HeaderText = "จำนวนเงินที่จ่าย"
        Me.colPay_Pay.Name = "colPay_Pay"
        Me.colPay_Pay.ReadOnly = True
        Me.colPay_Pay.Width = 120
        '
        'ColPay_AmountInvoice
        '
        Me.ColPay_AmountInvoice.HeaderText = "จำนวนเงินคงเหลือ"
        Me.ColPay_AmountInvoice.Name = "ColPay_AmountInvoice"
        Me.ColPay_AmountInvoice.ReadOnly = True
        Me.ColPay_AmountInvoice.Width = 120
        '
        'colPay_Type
        '
        Me.colPay_Type.HeaderText = "การชำระเงิน"
        Me.colPay_Type.Name = "colPay_Type"
        Me.colPay_Type.ReadOnly = True
        Me.colPay_Type.Visible = False
        '
        'colPay_Addby
        '
        Me.colPay_Addby.HeaderText = "ธุรการ"
        Me.colPay_Addby.Name = "colPay_Addby"
        Me.colPay_Addby.ReadOnly = True
        Me.colPay_Addby.Width = 80
        '
        'colPay_Detail
        '
        Me.colPay_Detail.HeaderText = "รายละเอียด"
        Me.colPay_Detail.Name = "colPay_Detail"
        Me.colPay_Detail.ReadOnly = True
        '
        'frmPaymentHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 744)
        Me.Controls.Add(Me.btnLook)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.grdPaymentHistory)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmPaymentHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประวัติการชำระเงิน"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnLeftmenu.ResumeLayout(False)
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        CType(Me.grdPaymentHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents radCusId As System.Windows.Forms.RadioButton
    Friend WithEvents radCusName As System.Windows.Forms.RadioButton
    Friend WithEvents lblto As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents radNo As System.Windows.Forms.RadioButton
    Friend WithEvents radDate As System.Windows.Forms.RadioButton
    Friend WithEvents grdPaymentHistory As System.Windows.Forms.DataGridView
    Friend WithEvents radPay_No As System.Windows.Forms.RadioButton
    Friend WithEvents btnLook As System.Windows.Forms.Button
    Friend WithEvents colPay_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPay_InvoiceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPay_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPay_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPay_Pay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPay_AmountInvoice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPay_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPay_Addby As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPay_Detail As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
