<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTMSO_Summary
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
        Me.btnexit = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.lblSalesOrder_date = New System.Windows.Forms.Label
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Id = New System.Windows.Forms.TextBox
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtEndExpectedDeliveryDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartExpectedDeliveryDate = New System.Windows.Forms.DateTimePicker
        Me.chkExpectedDeliveryDate = New System.Windows.Forms.CheckBox
        Me.chkCustomerShipping = New System.Windows.Forms.CheckBox
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtEndSalesOrder_date = New System.Windows.Forms.DateTimePicker
        Me.dtStartSalesOrder_date = New System.Windows.Forms.DateTimePicker
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnexit
        '
        Me.btnexit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnexit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexit.Location = New System.Drawing.Point(202, 142)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(100, 38)
        Me.btnexit.TabIndex = 5
        Me.btnexit.Text = "ออก"
        Me.btnexit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(88, 142)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 4
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.lblSalesOrder_date)
        Me.gbCriteria.Controls.Add(Me.btnConsignee)
        Me.gbCriteria.Controls.Add(Me.txtConsignee_Name)
        Me.gbCriteria.Controls.Add(Me.txtConsignee_Id)
        Me.gbCriteria.Controls.Add(Me.cboDocumentStatus)
        Me.gbCriteria.Controls.Add(Me.chkStatus)
        Me.gbCriteria.Controls.Add(Me.Label1)
        Me.gbCriteria.Controls.Add(Me.dtEndExpectedDeliveryDate)
        Me.gbCriteria.Controls.Add(Me.dtStartExpectedDeliveryDate)
        Me.gbCriteria.Controls.Add(Me.chkExpectedDeliveryDate)
        Me.gbCriteria.Controls.Add(Me.chkCustomerShipping)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.dtEndSalesOrder_date)
        Me.gbCriteria.Controls.Add(Me.dtStartSalesOrder_date)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 11)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(398, 125)
        Me.gbCriteria.TabIndex = 8
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'lblSalesOrder_date
        '
        Me.lblSalesOrder_date.AutoSize = True
        Me.lblSalesOrder_date.Location = New System.Drawing.Point(17, 25)
        Me.lblSalesOrder_date.Name = "lblSalesOrder_date"
        Me.lblSalesOrder_date.Size = New System.Drawing.Size(41, 13)
        Me.lblSalesOrder_date.TabIndex = 20
        Me.lblSalesOrder_date.Text = "วันที่บิล"
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(214, 69)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 18
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConsignee_Name.Location = New System.Drawing.Point(244, 70)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(123, 20)
        Me.txtConsignee_Name.TabIndex = 19
        '
        'txtConsignee_Id
        '
        Me.txtConsignee_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConsignee_Id.Location = New System.Drawing.Point(110, 70)
        Me.txtConsignee_Id.Name = "txtConsignee_Id"
        Me.txtConsignee_Id.ReadOnly = True
        Me.txtConsignee_Id.Size = New System.Drawing.Size(98, 20)
        Me.txtConsignee_Id.TabIndex = 17
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(110, 93)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(257, 21)
        Me.cboDocumentStatus.TabIndex = 16
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(20, 94)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(57, 17)
        Me.chkStatus.TabIndex = 15
        Me.chkStatus.Text = "สถานะ"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(219, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "ถึงวันที่"
        '
        'dtEndExpectedDeliveryDate
        '
        Me.dtEndExpectedDeliveryDate.CustomFormat = ""
        Me.dtEndExpectedDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndExpectedDeliveryDate.Location = New System.Drawing.Point(270, 46)
        Me.dtEndExpectedDeliveryDate.Name = "dtEndExpectedDeliveryDate"
        Me.dtEndExpectedDeliveryDate.Size = New System.Drawing.Size(97, 20)
        Me.dtEndExpectedDeliveryDate.TabIndex = 14
        '
        'dtStartExpectedDeliveryDate
        '
        Me.dtStartExpectedDeliveryDate.CustomFormat = ""
        Me.dtStartExpectedDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartExpectedDeliveryDate.Location = New System.Drawing.Point(110, 46)
        Me.dtStartExpectedDeliveryDate.Name = "dtStartExpectedDeliveryDate"
        Me.dtStartExpectedDeliveryDate.Size = New System.Drawing.Size(103, 20)
        Me.dtStartExpectedDeliveryDate.TabIndex = 12
        '
        'chkExpectedDeliveryDate
        '
        Me.chkExpectedDeliveryDate.AutoSize = True
        Me.chkExpectedDeliveryDate.Location = New System.Drawing.Point(20, 49)
        Me.chkExpectedDeliveryDate.Name = "chkExpectedDeliveryDate"
        Me.chkExpectedDeliveryDate.Size = New System.Drawing.Size(92, 17)
        Me.chkExpectedDeliveryDate.TabIndex = 11
        Me.chkExpectedDeliveryDate.Text = "วันที่กำหนดส่ง"
        Me.chkExpectedDeliveryDate.UseVisualStyleBackColor = True
        '
        'chkCustomerShipping
        '
        Me.chkCustomerShipping.AutoSize = True
        Me.chkCustomerShipping.Location = New System.Drawing.Point(20, 71)
        Me.chkCustomerShipping.Name = "chkCustomerShipping"
        Me.chkCustomerShipping.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomerShipping.TabIndex = 5
        Me.chkCustomerShipping.Text = "ลูกค้า"
        Me.chkCustomerShipping.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(219, 25)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'dtEndSalesOrder_date
        '
        Me.dtEndSalesOrder_date.CustomFormat = ""
        Me.dtEndSalesOrder_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndSalesOrder_date.Location = New System.Drawing.Point(270, 21)
        Me.dtEndSalesOrder_date.Name = "dtEndSalesOrder_date"
        Me.dtEndSalesOrder_date.Size = New System.Drawing.Size(97, 20)
        Me.dtEndSalesOrder_date.TabIndex = 3
        '
        'dtStartSalesOrder_date
        '
        Me.dtStartSalesOrder_date.CustomFormat = ""
        Me.dtStartSalesOrder_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartSalesOrder_date.Location = New System.Drawing.Point(110, 21)
        Me.dtStartSalesOrder_date.Name = "dtStartSalesOrder_date"
        Me.dtStartSalesOrder_date.Size = New System.Drawing.Size(103, 20)
        Me.dtStartSalesOrder_date.TabIndex = 1
        '
        'frmTMSO_Summary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 189)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.OK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTMSO_Summary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปการจัดส่งสินค้า"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtEndExpectedDeliveryDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartExpectedDeliveryDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkExpectedDeliveryDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerShipping As System.Windows.Forms.CheckBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents dtEndSalesOrder_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartSalesOrder_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblSalesOrder_date As System.Windows.Forms.Label
End Class
