<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderTruckIn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderTruckIn))
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.gbJobTime = New System.Windows.Forms.GroupBox
        Me.lblTime_Outgate = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.lblTime_Ingate = New System.Windows.Forms.Label
        Me.txtTime_Start = New System.Windows.Forms.TextBox
        Me.txtTime_Outgate = New System.Windows.Forms.TextBox
        Me.txtTime_Finish = New System.Windows.Forms.TextBox
        Me.txtTime_Ingate = New System.Windows.Forms.TextBox
        Me.lblFinish = New System.Windows.Forms.Label
        Me.gbTruckInfo = New System.Windows.Forms.GroupBox
        Me.btnTrasportTo = New System.Windows.Forms.Button
        Me.btnTrasportFrom = New System.Windows.Forms.Button
        Me.txtTrasport_To = New System.Windows.Forms.TextBox
        Me.lblTransportTo = New System.Windows.Forms.Label
        Me.btnShippingLocation = New System.Windows.Forms.Button
        Me.btnAddTruck_Size = New System.Windows.Forms.Button
        Me.btnAddContainer_Size = New System.Windows.Forms.Button
        Me.txtDriver_Name = New System.Windows.Forms.TextBox
        Me.txtTransport_From = New System.Windows.Forms.TextBox
        Me.lblDriver_Name = New System.Windows.Forms.Label
        Me.txtRound1 = New System.Windows.Forms.TextBox
        Me.lblTripNo = New System.Windows.Forms.Label
        Me.lblTransport_From = New System.Windows.Forms.Label
        Me.lblDestination = New System.Windows.Forms.Label
        Me.lblTruck_Size = New System.Windows.Forms.Label
        Me.cboTruck_Size = New System.Windows.Forms.ComboBox
        Me.cboShippingLocation = New System.Windows.Forms.ComboBox
        Me.txtContainer_No = New System.Windows.Forms.TextBox
        Me.lblTruckNo = New System.Windows.Forms.Label
        Me.lblContainer_No = New System.Windows.Forms.Label
        Me.lblContraine_Size = New System.Windows.Forms.Label
        Me.txtTruck_No = New System.Windows.Forms.TextBox
        Me.cboContainer_Size = New System.Windows.Forms.ComboBox
        Me.gbJobTime.SuspendLayout()
        Me.gbTruckInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "หมายเลขตู้"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ขนาดตู้"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "หมายเลขรถ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ประเภทรถ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ชื่อคนขับ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "รับสินค้าจาก"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "ปลายทางส่ง"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "เวลา In Gate"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "เวลา Out Gate"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "เวลา Start"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "เวลา Finish"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(11, 243)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(384, 243)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(110, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'gbJobTime
        '
        Me.gbJobTime.Controls.Add(Me.lblTime_Outgate)
        Me.gbJobTime.Controls.Add(Me.lblStart)
        Me.gbJobTime.Controls.Add(Me.lblTime_Ingate)
        Me.gbJobTime.Controls.Add(Me.txtTime_Start)
        Me.gbJobTime.Controls.Add(Me.txtTime_Outgate)
        Me.gbJobTime.Controls.Add(Me.txtTime_Finish)
        Me.gbJobTime.Controls.Add(Me.txtTime_Ingate)
        Me.gbJobTime.Controls.Add(Me.lblFinish)
        Me.gbJobTime.Location = New System.Drawing.Point(12, 170)
        Me.gbJobTime.Name = "gbJobTime"
        Me.gbJobTime.Size = New System.Drawing.Size(482, 67)
        Me.gbJobTime.TabIndex = 1
        Me.gbJobTime.TabStop = False
        Me.gbJobTime.Text = "เวลาเข้าออก"
        '
        'lblTime_Outgate
        '
        Me.lblTime_Outgate.Location = New System.Drawing.Point(251, 36)
        Me.lblTime_Outgate.Name = "lblTime_Outgate"
        Me.lblTime_Outgate.Size = New System.Drawing.Size(79, 17)
        Me.lblTime_Outgate.TabIndex = 6
        Me.lblTime_Outgate.Text = "เวลา Out Gate"
        Me.lblTime_Outgate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStart
        '
        Me.lblStart.Location = New System.Drawing.Point(11, 36)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(85, 15)
        Me.lblStart.TabIndex = 2
        Me.lblStart.Text = "เวลาเริ่มลงสินค้า"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime_Ingate
        '
        Me.lblTime_Ingate.Location = New System.Drawing.Point(8, 16)
        Me.lblTime_Ingate.Name = "lblTime_Ingate"
        Me.lblTime_Ingate.Size = New System.Drawing.Size(90, 13)
        Me.lblTime_Ingate.TabIndex = 0
        Me.lblTime_Ingate.Text = "เวลา In Gate"
        Me.lblTime_Ingate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTime_Start
        '
        Me.txtTime_Start.Location = New System.Drawing.Point(104, 36)
        Me.txtTime_Start.Name = "txtTime_Start"
        Me.txtTime_Start.Size = New System.Drawing.Size(112, 20)
        Me.txtTime_Start.TabIndex = 3
        '
        'txtTime_Outgate
        '
        Me.txtTime_Outgate.Location = New System.Drawing.Point(330, 36)
        Me.txtTime_Outgate.Name = "txtTime_Outgate"
        Me.txtTime_Outgate.Size = New System.Drawing.Size(112, 20)
        Me.txtTime_Outgate.TabIndex = 7
        '
        'txtTime_Finish
        '
        Me.txtTime_Finish.Location = New System.Drawing.Point(330, 13)
        Me.txtTime_Finish.Name = "txtTime_Finish"
        Me.txtTime_Finish.Size = New System.Drawing.Size(112, 20)
        Me.txtTime_Finish.TabIndex = 5
        '
        'txtTime_Ingate
        '
        Me.txtTime_Ingate.Location = New System.Drawing.Point(104, 13)
        Me.txtTime_Ingate.Name = "txtTime_Ingate"
        Me.txtTime_Ingate.Size = New System.Drawing.Size(112, 20)
        Me.txtTime_Ingate.TabIndex = 1
        '
        'lblFinish
        '
        Me.lblFinish.Location = New System.Drawing.Point(237, 16)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.Size = New System.Drawing.Size(92, 17)
        Me.lblFinish.TabIndex = 4
        Me.lblFinish.Text = "เวลาลงสินค้าเสร็จ"
        Me.lblFinish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTruckInfo
        '
        Me.gbTruckInfo.Controls.Add(Me.btnTrasportTo)
        Me.gbTruckInfo.Controls.Add(Me.btnTrasportFrom)
        Me.gbTruckInfo.Controls.Add(Me.txtTrasport_To)
        Me.gbTruckInfo.Controls.Add(Me.lblTransportTo)
        Me.gbTruckInfo.Controls.Add(Me.btnShippingLocation)
        Me.gbTruckInfo.Controls.Add(Me.btnAddTruck_Size)
        Me.gbTruckInfo.Controls.Add(Me.btnAddContainer_Size)
        Me.gbTruckInfo.Controls.Add(Me.txtDriver_Name)
        Me.gbTruckInfo.Controls.Add(Me.txtTransport_From)
        Me.gbTruckInfo.Controls.Add(Me.lblDriver_Name)
        Me.gbTruckInfo.Controls.Add(Me.txtRound1)
        Me.gbTruckInfo.Controls.Add(Me.lblTripNo)
        Me.gbTruckInfo.Controls.Add(Me.lblTransport_From)
        Me.gbTruckInfo.Controls.Add(Me.lblDestination)
        Me.gbTruckInfo.Controls.Add(Me.lblTruck_Size)
        Me.gbTruckInfo.Controls.Add(Me.cboTruck_Size)
        Me.gbTruckInfo.Controls.Add(Me.cboShippingLocation)
        Me.gbTruckInfo.Controls.Add(Me.txtContainer_No)
        Me.gbTruckInfo.Controls.Add(Me.lblTruckNo)
        Me.gbTruckInfo.Controls.Add(Me.lblContainer_No)
        Me.gbTruckInfo.Controls.Add(Me.lblContraine_Size)
        Me.gbTruckInfo.Controls.Add(Me.txtTruck_No)
        Me.gbTruckInfo.Controls.Add(Me.cboContainer_Size)
        Me.gbTruckInfo.Location = New System.Drawing.Point(12, 12)
        Me.gbTruckInfo.Name = "gbTruckInfo"
        Me.gbTruckInfo.Size = New System.Drawing.Size(482, 152)
        Me.gbTruckInfo.TabIndex = 0
        Me.gbTruckInfo.TabStop = False
        Me.gbTruckInfo.Text = "รายละเอียดตู้ / รถ"
        '
        'btnTrasportTo
        '
        Me.btnTrasportTo.Location = New System.Drawing.Point(443, 95)
        Me.btnTrasportTo.Name = "btnTrasportTo"
        Me.btnTrasportTo.Size = New System.Drawing.Size(24, 23)
        Me.btnTrasportTo.TabIndex = 22
        Me.btnTrasportTo.TabStop = False
        Me.btnTrasportTo.Text = "..."
        Me.btnTrasportTo.UseVisualStyleBackColor = True
        '
        'btnTrasportFrom
        '
        Me.btnTrasportFrom.Location = New System.Drawing.Point(219, 93)
        Me.btnTrasportFrom.Name = "btnTrasportFrom"
        Me.btnTrasportFrom.Size = New System.Drawing.Size(24, 23)
        Me.btnTrasportFrom.TabIndex = 9
        Me.btnTrasportFrom.TabStop = False
        Me.btnTrasportFrom.Text = "..."
        Me.btnTrasportFrom.UseVisualStyleBackColor = True
        '
        'txtTrasport_To
        '
        Me.txtTrasport_To.Location = New System.Drawing.Point(329, 97)
        Me.txtTrasport_To.Name = "txtTrasport_To"
        Me.txtTrasport_To.Size = New System.Drawing.Size(113, 20)
        Me.txtTrasport_To.TabIndex = 21
        '
        'lblTransportTo
        '
        Me.lblTransportTo.Location = New System.Drawing.Point(255, 97)
        Me.lblTransportTo.Name = "lblTransportTo"
        Me.lblTransportTo.Size = New System.Drawing.Size(70, 14)
        Me.lblTransportTo.TabIndex = 20
        Me.lblTransportTo.Text = "ปลายทางส่ง"
        Me.lblTransportTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnShippingLocation
        '
        Me.btnShippingLocation.Location = New System.Drawing.Point(443, 68)
        Me.btnShippingLocation.Name = "btnShippingLocation"
        Me.btnShippingLocation.Size = New System.Drawing.Size(24, 23)
        Me.btnShippingLocation.TabIndex = 19
        Me.btnShippingLocation.Text = "+"
        Me.btnShippingLocation.UseVisualStyleBackColor = True
        Me.btnShippingLocation.Visible = False
        '
        'btnAddTruck_Size
        '
        Me.btnAddTruck_Size.Location = New System.Drawing.Point(443, 45)
        Me.btnAddTruck_Size.Name = "btnAddTruck_Size"
        Me.btnAddTruck_Size.Size = New System.Drawing.Size(24, 23)
        Me.btnAddTruck_Size.TabIndex = 16
        Me.btnAddTruck_Size.Text = "+"
        Me.btnAddTruck_Size.UseVisualStyleBackColor = True
        '
        'btnAddContainer_Size
        '
        Me.btnAddContainer_Size.Location = New System.Drawing.Point(443, 21)
        Me.btnAddContainer_Size.Name = "btnAddContainer_Size"
        Me.btnAddContainer_Size.Size = New System.Drawing.Size(24, 23)
        Me.btnAddContainer_Size.TabIndex = 13
        Me.btnAddContainer_Size.Text = "+"
        Me.btnAddContainer_Size.UseVisualStyleBackColor = True
        '
        'txtDriver_Name
        '
        Me.txtDriver_Name.Location = New System.Drawing.Point(103, 68)
        Me.txtDriver_Name.Name = "txtDriver_Name"
        Me.txtDriver_Name.Size = New System.Drawing.Size(113, 20)
        Me.txtDriver_Name.TabIndex = 5
        '
        'txtTransport_From
        '
        Me.txtTransport_From.Location = New System.Drawing.Point(103, 95)
        Me.txtTransport_From.Name = "txtTransport_From"
        Me.txtTransport_From.Size = New System.Drawing.Size(113, 20)
        Me.txtTransport_From.TabIndex = 7
        '
        'lblDriver_Name
        '
        Me.lblDriver_Name.Location = New System.Drawing.Point(35, 70)
        Me.lblDriver_Name.Name = "lblDriver_Name"
        Me.lblDriver_Name.Size = New System.Drawing.Size(62, 14)
        Me.lblDriver_Name.TabIndex = 4
        Me.lblDriver_Name.Text = "ชื่อคนขับ"
        Me.lblDriver_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRound1
        '
        Me.txtRound1.Location = New System.Drawing.Point(103, 119)
        Me.txtRound1.Name = "txtRound1"
        Me.txtRound1.Size = New System.Drawing.Size(113, 20)
        Me.txtRound1.TabIndex = 10
        '
        'lblTripNo
        '
        Me.lblTripNo.AutoSize = True
        Me.lblTripNo.Location = New System.Drawing.Point(47, 122)
        Me.lblTripNo.Name = "lblTripNo"
        Me.lblTripNo.Size = New System.Drawing.Size(51, 13)
        Me.lblTripNo.TabIndex = 8
        Me.lblTripNo.Text = "รอบขนส่ง"
        '
        'lblTransport_From
        '
        Me.lblTransport_From.Location = New System.Drawing.Point(28, 98)
        Me.lblTransport_From.Name = "lblTransport_From"
        Me.lblTransport_From.Size = New System.Drawing.Size(69, 15)
        Me.lblTransport_From.TabIndex = 6
        Me.lblTransport_From.Text = "รับสินค้าจาก"
        Me.lblTransport_From.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDestination
        '
        Me.lblDestination.AutoSize = True
        Me.lblDestination.Location = New System.Drawing.Point(259, 74)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(64, 13)
        Me.lblDestination.TabIndex = 17
        Me.lblDestination.Text = "สถานที่จัดส่ง"
        Me.lblDestination.Visible = False
        '
        'lblTruck_Size
        '
        Me.lblTruck_Size.Location = New System.Drawing.Point(259, 51)
        Me.lblTruck_Size.Name = "lblTruck_Size"
        Me.lblTruck_Size.Size = New System.Drawing.Size(64, 13)
        Me.lblTruck_Size.TabIndex = 14
        Me.lblTruck_Size.Text = "ประเภทรถ"
        Me.lblTruck_Size.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTruck_Size
        '
        Me.cboTruck_Size.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTruck_Size.FormattingEnabled = True
        Me.cboTruck_Size.Location = New System.Drawing.Point(329, 46)
        Me.cboTruck_Size.Name = "cboTruck_Size"
        Me.cboTruck_Size.Size = New System.Drawing.Size(113, 21)
        Me.cboTruck_Size.TabIndex = 15
        '
        'cboShippingLocation
        '
        Me.cboShippingLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShippingLocation.FormattingEnabled = True
        Me.cboShippingLocation.Location = New System.Drawing.Point(329, 70)
        Me.cboShippingLocation.Name = "cboShippingLocation"
        Me.cboShippingLocation.Size = New System.Drawing.Size(113, 21)
        Me.cboShippingLocation.TabIndex = 18
        Me.cboShippingLocation.Visible = False
        '
        'txtContainer_No
        '
        Me.txtContainer_No.Location = New System.Drawing.Point(103, 20)
        Me.txtContainer_No.Name = "txtContainer_No"
        Me.txtContainer_No.Size = New System.Drawing.Size(113, 20)
        Me.txtContainer_No.TabIndex = 1
        '
        'lblTruckNo
        '
        Me.lblTruckNo.Location = New System.Drawing.Point(31, 46)
        Me.lblTruckNo.Name = "lblTruckNo"
        Me.lblTruckNo.Size = New System.Drawing.Size(70, 15)
        Me.lblTruckNo.TabIndex = 2
        Me.lblTruckNo.Text = "หมายเลขรถ"
        Me.lblTruckNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContainer_No
        '
        Me.lblContainer_No.Location = New System.Drawing.Point(3, 22)
        Me.lblContainer_No.Name = "lblContainer_No"
        Me.lblContainer_No.Size = New System.Drawing.Size(100, 17)
        Me.lblContainer_No.TabIndex = 0
        Me.lblContainer_No.Text = "หมายเลขตู้ (CTNR)"
        Me.lblContainer_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContraine_Size
        '
        Me.lblContraine_Size.Location = New System.Drawing.Point(270, 25)
        Me.lblContraine_Size.Name = "lblContraine_Size"
        Me.lblContraine_Size.Size = New System.Drawing.Size(53, 16)
        Me.lblContraine_Size.TabIndex = 11
        Me.lblContraine_Size.Text = "ขนาดตู้"
        Me.lblContraine_Size.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTruck_No
        '
        Me.txtTruck_No.Location = New System.Drawing.Point(103, 45)
        Me.txtTruck_No.Name = "txtTruck_No"
        Me.txtTruck_No.Size = New System.Drawing.Size(113, 20)
        Me.txtTruck_No.TabIndex = 3
        '
        'cboContainer_Size
        '
        Me.cboContainer_Size.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContainer_Size.FormattingEnabled = True
        Me.cboContainer_Size.Location = New System.Drawing.Point(329, 22)
        Me.cboContainer_Size.Name = "cboContainer_Size"
        Me.cboContainer_Size.Size = New System.Drawing.Size(113, 21)
        Me.cboContainer_Size.TabIndex = 12
        '
        'frmOrderTruckIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 292)
        Me.Controls.Add(Me.gbJobTime)
        Me.Controls.Add(Me.gbTruckInfo)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderTruckIn"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายละเอียดตู้ / รถ"
        Me.gbJobTime.ResumeLayout(False)
        Me.gbJobTime.PerformLayout()
        Me.gbTruckInfo.ResumeLayout(False)
        Me.gbTruckInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbJobTime As System.Windows.Forms.GroupBox
    Friend WithEvents lblTime_Outgate As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents lblTime_Ingate As System.Windows.Forms.Label
    Friend WithEvents txtTime_Start As System.Windows.Forms.TextBox
    Friend WithEvents txtTime_Outgate As System.Windows.Forms.TextBox
    Friend WithEvents txtTime_Finish As System.Windows.Forms.TextBox
    Friend WithEvents txtTime_Ingate As System.Windows.Forms.TextBox
    Friend WithEvents lblFinish As System.Windows.Forms.Label
    Friend WithEvents gbTruckInfo As System.Windows.Forms.GroupBox
    Friend WithEvents btnShippingLocation As System.Windows.Forms.Button
    Friend WithEvents btnAddTruck_Size As System.Windows.Forms.Button
    Friend WithEvents btnAddContainer_Size As System.Windows.Forms.Button
    Friend WithEvents txtDriver_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtTransport_From As System.Windows.Forms.TextBox
    Friend WithEvents lblDriver_Name As System.Windows.Forms.Label
    Friend WithEvents txtRound1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTripNo As System.Windows.Forms.Label
    Friend WithEvents lblTransport_From As System.Windows.Forms.Label
    Friend WithEvents lblDestination As System.Windows.Forms.Label
    Friend WithEvents lblTruck_Size As System.Windows.Forms.Label
    Friend WithEvents cboTruck_Size As System.Windows.Forms.ComboBox
    Friend WithEvents cboShippingLocation As System.Windows.Forms.ComboBox
    Friend WithEvents txtContainer_No As System.Windows.Forms.TextBox
    Friend WithEvents lblTruckNo As System.Windows.Forms.Label
    Friend WithEvents lblContainer_No As System.Windows.Forms.Label
    Friend WithEvents lblContraine_Size As System.Windows.Forms.Label
    Friend WithEvents txtTruck_No As System.Windows.Forms.TextBox
    Friend WithEvents cboContainer_Size As System.Windows.Forms.ComboBox
    Friend WithEvents txtTrasport_To As System.Windows.Forms.TextBox
    Friend WithEvents lblTransportTo As System.Windows.Forms.Label
    Friend WithEvents btnTrasportFrom As System.Windows.Forms.Button
    Friend WithEvents btnTrasportTo As System.Windows.Forms.Button
End Class
