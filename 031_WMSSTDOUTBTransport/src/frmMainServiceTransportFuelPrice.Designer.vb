<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainServiceTransportFuelPrice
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.lblUnit1 = New System.Windows.Forms.Label
        Me.lblMinRateCBM = New System.Windows.Forms.Label
        Me.txtMinRateCBM = New System.Windows.Forms.TextBox
        Me.rdbTransportChargeTrip = New System.Windows.Forms.RadioButton
        Me.rdbTransportChargeCBM = New System.Windows.Forms.RadioButton
        Me.cboVehicleType = New System.Windows.Forms.ComboBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.lblTransportJobType = New System.Windows.Forms.Label
        Me.cboTransportJobType = New System.Windows.Forms.ComboBox
        Me.tbcTransportFuelPrice = New System.Windows.Forms.TabControl
        Me.tbcTransportFuelPriceView = New System.Windows.Forms.TabPage
        Me.btnAddFuelPriceGap = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSetup = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnTransportFuelPriceCalendar = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.grdTransportFuelPrice_view = New System.Windows.Forms.DataGridView
        Me.btnTransportFuelSetup = New System.Windows.Forms.Button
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
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_status_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportJobType_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Province_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportChargeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_CBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Vehicle_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Currency_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportChargeFuel_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportJobType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_VehicleType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Currency_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Province_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TranHeaer_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportChargeCBM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportChargeTrip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.tbcTransportFuelPrice.SuspendLayout()
        Me.tbcTransportFuelPriceView.SuspendLayout()
        CType(Me.grdTransportFuelPrice_view, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.btnSeachCustomer)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(995, 53)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ลูกค้า/เจ้าของงาน"
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(28, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(186, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(216, 18)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(242, 20)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.Location = New System.Drawing.Point(420, 97)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.Size = New System.Drawing.Size(21, 13)
        Me.lblUnit1.TabIndex = 289
        Me.lblUnit1.Text = "m3"
        Me.lblUnit1.Visible = False
        '
        'lblMinRateCBM
        '
        Me.lblMinRateCBM.AutoSize = True
        Me.lblMinRateCBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinRateCBM.Location = New System.Drawing.Point(278, 97)
        Me.lblMinRateCBM.Name = "lblMinRateCBM"
        Me.lblMinRateCBM.Size = New System.Drawing.Size(71, 13)
        Me.lblMinRateCBM.TabIndex = 287
        Me.lblMinRateCBM.Text = "ปริมาตรขั้นต่ำ"
        Me.lblMinRateCBM.Visible = False
        '
        'txtMinRateCBM
        '
        Me.txtMinRateCBM.Location = New System.Drawing.Point(352, 94)
        Me.txtMinRateCBM.Name = "txtMinRateCBM"
        Me.txtMinRateCBM.Size = New System.Drawing.Size(62, 20)
        Me.txtMinRateCBM.TabIndex = 288
        Me.txtMinRateCBM.Text = "0"
        Me.txtMinRateCBM.Visible = False
        '
        'rdbTransportChargeTrip
        '
        Me.rdbTransportChargeTrip.AutoSize = True
        Me.rdbTransportChargeTrip.Location = New System.Drawing.Point(119, 121)
        Me.rdbTransportChargeTrip.Name = "rdbTransportChargeTrip"
        Me.rdbTransportChargeTrip.Size = New System.Drawing.Size(101, 17)
        Me.rdbTransportChargeTrip.TabIndex = 286
        Me.rdbTransportChargeTrip.Text = "คิดเหมาต่อเที่ยว"
        Me.rdbTransportChargeTrip.UseVisualStyleBackColor = True
        '
        'rdbTransportChargeCBM
        '
        Me.rdbTransportChargeCBM.AutoSize = True
        Me.rdbTransportChargeCBM.Checked = True
        Me.rdbTransportChargeCBM.Location = New System.Drawing.Point(119, 95)
        Me.rdbTransportChargeCBM.Name = "rdbTransportChargeCBM"
        Me.rdbTransportChargeCBM.Size = New System.Drawing.Size(145, 17)
        Me.rdbTransportChargeCBM.TabIndex = 285
        Me.rdbTransportChargeCBM.TabStop = True
        Me.rdbTransportChargeCBM.Text = "คิดตามปริมาตรสินค้า (m3)"
        Me.rdbTransportChargeCBM.UseVisualStyleBackColor = True
        '
        'cboVehicleType
        '
        Me.cboVehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVehicleType.Enabled = False
        Me.cboVehicleType.FormattingEnabled = True
        Me.cboVehicleType.Location = New System.Drawing.Point(352, 120)
        Me.cboVehicleType.Name = "cboVehicleType"
        Me.cboVehicleType.Size = New System.Drawing.Size(146, 21)
        Me.cboVehicleType.TabIndex = 282
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVehicleType.Location = New System.Drawing.Point(286, 118)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(63, 23)
        Me.lblVehicleType.TabIndex = 281
        Me.lblVehicleType.Text = "ประเถทรถ"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportJobType
        '
        Me.lblTransportJobType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportJobType.Location = New System.Drawing.Point(7, 62)
        Me.lblTransportJobType.Name = "lblTransportJobType"
        Me.lblTransportJobType.Size = New System.Drawing.Size(101, 23)
        Me.lblTransportJobType.TabIndex = 279
        Me.lblTransportJobType.Text = "ประเภทงานขนส่ง"
        Me.lblTransportJobType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTransportJobType
        '
        Me.cboTransportJobType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransportJobType.Enabled = False
        Me.cboTransportJobType.FormattingEnabled = True
        Me.cboTransportJobType.Location = New System.Drawing.Point(119, 63)
        Me.cboTransportJobType.Name = "cboTransportJobType"
        Me.cboTransportJobType.Size = New System.Drawing.Size(145, 21)
        Me.cboTransportJobType.TabIndex = 280
        '
        'tbcTransportFuelPrice
        '
        Me.tbcTransportFuelPrice.Controls.Add(Me.tbcTransportFuelPriceView)
        Me.tbcTransportFuelPrice.Location = New System.Drawing.Point(10, 144)
        Me.tbcTransportFuelPrice.Name = "tbcTransportFuelPrice"
        Me.tbcTransportFuelPrice.SelectedIndex = 0
        Me.tbcTransportFuelPrice.Size = New System.Drawing.Size(991, 410)
        Me.tbcTransportFuelPrice.TabIndex = 290
        '
        'tbcTransportFuelPriceView
        '
        Me.tbcTransportFuelPriceView.Controls.Add(Me.btnAddFuelPriceGap)
        Me.tbcTransportFuelPriceView.Controls.Add(Me.btnExit)
        Me.tbcTransportFuelPriceView.Controls.Add(Me.btnSetup)
        Me.tbcTransportFuelPriceView.Controls.Add(Me.btnCancel)
        Me.tbcTransportFuelPriceView.Controls.Add(Me.btnTransportFuelPriceCalendar)
        Me.tbcTransportFuelPriceView.Controls.Add(Me.btnRefresh)
        Me.tbcTransportFuelPriceView.Controls.Add(Me.grdTransportFuelPrice_view)
        Me.tbcTransportFuelPriceView.Location = New System.Drawing.Point(4, 22)
        Me.tbcTransportFuelPriceView.Name = "tbcTransportFuelPriceView"
        Me.tbcTransportFuelPriceView.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcTransportFuelPriceView.Size = New System.Drawing.Size(983, 384)
        Me.tbcTransportFuelPriceView.TabIndex = 0
        Me.tbcTransportFuelPriceView.Text = "รายการกำหนดค่าบริการขนส่ง"
        Me.tbcTransportFuelPriceView.UseVisualStyleBackColor = True
        '
        'btnAddFuelPriceGap
        '
        Me.btnAddFuelPriceGap.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddFuelPriceGap.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddFuelPriceGap.Location = New System.Drawing.Point(229, 340)
        Me.btnAddFuelPriceGap.Name = "btnAddFuelPriceGap"
        Me.btnAddFuelPriceGap.Size = New System.Drawing.Size(107, 38)
        Me.btnAddFuelPriceGap.TabIndex = 26
        Me.btnAddFuelPriceGap.Text = "ช่วงราคาน้ำมัน"
        Me.btnAddFuelPriceGap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddFuelPriceGap.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(870, 340)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 25
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSetup.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetup.Location = New System.Drawing.Point(6, 340)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(107, 38)
        Me.btnSetup.TabIndex = 24
        Me.btnSetup.Text = "ตั้งค่าบริการ"
        Me.btnSetup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = My.Resources.Resources.ยกเลิกรายการ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(116, 340)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "ยกเลิกรายการ"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnTransportFuelPriceCalendar
        '
        Me.btnTransportFuelPriceCalendar.Image = My.Resources.Resources.แสดงรายการ
        Me.btnTransportFuelPriceCalendar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTransportFuelPriceCalendar.Location = New System.Drawing.Point(342, 340)
        Me.btnTransportFuelPriceCalendar.Name = "btnTransportFuelPriceCalendar"
        Me.btnTransportFuelPriceCalendar.Size = New System.Drawing.Size(107, 38)
        Me.btnTransportFuelPriceCalendar.TabIndex = 23
        Me.btnTransportFuelPriceCalendar.Text = "ช่วงวันที่"
        Me.btnTransportFuelPriceCalendar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTransportFuelPriceCalendar.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(462, 340)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(107, 38)
        Me.btnRefresh.TabIndex = 23
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'grdTransportFuelPrice_view
        '
        Me.grdTransportFuelPrice_view.AllowUserToAddRows = False
        Me.grdTransportFuelPrice_view.AllowUserToDeleteRows = False
        Me.grdTransportFuelPrice_view.AllowUserToResizeColumns = False
        Me.grdTransportFuelPrice_view.AllowUserToResizeRows = False
        Me.grdTransportFuelPrice_view.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportFuelPrice_view.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTransportFuelPrice_view.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportFuelPrice_view.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_status_Desc, Me.col_Customer_Id, Me.col_Customer_Name, Me.col_TransportJobType_desc, Me.col_Province_Desc, Me.col_TransportChargeGroup, Me.col_CBM, Me.col_Vehicle_Type, Me.col_Rate, Me.col_Currency_desc, Me.col_TransportChargeFuel_Index, Me.col_Customer_Index, Me.col_TransportJobType_Index, Me.col_VehicleType_Index, Me.col_Currency_Index, Me.col_Province_Index, Me.col_TranHeaer_Status, Me.col_TransportChargeCBM, Me.col_TransportChargeTrip})
        Me.grdTransportFuelPrice_view.Location = New System.Drawing.Point(6, 6)
        Me.grdTransportFuelPrice_view.Name = "grdTransportFuelPrice_view"
        Me.grdTransportFuelPrice_view.ReadOnly = True
        Me.grdTransportFuelPrice_view.Size = New System.Drawing.Size(971, 328)
        Me.grdTransportFuelPrice_view.TabIndex = 0
        '
        'btnTransportFuelSetup
        '
        Me.btnTransportFuelSetup.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnTransportFuelSetup.Location = New System.Drawing.Point(527, 112)
        Me.btnTransportFuelSetup.Name = "btnTransportFuelSetup"
        Me.btnTransportFuelSetup.Size = New System.Drawing.Size(44, 34)
        Me.btnTransportFuelSetup.TabIndex = 291
        Me.btnTransportFuelSetup.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Customer_Id"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสลูกค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TransportJobType_desc"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ประเภทงานขนส่ง"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Province_Desc"
        Me.DataGridViewTextBoxColumn4.HeaderText = "จังหวัด"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "TransportChargeGroup"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ปริมาตรสินค้า(m3)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Vehicle_Desc"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ประเภทรถ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "RatePerUnit"
        Me.DataGridViewTextBoxColumn7.HeaderText = "สกุลเงิน"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "status_Desc"
        Me.DataGridViewTextBoxColumn8.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Customer_Index"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TransportJobType_Index"
        Me.DataGridViewTextBoxColumn10.HeaderText = "TransportJobType_Index"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "VehicleType_Index"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Vehicle_Type_Index"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Currency_Index"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Currency_Index"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Province_Index"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Province_Index"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "TransportChargeCBM"
        Me.DataGridViewTextBoxColumn17.HeaderText = "TransportChargeCBM"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "TransportChargeTrip"
        Me.DataGridViewTextBoxColumn18.HeaderText = "TransportChargeTrip"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "TransportChargeTrip"
        Me.DataGridViewTextBoxColumn19.HeaderText = "TransportChargeTrip"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'col_status_Desc
        '
        Me.col_status_Desc.DataPropertyName = "Tran_status_id"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.col_status_Desc.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_status_Desc.Frozen = True
        Me.col_status_Desc.HeaderText = "สถานะ"
        Me.col_status_Desc.Name = "col_status_Desc"
        Me.col_status_Desc.ReadOnly = True
        '
        'col_Customer_Id
        '
        Me.col_Customer_Id.DataPropertyName = "Customer_Id"
        Me.col_Customer_Id.HeaderText = "รหัสลูกค้า"
        Me.col_Customer_Id.Name = "col_Customer_Id"
        Me.col_Customer_Id.ReadOnly = True
        Me.col_Customer_Id.Visible = False
        '
        'col_Customer_Name
        '
        Me.col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.col_Customer_Name.Name = "col_Customer_Name"
        Me.col_Customer_Name.ReadOnly = True
        Me.col_Customer_Name.Visible = False
        '
        'col_TransportJobType_desc
        '
        Me.col_TransportJobType_desc.DataPropertyName = "TransportJobType_Desc"
        Me.col_TransportJobType_desc.HeaderText = "ประเภทงานขนส่ง"
        Me.col_TransportJobType_desc.Name = "col_TransportJobType_desc"
        Me.col_TransportJobType_desc.ReadOnly = True
        Me.col_TransportJobType_desc.Width = 150
        '
        'col_Province_Desc
        '
        Me.col_Province_Desc.DataPropertyName = "Province_Desc"
        Me.col_Province_Desc.HeaderText = "จังหวัด"
        Me.col_Province_Desc.Name = "col_Province_Desc"
        Me.col_Province_Desc.ReadOnly = True
        Me.col_Province_Desc.Visible = False
        Me.col_Province_Desc.Width = 150
        '
        'col_TransportChargeGroup
        '
        Me.col_TransportChargeGroup.DataPropertyName = "TransportChargeGroup_Id"
        Me.col_TransportChargeGroup.HeaderText = "ประเภทการคิด"
        Me.col_TransportChargeGroup.Name = "col_TransportChargeGroup"
        Me.col_TransportChargeGroup.ReadOnly = True
        '
        'col_CBM
        '
        Me.col_CBM.DataPropertyName = "Minimum_Drop"
        Me.col_CBM.HeaderText = "ปริมาตรสินค้า(m3)"
        Me.col_CBM.Name = "col_CBM"
        Me.col_CBM.ReadOnly = True
        Me.col_CBM.Visible = False
        Me.col_CBM.Width = 150
        '
        'col_Vehicle_Type
        '
        Me.col_Vehicle_Type.DataPropertyName = "VehicleType_Desc"
        Me.col_Vehicle_Type.HeaderText = "ประเภทรถ"
        Me.col_Vehicle_Type.Name = "col_Vehicle_Type"
        Me.col_Vehicle_Type.ReadOnly = True
        Me.col_Vehicle_Type.Width = 500
        '
        'col_Rate
        '
        Me.col_Rate.DataPropertyName = "RatePerUnit"
        Me.col_Rate.HeaderText = "ราคาขนส่ง"
        Me.col_Rate.Name = "col_Rate"
        Me.col_Rate.ReadOnly = True
        Me.col_Rate.Visible = False
        '
        'col_Currency_desc
        '
        Me.col_Currency_desc.DataPropertyName = "Currency_Desc"
        Me.col_Currency_desc.HeaderText = "สกุลเงิน"
        Me.col_Currency_desc.Name = "col_Currency_desc"
        Me.col_Currency_desc.ReadOnly = True
        Me.col_Currency_desc.Visible = False
        '
        'col_TransportChargeFuel_Index
        '
        Me.col_TransportChargeFuel_Index.DataPropertyName = "TransportChargeFuel_Index"
        Me.col_TransportChargeFuel_Index.HeaderText = "TransportChargeFuel_Index"
        Me.col_TransportChargeFuel_Index.Name = "col_TransportChargeFuel_Index"
        Me.col_TransportChargeFuel_Index.ReadOnly = True
        Me.col_TransportChargeFuel_Index.Visible = False
        '
        'col_Customer_Index
        '
        Me.col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.col_Customer_Index.HeaderText = "Customer_Index"
        Me.col_Customer_Index.Name = "col_Customer_Index"
        Me.col_Customer_Index.ReadOnly = True
        Me.col_Customer_Index.Visible = False
        '
        'col_TransportJobType_Index
        '
        Me.col_TransportJobType_Index.DataPropertyName = "TransportJobType_Index"
        Me.col_TransportJobType_Index.HeaderText = "TransportJobType_Index"
        Me.col_TransportJobType_Index.Name = "col_TransportJobType_Index"
        Me.col_TransportJobType_Index.ReadOnly = True
        Me.col_TransportJobType_Index.Visible = False
        '
        'col_VehicleType_Index
        '
        Me.col_VehicleType_Index.DataPropertyName = "VehicleType_Index"
        Me.col_VehicleType_Index.HeaderText = "Vehicle_Type_Index"
        Me.col_VehicleType_Index.Name = "col_VehicleType_Index"
        Me.col_VehicleType_Index.ReadOnly = True
        Me.col_VehicleType_Index.Visible = False
        '
        'col_Currency_Index
        '
        Me.col_Currency_Index.DataPropertyName = "Currency_Index"
        Me.col_Currency_Index.HeaderText = "Currency_Index"
        Me.col_Currency_Index.Name = "col_Currency_Index"
        Me.col_Currency_Index.ReadOnly = True
        Me.col_Currency_Index.Visible = False
        '
        'col_Province_Index
        '
        Me.col_Province_Index.DataPropertyName = "Province_Index"
        Me.col_Province_Index.HeaderText = "Province_Index"
        Me.col_Province_Index.Name = "col_Province_Index"
        Me.col_Province_Index.ReadOnly = True
        Me.col_Province_Index.Visible = False
        '
        'col_TranHeaer_Status
        '
        Me.col_TranHeaer_Status.DataPropertyName = "Trans_Header_Status_Id"
        Me.col_TranHeaer_Status.HeaderText = "Status"
        Me.col_TranHeaer_Status.Name = "col_TranHeaer_Status"
        Me.col_TranHeaer_Status.ReadOnly = True
        Me.col_TranHeaer_Status.Visible = False
        '
        'col_TransportChargeCBM
        '
        Me.col_TransportChargeCBM.DataPropertyName = "TransportChargeCBM"
        Me.col_TransportChargeCBM.HeaderText = "TransportChargeCBM"
        Me.col_TransportChargeCBM.Name = "col_TransportChargeCBM"
        Me.col_TransportChargeCBM.ReadOnly = True
        Me.col_TransportChargeCBM.Visible = False
        '
        'col_TransportChargeTrip
        '
        Me.col_TransportChargeTrip.DataPropertyName = "TransportChargeTrip"
        Me.col_TransportChargeTrip.HeaderText = "TransportChargeTrip"
        Me.col_TransportChargeTrip.Name = "col_TransportChargeTrip"
        Me.col_TransportChargeTrip.ReadOnly = True
        Me.col_TransportChargeTrip.Visible = False
        '
        'frmMainServiceTransportFuelPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.Controls.Add(Me.btnTransportFuelSetup)
        Me.Controls.Add(Me.tbcTransportFuelPrice)
        Me.Controls.Add(Me.lblUnit1)
        Me.Controls.Add(Me.lblMinRateCBM)
        Me.Controls.Add(Me.txtMinRateCBM)
        Me.Controls.Add(Me.rdbTransportChargeTrip)
        Me.Controls.Add(Me.rdbTransportChargeCBM)
        Me.Controls.Add(Me.cboVehicleType)
        Me.Controls.Add(Me.lblVehicleType)
        Me.Controls.Add(Me.lblTransportJobType)
        Me.Controls.Add(Me.cboTransportJobType)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmMainServiceTransportFuelPrice"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "กำหนดค่าบริการงานขนส่ง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tbcTransportFuelPrice.ResumeLayout(False)
        Me.tbcTransportFuelPriceView.ResumeLayout(False)
        CType(Me.grdTransportFuelPrice_view, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblMinRateCBM As System.Windows.Forms.Label
    Friend WithEvents txtMinRateCBM As System.Windows.Forms.TextBox
    Friend WithEvents rdbTransportChargeTrip As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTransportChargeCBM As System.Windows.Forms.RadioButton
    Friend WithEvents cboVehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblTransportJobType As System.Windows.Forms.Label
    Friend WithEvents cboTransportJobType As System.Windows.Forms.ComboBox
    Friend WithEvents tbcTransportFuelPrice As System.Windows.Forms.TabControl
    Friend WithEvents tbcTransportFuelPriceView As System.Windows.Forms.TabPage
    Friend WithEvents grdTransportFuelPrice_view As System.Windows.Forms.DataGridView
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnTransportFuelSetup As System.Windows.Forms.Button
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
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAddFuelPriceGap As System.Windows.Forms.Button
    Friend WithEvents btnTransportFuelPriceCalendar As System.Windows.Forms.Button
    Friend WithEvents col_status_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportJobType_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Province_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportChargeGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Vehicle_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Currency_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportChargeFuel_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportJobType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_VehicleType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Currency_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Province_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TranHeaer_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportChargeCBM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportChargeTrip As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
