<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetupTransportFuelPrice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAddPrice = New System.Windows.Forms.Button
        Me.grdTransportFuelPrice = New System.Windows.Forms.DataGridView
        Me.grbHeader = New System.Windows.Forms.GroupBox
        Me.txtVehicleType = New System.Windows.Forms.TextBox
        Me.txtTransportJobType = New System.Windows.Forms.TextBox
        Me.txtTransportChangeType = New System.Windows.Forms.TextBox
        Me.lblUnit1 = New System.Windows.Forms.Label
        Me.lblMinRateCBM = New System.Windows.Forms.Label
        Me.txtMinRateCBM = New System.Windows.Forms.TextBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.lblTransportChangeType = New System.Windows.Forms.Label
        Me.lblTransportJobType = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnAddFuelPriceGap = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        CType(Me.grdTransportFuelPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAddPrice
        '
        Me.btnAddPrice.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.เพิ่มรายการ
        Me.btnAddPrice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddPrice.Location = New System.Drawing.Point(12, 612)
        Me.btnAddPrice.Name = "btnAddPrice"
        Me.btnAddPrice.Size = New System.Drawing.Size(113, 42)
        Me.btnAddPrice.TabIndex = 0
        Me.btnAddPrice.Text = "เพิ่มรายการ"
        Me.btnAddPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddPrice.UseVisualStyleBackColor = True
        '
        'grdTransportFuelPrice
        '
        Me.grdTransportFuelPrice.AllowUserToAddRows = False
        Me.grdTransportFuelPrice.BackgroundColor = System.Drawing.Color.White
        Me.grdTransportFuelPrice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportFuelPrice.Location = New System.Drawing.Point(12, 139)
        Me.grdTransportFuelPrice.Name = "grdTransportFuelPrice"
        Me.grdTransportFuelPrice.RowHeadersVisible = False
        Me.grdTransportFuelPrice.RowHeadersWidth = 100
        Me.grdTransportFuelPrice.Size = New System.Drawing.Size(795, 375)
        Me.grdTransportFuelPrice.TabIndex = 1
        '
        'grbHeader
        '
        Me.grbHeader.Controls.Add(Me.txtVehicleType)
        Me.grbHeader.Controls.Add(Me.txtTransportJobType)
        Me.grbHeader.Controls.Add(Me.txtTransportChangeType)
        Me.grbHeader.Controls.Add(Me.lblUnit1)
        Me.grbHeader.Controls.Add(Me.lblMinRateCBM)
        Me.grbHeader.Controls.Add(Me.txtMinRateCBM)
        Me.grbHeader.Controls.Add(Me.lblCurrency)
        Me.grbHeader.Controls.Add(Me.cboCurrency)
        Me.grbHeader.Controls.Add(Me.txtCustomer_Id)
        Me.grbHeader.Controls.Add(Me.txtCustomer_Name)
        Me.grbHeader.Controls.Add(Me.lblVehicleType)
        Me.grbHeader.Controls.Add(Me.lblTransportChangeType)
        Me.grbHeader.Controls.Add(Me.lblTransportJobType)
        Me.grbHeader.Controls.Add(Me.lblCustomer)
        Me.grbHeader.ForeColor = System.Drawing.Color.Black
        Me.grbHeader.Location = New System.Drawing.Point(12, 1)
        Me.grbHeader.Name = "grbHeader"
        Me.grbHeader.Size = New System.Drawing.Size(795, 132)
        Me.grbHeader.TabIndex = 13
        Me.grbHeader.TabStop = False
        Me.grbHeader.Text = "ข้อกำหนดการคิดเงิน"
        '
        'txtVehicleType
        '
        Me.txtVehicleType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVehicleType.Location = New System.Drawing.Point(424, 71)
        Me.txtVehicleType.Name = "txtVehicleType"
        Me.txtVehicleType.ReadOnly = True
        Me.txtVehicleType.Size = New System.Drawing.Size(62, 20)
        Me.txtVehicleType.TabIndex = 279
        '
        'txtTransportJobType
        '
        Me.txtTransportJobType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTransportJobType.Location = New System.Drawing.Point(153, 45)
        Me.txtTransportJobType.Name = "txtTransportJobType"
        Me.txtTransportJobType.ReadOnly = True
        Me.txtTransportJobType.Size = New System.Drawing.Size(145, 20)
        Me.txtTransportJobType.TabIndex = 279
        '
        'txtTransportChangeType
        '
        Me.txtTransportChangeType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTransportChangeType.Location = New System.Drawing.Point(153, 70)
        Me.txtTransportChangeType.Name = "txtTransportChangeType"
        Me.txtTransportChangeType.ReadOnly = True
        Me.txtTransportChangeType.Size = New System.Drawing.Size(145, 20)
        Me.txtTransportChangeType.TabIndex = 279
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.Location = New System.Drawing.Point(680, 48)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.Size = New System.Drawing.Size(21, 13)
        Me.lblUnit1.TabIndex = 278
        Me.lblUnit1.Text = "m3"
        Me.lblUnit1.Visible = False
        '
        'lblMinRateCBM
        '
        Me.lblMinRateCBM.AutoSize = True
        Me.lblMinRateCBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinRateCBM.Location = New System.Drawing.Point(538, 48)
        Me.lblMinRateCBM.Name = "lblMinRateCBM"
        Me.lblMinRateCBM.Size = New System.Drawing.Size(71, 13)
        Me.lblMinRateCBM.TabIndex = 276
        Me.lblMinRateCBM.Text = "ปริมาตรขั้นต่ำ"
        Me.lblMinRateCBM.Visible = False
        '
        'txtMinRateCBM
        '
        Me.txtMinRateCBM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMinRateCBM.Location = New System.Drawing.Point(612, 45)
        Me.txtMinRateCBM.Name = "txtMinRateCBM"
        Me.txtMinRateCBM.ReadOnly = True
        Me.txtMinRateCBM.Size = New System.Drawing.Size(62, 20)
        Me.txtMinRateCBM.TabIndex = 277
        Me.txtMinRateCBM.Text = "0"
        Me.txtMinRateCBM.Visible = False
        '
        'lblCurrency
        '
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrency.Location = New System.Drawing.Point(360, 41)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(52, 23)
        Me.lblCurrency.TabIndex = 15
        Me.lblCurrency.Text = "สกุลเงิน"
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(418, 42)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(114, 21)
        Me.cboCurrency.TabIndex = 16
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(153, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(108, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(267, 19)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(265, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleType.Location = New System.Drawing.Point(358, 69)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(63, 23)
        Me.lblVehicleType.TabIndex = 8
        Me.lblVehicleType.Text = "ประเภทรถ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportChangeType
        '
        Me.lblTransportChangeType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportChangeType.Location = New System.Drawing.Point(41, 67)
        Me.lblTransportChangeType.Name = "lblTransportChangeType"
        Me.lblTransportChangeType.Size = New System.Drawing.Size(101, 23)
        Me.lblTransportChangeType.TabIndex = 4
        Me.lblTransportChangeType.Text = "ประเภทการคิด"
        Me.lblTransportChangeType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportJobType
        '
        Me.lblTransportJobType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportJobType.Location = New System.Drawing.Point(41, 42)
        Me.lblTransportJobType.Name = "lblTransportJobType"
        Me.lblTransportJobType.Size = New System.Drawing.Size(101, 23)
        Me.lblTransportJobType.TabIndex = 4
        Me.lblTransportJobType.Text = "ประเภทงานขนส่ง"
        Me.lblTransportJobType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(38, 18)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(105, 23)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า/เจ้าของงาน"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 520)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(700, 520)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 18
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnAddFuelPriceGap
        '
        Me.btnAddFuelPriceGap.Enabled = False
        Me.btnAddFuelPriceGap.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.เพิ่มรายการ
        Me.btnAddFuelPriceGap.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddFuelPriceGap.Location = New System.Drawing.Point(125, 520)
        Me.btnAddFuelPriceGap.Name = "btnAddFuelPriceGap"
        Me.btnAddFuelPriceGap.Size = New System.Drawing.Size(107, 38)
        Me.btnAddFuelPriceGap.TabIndex = 17
        Me.btnAddFuelPriceGap.Text = "เพิ่มช่วงน้ำมัน"
        Me.btnAddFuelPriceGap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddFuelPriceGap.UseVisualStyleBackColor = True
        Me.btnAddFuelPriceGap.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(238, 520)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(105, 38)
        Me.btnRefresh.TabIndex = 19
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmSetupTransportFuelPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 561)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnAddFuelPriceGap)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grbHeader)
        Me.Controls.Add(Me.btnAddPrice)
        Me.Controls.Add(Me.grdTransportFuelPrice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmSetupTransportFuelPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "การกำหนดค่าขนส่ง"
        CType(Me.grdTransportFuelPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbHeader.ResumeLayout(False)
        Me.grbHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAddPrice As System.Windows.Forms.Button
    Friend WithEvents grdTransportFuelPrice As System.Windows.Forms.DataGridView
    Friend WithEvents grbHeader As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblTransportJobType As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblMinRateCBM As System.Windows.Forms.Label
    Friend WithEvents txtMinRateCBM As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAddFuelPriceGap As System.Windows.Forms.Button
    Friend WithEvents txtTransportChangeType As System.Windows.Forms.TextBox
    Friend WithEvents lblTransportChangeType As System.Windows.Forms.Label
    Friend WithEvents txtVehicleType As System.Windows.Forms.TextBox
    Friend WithEvents txtTransportJobType As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
