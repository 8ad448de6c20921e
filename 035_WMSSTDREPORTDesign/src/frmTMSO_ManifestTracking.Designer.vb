<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTMSO_ManifestTracking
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
        Me.lblToDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtStartDate = New System.Windows.Forms.DateTimePicker
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.chkOverDate_DeliveryToDestination = New System.Windows.Forms.CheckBox
        Me.chkOverDate_DocReturnedToOwner = New System.Windows.Forms.CheckBox
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnexit
        '
        Me.btnexit.Image = Global.WMS_STD_REPORT_Design.My.Resources.Resources.ออกจากระบบ
        Me.btnexit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexit.Location = New System.Drawing.Point(182, 172)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(100, 38)
        Me.btnexit.TabIndex = 5
        Me.btnexit.Text = "ออก"
        Me.btnexit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.WMS_STD_REPORT_Design.My.Resources.Resources.เลือกรายการ
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(68, 172)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 4
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.chkOverDate_DocReturnedToOwner)
        Me.gbCriteria.Controls.Add(Me.chkOverDate_DeliveryToDestination)
        Me.gbCriteria.Controls.Add(Me.lblCustomer)
        Me.gbCriteria.Controls.Add(Me.lblToDate)
        Me.gbCriteria.Controls.Add(Me.lblFromDate)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Controls.Add(Me.dtEndDate)
        Me.gbCriteria.Controls.Add(Me.dtStartDate)
        Me.gbCriteria.Location = New System.Drawing.Point(4, 12)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(350, 149)
        Me.gbCriteria.TabIndex = 6
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(189, 25)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(40, 13)
        Me.lblToDate.TabIndex = 2
        Me.lblToDate.Text = "ถึงวันที่"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(37, 25)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(55, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "ตั้งแต่วันที่"
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(95, 47)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(237, 21)
        Me.cboCustomer.TabIndex = 4
        '
        'dtEndDate
        '
        Me.dtEndDate.CustomFormat = ""
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEndDate.Location = New System.Drawing.Point(235, 21)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(97, 20)
        Me.dtEndDate.TabIndex = 3
        '
        'dtStartDate
        '
        Me.dtStartDate.CustomFormat = ""
        Me.dtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartDate.Location = New System.Drawing.Point(95, 21)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Size = New System.Drawing.Size(90, 20)
        Me.dtStartDate.TabIndex = 1
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Location = New System.Drawing.Point(60, 51)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(32, 13)
        Me.lblCustomer.TabIndex = 5
        Me.lblCustomer.Text = "ลูกค้า"
        '
        'chkOverDate_DeliveryToDestination
        '
        Me.chkOverDate_DeliveryToDestination.AutoSize = True
        Me.chkOverDate_DeliveryToDestination.Location = New System.Drawing.Point(10, 89)
        Me.chkOverDate_DeliveryToDestination.Name = "chkOverDate_DeliveryToDestination"
        Me.chkOverDate_DeliveryToDestination.Size = New System.Drawing.Size(187, 17)
        Me.chkOverDate_DeliveryToDestination.TabIndex = 6
        Me.chkOverDate_DeliveryToDestination.Text = "รายการที่ถึงปลายทางช้ากว่ากำหนด"
        Me.chkOverDate_DeliveryToDestination.UseVisualStyleBackColor = True
        '
        'chkOverDate_DocReturnedToOwner
        '
        Me.chkOverDate_DocReturnedToOwner.AutoSize = True
        Me.chkOverDate_DocReturnedToOwner.Location = New System.Drawing.Point(11, 112)
        Me.chkOverDate_DocReturnedToOwner.Name = "chkOverDate_DocReturnedToOwner"
        Me.chkOverDate_DocReturnedToOwner.Size = New System.Drawing.Size(154, 17)
        Me.chkOverDate_DocReturnedToOwner.TabIndex = 7
        Me.chkOverDate_DocReturnedToOwner.Text = "รายการคืนบิลช้ากว่ากำหนด"
        Me.chkOverDate_DocReturnedToOwner.UseVisualStyleBackColor = True
        '
        'frmTMSO_ManifestTracking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 224)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.OK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTMSO_Tracking"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานเปรียบเทียบเวลาการจัดส่งตามบิล"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents chkOverDate_DocReturnedToOwner As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverDate_DeliveryToDestination As System.Windows.Forms.CheckBox
End Class
