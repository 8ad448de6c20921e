<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVehicle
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
        Me.lblVehicleID = New System.Windows.Forms.Label
        Me.lblVehicleNo = New System.Windows.Forms.Label
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.lblMaxWeight = New System.Windows.Forms.Label
        Me.lblUnitMaxWeight = New System.Windows.Forms.Label
        Me.lblMaxVolume = New System.Windows.Forms.Label
        Me.lblUnitMaxVolume = New System.Windows.Forms.Label
        Me.lblMaxPallet = New System.Windows.Forms.Label
        Me.lblUnitPallet = New System.Windows.Forms.Label
        Me.lblPurchaseDate = New System.Windows.Forms.Label
        Me.lblColour = New System.Windows.Forms.Label
        Me.lblMake = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblComemt = New System.Windows.Forms.Label
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.txtVehicleID = New System.Windows.Forms.TextBox
        Me.txtVehicleNo = New System.Windows.Forms.TextBox
        Me.cboVehicleType = New System.Windows.Forms.ComboBox
        Me.dptPurchaseDate = New System.Windows.Forms.DateTimePicker
        Me.txtMaxWeight = New System.Windows.Forms.TextBox
        Me.txtMaxVolume = New System.Windows.Forms.TextBox
        Me.txtMaxPallet = New System.Windows.Forms.TextBox
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.txtColour = New System.Windows.Forms.TextBox
        Me.txtMake = New System.Windows.Forms.TextBox
        Me.txtstr2 = New System.Windows.Forms.TextBox
        Me.txtstr1 = New System.Windows.Forms.TextBox
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.gbVehicleMaxQty = New System.Windows.Forms.GroupBox
        Me.gbCharacteristic = New System.Windows.Forms.GroupBox
        Me.lblYear = New System.Windows.Forms.Label
        Me.gbOwnership = New System.Windows.Forms.GroupBox
        Me.cbCarrier = New System.Windows.Forms.ComboBox
        Me.rdoCarrierOwned = New System.Windows.Forms.RadioButton
        Me.rdoFreelance = New System.Windows.Forms.RadioButton
        Me.rdoCompanyOwned = New System.Windows.Forms.RadioButton
        Me.txtDriver_Id = New System.Windows.Forms.TextBox
        Me.txtDriver_Name = New System.Windows.Forms.TextBox
        Me.btnSearchDriver = New System.Windows.Forms.Button
        Me.lblDriver = New System.Windows.Forms.Label
        Me.gbVehicleMaxQty.SuspendLayout()
        Me.gbCharacteristic.SuspendLayout()
        Me.gbOwnership.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVehicleID
        '
        Me.lblVehicleID.AutoSize = True
        Me.lblVehicleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleID.Location = New System.Drawing.Point(13, 12)
        Me.lblVehicleID.Name = "lblVehicleID"
        Me.lblVehicleID.Size = New System.Drawing.Size(72, 13)
        Me.lblVehicleID.TabIndex = 0
        Me.lblVehicleID.Text = "หมายเลขรถ"
        Me.lblVehicleID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVehicleNo
        '
        Me.lblVehicleNo.AutoSize = True
        Me.lblVehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleNo.Location = New System.Drawing.Point(18, 36)
        Me.lblVehicleNo.Name = "lblVehicleNo"
        Me.lblVehicleNo.Size = New System.Drawing.Size(67, 13)
        Me.lblVehicleNo.TabIndex = 1
        Me.lblVehicleNo.Text = "ทะเบียนรถ"
        Me.lblVehicleNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVehicleType
        '
        Me.lblVehicleType.AutoSize = True
        Me.lblVehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleType.Location = New System.Drawing.Point(234, 12)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(65, 13)
        Me.lblVehicleType.TabIndex = 2
        Me.lblVehicleType.Text = "ประเภทรถ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMaxWeight
        '
        Me.lblMaxWeight.AutoSize = True
        Me.lblMaxWeight.Location = New System.Drawing.Point(35, 22)
        Me.lblMaxWeight.Name = "lblMaxWeight"
        Me.lblMaxWeight.Size = New System.Drawing.Size(99, 13)
        Me.lblMaxWeight.TabIndex = 4
        Me.lblMaxWeight.Text = "น้ำหนักบรรทุกสูงสุด"
        Me.lblMaxWeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnitMaxWeight
        '
        Me.lblUnitMaxWeight.AutoSize = True
        Me.lblUnitMaxWeight.Location = New System.Drawing.Point(261, 22)
        Me.lblUnitMaxWeight.Name = "lblUnitMaxWeight"
        Me.lblUnitMaxWeight.Size = New System.Drawing.Size(66, 13)
        Me.lblUnitMaxWeight.TabIndex = 5
        Me.lblUnitMaxWeight.Text = "กิโลกรัม (kg)"
        '
        'lblMaxVolume
        '
        Me.lblMaxVolume.AutoSize = True
        Me.lblMaxVolume.Location = New System.Drawing.Point(35, 46)
        Me.lblMaxVolume.Name = "lblMaxVolume"
        Me.lblMaxVolume.Size = New System.Drawing.Size(102, 13)
        Me.lblMaxVolume.TabIndex = 6
        Me.lblMaxVolume.Text = "ปริมาตรบรรทุกสูงสุด"
        Me.lblMaxVolume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnitMaxVolume
        '
        Me.lblUnitMaxVolume.AutoSize = True
        Me.lblUnitMaxVolume.Location = New System.Drawing.Point(261, 46)
        Me.lblUnitMaxVolume.Name = "lblUnitMaxVolume"
        Me.lblUnitMaxVolume.Size = New System.Drawing.Size(56, 13)
        Me.lblUnitMaxVolume.TabIndex = 7
        Me.lblUnitMaxVolume.Text = "ลบ.ม. (m3)"
        '
        'lblMaxPallet
        '
        Me.lblMaxPallet.AutoSize = True
        Me.lblMaxPallet.Location = New System.Drawing.Point(40, 69)
        Me.lblMaxPallet.Name = "lblMaxPallet"
        Me.lblMaxPallet.Size = New System.Drawing.Size(95, 13)
        Me.lblMaxPallet.TabIndex = 8
        Me.lblMaxPallet.Text = "จำนวนพาเลทสูงสุด"
        Me.lblMaxPallet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnitPallet
        '
        Me.lblUnitPallet.AutoSize = True
        Me.lblUnitPallet.Location = New System.Drawing.Point(261, 69)
        Me.lblUnitPallet.Name = "lblUnitPallet"
        Me.lblUnitPallet.Size = New System.Drawing.Size(38, 13)
        Me.lblUnitPallet.TabIndex = 9
        Me.lblUnitPallet.Text = "พาเลท"
        '
        'lblPurchaseDate
        '
        Me.lblPurchaseDate.AutoSize = True
        Me.lblPurchaseDate.Location = New System.Drawing.Point(18, 92)
        Me.lblPurchaseDate.Name = "lblPurchaseDate"
        Me.lblPurchaseDate.Size = New System.Drawing.Size(41, 13)
        Me.lblPurchaseDate.TabIndex = 10
        Me.lblPurchaseDate.Text = "วันที่ชื้อ"
        Me.lblPurchaseDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColour
        '
        Me.lblColour.AutoSize = True
        Me.lblColour.Location = New System.Drawing.Point(33, 21)
        Me.lblColour.Name = "lblColour"
        Me.lblColour.Size = New System.Drawing.Size(26, 13)
        Me.lblColour.TabIndex = 11
        Me.lblColour.Text = "สีรถ"
        Me.lblColour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMake
        '
        Me.lblMake.AutoSize = True
        Me.lblMake.Location = New System.Drawing.Point(32, 47)
        Me.lblMake.Name = "lblMake"
        Me.lblMake.Size = New System.Drawing.Size(27, 13)
        Me.lblMake.TabIndex = 12
        Me.lblMake.Text = "ยี่ห้อ"
        Me.lblMake.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(38, 68)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(21, 13)
        Me.lblModel.TabIndex = 13
        Me.lblModel.Text = "รุ่น"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComemt
        '
        Me.lblComemt.AutoSize = True
        Me.lblComemt.Location = New System.Drawing.Point(9, 117)
        Me.lblComemt.Name = "lblComemt"
        Me.lblComemt.Size = New System.Drawing.Size(52, 13)
        Me.lblComemt.TabIndex = 14
        Me.lblComemt.Text = "หมายเหตุ"
        Me.lblComemt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStr2
        '
        Me.lblStr2.AutoSize = True
        Me.lblStr2.Location = New System.Drawing.Point(224, 69)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(58, 13)
        Me.lblStr2.TabIndex = 15
        Me.lblStr2.Text = "เลขที่อ้างอิง"
        '
        'lblStr1
        '
        Me.lblStr1.AutoSize = True
        Me.lblStr1.Location = New System.Drawing.Point(209, 44)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(75, 13)
        Me.lblStr1.TabIndex = 17
        Me.lblStr1.Text = "หมายเลขตัวถัง"
        '
        'txtVehicleID
        '
        Me.txtVehicleID.Location = New System.Drawing.Point(85, 9)
        Me.txtVehicleID.MaxLength = 50
        Me.txtVehicleID.Name = "txtVehicleID"
        Me.txtVehicleID.Size = New System.Drawing.Size(133, 20)
        Me.txtVehicleID.TabIndex = 0
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.Location = New System.Drawing.Point(85, 34)
        Me.txtVehicleNo.MaxLength = 50
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.Size = New System.Drawing.Size(133, 20)
        Me.txtVehicleNo.TabIndex = 1
        '
        'cboVehicleType
        '
        Me.cboVehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVehicleType.FormattingEnabled = True
        Me.cboVehicleType.Location = New System.Drawing.Point(305, 8)
        Me.cboVehicleType.Name = "cboVehicleType"
        Me.cboVehicleType.Size = New System.Drawing.Size(151, 21)
        Me.cboVehicleType.TabIndex = 2
        '
        'dptPurchaseDate
        '
        Me.dptPurchaseDate.CustomFormat = ""
        Me.dptPurchaseDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dptPurchaseDate.Location = New System.Drawing.Point(67, 90)
        Me.dptPurchaseDate.Name = "dptPurchaseDate"
        Me.dptPurchaseDate.Size = New System.Drawing.Size(133, 20)
        Me.dptPurchaseDate.TabIndex = 3
        '
        'txtMaxWeight
        '
        Me.txtMaxWeight.Location = New System.Drawing.Point(142, 19)
        Me.txtMaxWeight.MaxLength = 9
        Me.txtMaxWeight.Name = "txtMaxWeight"
        Me.txtMaxWeight.Size = New System.Drawing.Size(115, 20)
        Me.txtMaxWeight.TabIndex = 0
        Me.txtMaxWeight.Text = "0"
        Me.txtMaxWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxVolume
        '
        Me.txtMaxVolume.Location = New System.Drawing.Point(142, 42)
        Me.txtMaxVolume.MaxLength = 9
        Me.txtMaxVolume.Name = "txtMaxVolume"
        Me.txtMaxVolume.Size = New System.Drawing.Size(115, 20)
        Me.txtMaxVolume.TabIndex = 1
        Me.txtMaxVolume.Text = "0"
        Me.txtMaxVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxPallet
        '
        Me.txtMaxPallet.Location = New System.Drawing.Point(142, 65)
        Me.txtMaxPallet.MaxLength = 9
        Me.txtMaxPallet.Name = "txtMaxPallet"
        Me.txtMaxPallet.Size = New System.Drawing.Size(115, 20)
        Me.txtMaxPallet.TabIndex = 2
        Me.txtMaxPallet.Text = "0"
        Me.txtMaxPallet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(67, 65)
        Me.txtModel.MaxLength = 50
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(133, 20)
        Me.txtModel.TabIndex = 2
        '
        'txtColour
        '
        Me.txtColour.Location = New System.Drawing.Point(67, 17)
        Me.txtColour.MaxLength = 50
        Me.txtColour.Name = "txtColour"
        Me.txtColour.Size = New System.Drawing.Size(133, 20)
        Me.txtColour.TabIndex = 0
        '
        'txtMake
        '
        Me.txtMake.Location = New System.Drawing.Point(67, 41)
        Me.txtMake.MaxLength = 50
        Me.txtMake.Name = "txtMake"
        Me.txtMake.Size = New System.Drawing.Size(133, 20)
        Me.txtMake.TabIndex = 1
        '
        'txtstr2
        '
        Me.txtstr2.Location = New System.Drawing.Point(287, 65)
        Me.txtstr2.MaxLength = 100
        Me.txtstr2.Name = "txtstr2"
        Me.txtstr2.Size = New System.Drawing.Size(135, 20)
        Me.txtstr2.TabIndex = 6
        '
        'txtstr1
        '
        Me.txtstr1.Location = New System.Drawing.Point(287, 41)
        Me.txtstr1.MaxLength = 100
        Me.txtstr1.Name = "txtstr1"
        Me.txtstr1.Size = New System.Drawing.Size(135, 20)
        Me.txtstr1.TabIndex = 5
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(287, 17)
        Me.txtYear.MaxLength = 4
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(135, 20)
        Me.txtYear.TabIndex = 4
        Me.txtYear.Text = "2000"
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(67, 114)
        Me.txtComment.MaxLength = 100
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(355, 20)
        Me.txtComment.TabIndex = 7
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(347, 440)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.Save
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAdd.Location = New System.Drawing.Point(16, 440)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "บันทึก"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'gbVehicleMaxQty
        '
        Me.gbVehicleMaxQty.Controls.Add(Me.txtMaxWeight)
        Me.gbVehicleMaxQty.Controls.Add(Me.lblMaxWeight)
        Me.gbVehicleMaxQty.Controls.Add(Me.lblUnitMaxWeight)
        Me.gbVehicleMaxQty.Controls.Add(Me.lblMaxVolume)
        Me.gbVehicleMaxQty.Controls.Add(Me.lblUnitMaxVolume)
        Me.gbVehicleMaxQty.Controls.Add(Me.lblMaxPallet)
        Me.gbVehicleMaxQty.Controls.Add(Me.txtMaxVolume)
        Me.gbVehicleMaxQty.Controls.Add(Me.txtMaxPallet)
        Me.gbVehicleMaxQty.Controls.Add(Me.lblUnitPallet)
        Me.gbVehicleMaxQty.Location = New System.Drawing.Point(18, 335)
        Me.gbVehicleMaxQty.Name = "gbVehicleMaxQty"
        Me.gbVehicleMaxQty.Size = New System.Drawing.Size(438, 99)
        Me.gbVehicleMaxQty.TabIndex = 5
        Me.gbVehicleMaxQty.TabStop = False
        Me.gbVehicleMaxQty.Text = "ความสามารถบรรทุก"
        '
        'gbCharacteristic
        '
        Me.gbCharacteristic.Controls.Add(Me.txtstr2)
        Me.gbCharacteristic.Controls.Add(Me.lblColour)
        Me.gbCharacteristic.Controls.Add(Me.lblMake)
        Me.gbCharacteristic.Controls.Add(Me.lblModel)
        Me.gbCharacteristic.Controls.Add(Me.txtComment)
        Me.gbCharacteristic.Controls.Add(Me.lblStr2)
        Me.gbCharacteristic.Controls.Add(Me.dptPurchaseDate)
        Me.gbCharacteristic.Controls.Add(Me.txtYear)
        Me.gbCharacteristic.Controls.Add(Me.lblYear)
        Me.gbCharacteristic.Controls.Add(Me.txtstr1)
        Me.gbCharacteristic.Controls.Add(Me.lblComemt)
        Me.gbCharacteristic.Controls.Add(Me.lblStr1)
        Me.gbCharacteristic.Controls.Add(Me.txtModel)
        Me.gbCharacteristic.Controls.Add(Me.lblPurchaseDate)
        Me.gbCharacteristic.Controls.Add(Me.txtMake)
        Me.gbCharacteristic.Controls.Add(Me.txtColour)
        Me.gbCharacteristic.Location = New System.Drawing.Point(18, 183)
        Me.gbCharacteristic.Name = "gbCharacteristic"
        Me.gbCharacteristic.Size = New System.Drawing.Size(438, 147)
        Me.gbCharacteristic.TabIndex = 4
        Me.gbCharacteristic.TabStop = False
        Me.gbCharacteristic.Text = "ข้อมูลทั่วไป"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblYear.Location = New System.Drawing.Point(245, 21)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(38, 13)
        Me.lblYear.TabIndex = 16
        Me.lblYear.Text = "ปี ค.ศ."
        '
        'gbOwnership
        '
        Me.gbOwnership.Controls.Add(Me.cbCarrier)
        Me.gbOwnership.Controls.Add(Me.rdoCarrierOwned)
        Me.gbOwnership.Controls.Add(Me.rdoFreelance)
        Me.gbOwnership.Controls.Add(Me.rdoCompanyOwned)
        Me.gbOwnership.Location = New System.Drawing.Point(16, 86)
        Me.gbOwnership.Name = "gbOwnership"
        Me.gbOwnership.Size = New System.Drawing.Size(440, 90)
        Me.gbOwnership.TabIndex = 8
        Me.gbOwnership.TabStop = False
        Me.gbOwnership.Text = "สังกัดรถ"
        '
        'cbCarrier
        '
        Me.cbCarrier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCarrier.FormattingEnabled = True
        Me.cbCarrier.Location = New System.Drawing.Point(213, 16)
        Me.cbCarrier.Name = "cbCarrier"
        Me.cbCarrier.Size = New System.Drawing.Size(211, 21)
        Me.cbCarrier.TabIndex = 9
        '
        'rdoCarrierOwned
        '
        Me.rdoCarrierOwned.AutoSize = True
        Me.rdoCarrierOwned.Checked = True
        Me.rdoCarrierOwned.Location = New System.Drawing.Point(69, 16)
        Me.rdoCarrierOwned.Name = "rdoCarrierOwned"
        Me.rdoCarrierOwned.Size = New System.Drawing.Size(138, 17)
        Me.rdoCarrierOwned.TabIndex = 2
        Me.rdoCarrierOwned.TabStop = True
        Me.rdoCarrierOwned.Text = "รถร่วมบริการสังกัดขนส่ง"
        Me.rdoCarrierOwned.UseVisualStyleBackColor = True
        '
        'rdoFreelance
        '
        Me.rdoFreelance.AutoSize = True
        Me.rdoFreelance.Location = New System.Drawing.Point(69, 41)
        Me.rdoFreelance.Name = "rdoFreelance"
        Me.rdoFreelance.Size = New System.Drawing.Size(111, 17)
        Me.rdoFreelance.TabIndex = 1
        Me.rdoFreelance.Text = "รถร่วมบริการอิสระ"
        Me.rdoFreelance.UseVisualStyleBackColor = True
        '
        'rdoCompanyOwned
        '
        Me.rdoCompanyOwned.AutoSize = True
        Me.rdoCompanyOwned.Location = New System.Drawing.Point(69, 64)
        Me.rdoCompanyOwned.Name = "rdoCompanyOwned"
        Me.rdoCompanyOwned.Size = New System.Drawing.Size(123, 17)
        Me.rdoCompanyOwned.TabIndex = 0
        Me.rdoCompanyOwned.Text = "รถบริษัท / รถภายใน"
        Me.rdoCompanyOwned.UseVisualStyleBackColor = True
        '
        'txtDriver_Id
        '
        Me.txtDriver_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDriver_Id.Location = New System.Drawing.Point(85, 60)
        Me.txtDriver_Id.Name = "txtDriver_Id"
        Me.txtDriver_Id.ReadOnly = True
        Me.txtDriver_Id.Size = New System.Drawing.Size(133, 20)
        Me.txtDriver_Id.TabIndex = 10
        '
        'txtDriver_Name
        '
        Me.txtDriver_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDriver_Name.Location = New System.Drawing.Point(245, 60)
        Me.txtDriver_Name.Name = "txtDriver_Name"
        Me.txtDriver_Name.ReadOnly = True
        Me.txtDriver_Name.Size = New System.Drawing.Size(197, 20)
        Me.txtDriver_Name.TabIndex = 12
        '
        'btnSearchDriver
        '
        Me.btnSearchDriver.Location = New System.Drawing.Point(219, 58)
        Me.btnSearchDriver.Name = "btnSearchDriver"
        Me.btnSearchDriver.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchDriver.TabIndex = 11
        Me.btnSearchDriver.Text = "..."
        Me.btnSearchDriver.UseVisualStyleBackColor = True
        '
        'lblDriver
        '
        Me.lblDriver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDriver.Location = New System.Drawing.Point(-2, 63)
        Me.lblDriver.Name = "lblDriver"
        Me.lblDriver.Size = New System.Drawing.Size(87, 13)
        Me.lblDriver.TabIndex = 9
        Me.lblDriver.Text = "พนักงานขับรถ"
        Me.lblDriver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmVehicle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 493)
        Me.Controls.Add(Me.txtDriver_Id)
        Me.Controls.Add(Me.txtDriver_Name)
        Me.Controls.Add(Me.btnSearchDriver)
        Me.Controls.Add(Me.lblDriver)
        Me.Controls.Add(Me.gbOwnership)
        Me.Controls.Add(Me.gbCharacteristic)
        Me.Controls.Add(Me.gbVehicleMaxQty)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.cboVehicleType)
        Me.Controls.Add(Me.txtVehicleNo)
        Me.Controls.Add(Me.txtVehicleID)
        Me.Controls.Add(Me.lblVehicleType)
        Me.Controls.Add(Me.lblVehicleNo)
        Me.Controls.Add(Me.lblVehicleID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVehicle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "2000"
        Me.Text = "รายละเอียดรถ"
        Me.gbVehicleMaxQty.ResumeLayout(False)
        Me.gbVehicleMaxQty.PerformLayout()
        Me.gbCharacteristic.ResumeLayout(False)
        Me.gbCharacteristic.PerformLayout()
        Me.gbOwnership.ResumeLayout(False)
        Me.gbOwnership.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVehicleID As System.Windows.Forms.Label
    Friend WithEvents lblVehicleNo As System.Windows.Forms.Label
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblMaxWeight As System.Windows.Forms.Label
    Friend WithEvents lblUnitMaxWeight As System.Windows.Forms.Label
    Friend WithEvents lblMaxVolume As System.Windows.Forms.Label
    Friend WithEvents lblUnitMaxVolume As System.Windows.Forms.Label
    Friend WithEvents lblMaxPallet As System.Windows.Forms.Label
    Friend WithEvents lblUnitPallet As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseDate As System.Windows.Forms.Label
    Friend WithEvents lblColour As System.Windows.Forms.Label
    Friend WithEvents lblMake As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblComemt As System.Windows.Forms.Label
    Friend WithEvents lblStr2 As System.Windows.Forms.Label
    Friend WithEvents lblStr1 As System.Windows.Forms.Label
    Friend WithEvents txtVehicleID As System.Windows.Forms.TextBox
    Friend WithEvents txtVehicleNo As System.Windows.Forms.TextBox
    Friend WithEvents cboVehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents dptPurchaseDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMaxWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxPallet As System.Windows.Forms.TextBox
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents txtColour As System.Windows.Forms.TextBox
    Friend WithEvents txtMake As System.Windows.Forms.TextBox
    Friend WithEvents txtstr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtstr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents gbVehicleMaxQty As System.Windows.Forms.GroupBox
    Friend WithEvents gbCharacteristic As System.Windows.Forms.GroupBox
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents gbOwnership As System.Windows.Forms.GroupBox
    Friend WithEvents cbCarrier As System.Windows.Forms.ComboBox
    Friend WithEvents rdoCarrierOwned As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFreelance As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCompanyOwned As System.Windows.Forms.RadioButton
    Friend WithEvents txtDriver_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtDriver_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchDriver As System.Windows.Forms.Button
    Friend WithEvents lblDriver As System.Windows.Forms.Label

End Class
