<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainServiceRateTransport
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.grdTransportCharge = New System.Windows.Forms.DataGridView
        Me.col_Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportJobType_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportRegion_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Currency_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportCharge_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportJobType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_TransportRegion_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Currency_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbcTransportCharge = New System.Windows.Forms.TabControl
        Me.tbpTransportChargeView = New System.Windows.Forms.TabPage
        Me.btnSetup = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.tbpPaymentRateTransportView = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grdCarrier = New System.Windows.Forms.DataGridView
        Me.Carrier_Id1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier_Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransportPayment_Index1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier_Index1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.grdTransportPayment = New System.Windows.Forms.DataGridView
        Me.btnAddEditPayment = New System.Windows.Forms.Button
        Me.btnCancelPayment = New System.Windows.Forms.Button
        Me.btnRefreshPayment = New System.Windows.Forms.Button
        Me.btnExitPayment = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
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
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransportJobType_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransportRegion_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransportPayment_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransportJobType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TransportRegion_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Carrier_Index2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdTransportCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcTransportCharge.SuspendLayout()
        Me.tbpTransportChargeView.SuspendLayout()
        Me.tbpPaymentRateTransportView.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdCarrier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.grdTransportPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        'grdTransportCharge
        '
        Me.grdTransportCharge.AllowUserToAddRows = False
        Me.grdTransportCharge.AllowUserToDeleteRows = False
        Me.grdTransportCharge.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdTransportCharge.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTransportCharge.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdTransportCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Customer_Id, Me.Col_Customer_Name, Me.col_TransportJobType_desc, Me.col_TransportRegion_desc, Me.col_Currency_desc, Me.Col_Description, Me.col_TransportCharge_Index, Me.col_TransportJobType_Index, Me.col_TransportRegion_Index, Me.col_Customer_Index, Me.col_Currency_Index, Me.Col_Status})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTransportCharge.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdTransportCharge.Location = New System.Drawing.Point(3, 6)
        Me.grdTransportCharge.Name = "grdTransportCharge"
        Me.grdTransportCharge.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdTransportCharge.RowHeadersWidth = 25
        Me.grdTransportCharge.Size = New System.Drawing.Size(981, 507)
        Me.grdTransportCharge.TabIndex = 14
        '
        'col_Customer_Id
        '
        Me.col_Customer_Id.DataPropertyName = "Customer_Id"
        Me.col_Customer_Id.HeaderText = "รหัสลูกค้า"
        Me.col_Customer_Id.Name = "col_Customer_Id"
        Me.col_Customer_Id.ReadOnly = True
        '
        'Col_Customer_Name
        '
        Me.Col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.Col_Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Col_Customer_Name.Name = "Col_Customer_Name"
        Me.Col_Customer_Name.ReadOnly = True
        Me.Col_Customer_Name.Width = 150
        '
        'col_TransportJobType_desc
        '
        Me.col_TransportJobType_desc.DataPropertyName = "TransportJobType_desc"
        Me.col_TransportJobType_desc.HeaderText = "ประเภทงานขนส่ง"
        Me.col_TransportJobType_desc.Name = "col_TransportJobType_desc"
        Me.col_TransportJobType_desc.ReadOnly = True
        Me.col_TransportJobType_desc.Width = 150
        '
        'col_TransportRegion_desc
        '
        Me.col_TransportRegion_desc.DataPropertyName = "TransportRegion_desc"
        Me.col_TransportRegion_desc.HeaderText = "เขตพื้นที่บริการ"
        Me.col_TransportRegion_desc.Name = "col_TransportRegion_desc"
        Me.col_TransportRegion_desc.ReadOnly = True
        Me.col_TransportRegion_desc.Width = 150
        '
        'col_Currency_desc
        '
        Me.col_Currency_desc.DataPropertyName = "Currency_desc"
        Me.col_Currency_desc.HeaderText = "สกุลเงิน"
        Me.col_Currency_desc.Name = "col_Currency_desc"
        Me.col_Currency_desc.ReadOnly = True
        '
        'Col_Description
        '
        Me.Col_Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Description.DataPropertyName = "Description"
        Me.Col_Description.HeaderText = "สถานะ"
        Me.Col_Description.Name = "Col_Description"
        Me.Col_Description.ReadOnly = True
        '
        'col_TransportCharge_Index
        '
        Me.col_TransportCharge_Index.DataPropertyName = "TransportCharge_Index"
        Me.col_TransportCharge_Index.HeaderText = "TransportCharge_Index"
        Me.col_TransportCharge_Index.Name = "col_TransportCharge_Index"
        Me.col_TransportCharge_Index.ReadOnly = True
        Me.col_TransportCharge_Index.Visible = False
        '
        'col_TransportJobType_Index
        '
        Me.col_TransportJobType_Index.DataPropertyName = "TransportJobType_Index"
        Me.col_TransportJobType_Index.HeaderText = "TransportJobType_Index"
        Me.col_TransportJobType_Index.Name = "col_TransportJobType_Index"
        Me.col_TransportJobType_Index.ReadOnly = True
        Me.col_TransportJobType_Index.Visible = False
        '
        'col_TransportRegion_Index
        '
        Me.col_TransportRegion_Index.DataPropertyName = "TransportRegion_Index"
        Me.col_TransportRegion_Index.HeaderText = "TransportRegion_Index"
        Me.col_TransportRegion_Index.Name = "col_TransportRegion_Index"
        Me.col_TransportRegion_Index.ReadOnly = True
        Me.col_TransportRegion_Index.Visible = False
        '
        'col_Customer_Index
        '
        Me.col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.col_Customer_Index.HeaderText = "Customer_Index"
        Me.col_Customer_Index.Name = "col_Customer_Index"
        Me.col_Customer_Index.ReadOnly = True
        Me.col_Customer_Index.Visible = False
        '
        'col_Currency_Index
        '
        Me.col_Currency_Index.DataPropertyName = "Currency_Index"
        Me.col_Currency_Index.HeaderText = "Currency_Index"
        Me.col_Currency_Index.Name = "col_Currency_Index"
        Me.col_Currency_Index.ReadOnly = True
        Me.col_Currency_Index.Visible = False
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "Status"
        Me.Col_Status.HeaderText = "Status"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        Me.Col_Status.Visible = False
        '
        'tbcTransportCharge
        '
        Me.tbcTransportCharge.Controls.Add(Me.tbpTransportChargeView)
        Me.tbcTransportCharge.Controls.Add(Me.tbpPaymentRateTransportView)
        Me.tbcTransportCharge.Location = New System.Drawing.Point(11, 63)
        Me.tbcTransportCharge.Name = "tbcTransportCharge"
        Me.tbcTransportCharge.SelectedIndex = 0
        Me.tbcTransportCharge.Size = New System.Drawing.Size(1003, 591)
        Me.tbcTransportCharge.TabIndex = 22
        '
        'tbpTransportChargeView
        '
        Me.tbpTransportChargeView.Controls.Add(Me.btnSetup)
        Me.tbpTransportChargeView.Controls.Add(Me.grdTransportCharge)
        Me.tbpTransportChargeView.Controls.Add(Me.btnCancel)
        Me.tbpTransportChargeView.Controls.Add(Me.btnExit)
        Me.tbpTransportChargeView.Controls.Add(Me.btnRefresh)
        Me.tbpTransportChargeView.Location = New System.Drawing.Point(4, 22)
        Me.tbpTransportChargeView.Name = "tbpTransportChargeView"
        Me.tbpTransportChargeView.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpTransportChargeView.Size = New System.Drawing.Size(995, 565)
        Me.tbpTransportChargeView.TabIndex = 0
        Me.tbpTransportChargeView.Text = "รายการกำหนดค่าบริการขนส่ง(ขารับ)"
        Me.tbpTransportChargeView.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSetup.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.เพิ่มรายการ
        Me.btnSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetup.Location = New System.Drawing.Point(6, 519)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(107, 38)
        Me.btnSetup.TabIndex = 21
        Me.btnSetup.Text = "ตั้งค่าบริการ"
        Me.btnSetup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ยกเลิกรายการ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(116, 519)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "ยกเลิกรายการ"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(873, 519)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 16
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(227, 519)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(107, 38)
        Me.btnRefresh.TabIndex = 19
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'tbpPaymentRateTransportView
        '
        Me.tbpPaymentRateTransportView.Controls.Add(Me.Panel1)
        Me.tbpPaymentRateTransportView.Location = New System.Drawing.Point(4, 22)
        Me.tbpPaymentRateTransportView.Name = "tbpPaymentRateTransportView"
        Me.tbpPaymentRateTransportView.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPaymentRateTransportView.Size = New System.Drawing.Size(995, 565)
        Me.tbpPaymentRateTransportView.TabIndex = 1
        Me.tbpPaymentRateTransportView.Text = "กำหนดค่าบริการขนส่ง(ขาจ่าย)"
        Me.tbpPaymentRateTransportView.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(989, 559)
        Me.Panel1.TabIndex = 28
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdCarrier)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(989, 559)
        Me.SplitContainer1.SplitterDistance = 359
        Me.SplitContainer1.TabIndex = 0
        '
        'grdCarrier
        '
        Me.grdCarrier.AllowUserToAddRows = False
        Me.grdCarrier.AllowUserToDeleteRows = False
        Me.grdCarrier.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdCarrier.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdCarrier.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCarrier.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdCarrier.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCarrier.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Carrier_Id1, Me.Carrier_Name1, Me.Description1, Me.Status1, Me.TransportPayment_Index1, Me.Carrier_Index1})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdCarrier.DefaultCellStyle = DataGridViewCellStyle6
        Me.grdCarrier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCarrier.Location = New System.Drawing.Point(0, 0)
        Me.grdCarrier.Name = "grdCarrier"
        Me.grdCarrier.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCarrier.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdCarrier.RowHeadersWidth = 25
        Me.grdCarrier.Size = New System.Drawing.Size(359, 559)
        Me.grdCarrier.TabIndex = 27
        '
        'Carrier_Id1
        '
        Me.Carrier_Id1.DataPropertyName = "Carrier_Id"
        Me.Carrier_Id1.HeaderText = "รหัสบริษัทขนส่ง"
        Me.Carrier_Id1.Name = "Carrier_Id1"
        Me.Carrier_Id1.ReadOnly = True
        Me.Carrier_Id1.Width = 105
        '
        'Carrier_Name1
        '
        Me.Carrier_Name1.DataPropertyName = "Carrier_Name"
        Me.Carrier_Name1.HeaderText = "ชื่อบริษัทขนส่ง"
        Me.Carrier_Name1.Name = "Carrier_Name1"
        Me.Carrier_Name1.ReadOnly = True
        '
        'Description1
        '
        Me.Description1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Description1.DataPropertyName = "Description"
        Me.Description1.HeaderText = "สถานะ"
        Me.Description1.Name = "Description1"
        Me.Description1.ReadOnly = True
        '
        'Status1
        '
        Me.Status1.DataPropertyName = "Status"
        Me.Status1.HeaderText = "Status"
        Me.Status1.Name = "Status1"
        Me.Status1.ReadOnly = True
        Me.Status1.Visible = False
        '
        'TransportPayment_Index1
        '
        Me.TransportPayment_Index1.DataPropertyName = "TransportPayment_Index"
        Me.TransportPayment_Index1.HeaderText = "TransportPayment_Index"
        Me.TransportPayment_Index1.Name = "TransportPayment_Index1"
        Me.TransportPayment_Index1.ReadOnly = True
        Me.TransportPayment_Index1.Visible = False
        '
        'Carrier_Index1
        '
        Me.Carrier_Index1.DataPropertyName = "Carrier_Index"
        Me.Carrier_Index1.HeaderText = "Carrier_Index1"
        Me.Carrier_Index1.Name = "Carrier_Index1"
        Me.Carrier_Index1.ReadOnly = True
        Me.Carrier_Index1.Visible = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.grdTransportPayment)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnAddEditPayment)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnCancelPayment)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnRefreshPayment)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnExitPayment)
        Me.SplitContainer2.Size = New System.Drawing.Size(626, 559)
        Me.SplitContainer2.SplitterDistance = 511
        Me.SplitContainer2.TabIndex = 27
        '
        'grdTransportPayment
        '
        Me.grdTransportPayment.AllowUserToAddRows = False
        Me.grdTransportPayment.AllowUserToDeleteRows = False
        Me.grdTransportPayment.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdTransportPayment.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdTransportPayment.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportPayment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdTransportPayment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportPayment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Carrier_Id, Me.Carrier_Name, Me.TransportJobType_desc, Me.TransportRegion_desc, Me.Description, Me.Currency_desc, Me.TransportPayment_Index, Me.TransportJobType_Index, Me.TransportRegion_Index, Me.Carrier_Index2, Me.Currency_Index, Me.Status})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTransportPayment.DefaultCellStyle = DataGridViewCellStyle14
        Me.grdTransportPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTransportPayment.Location = New System.Drawing.Point(0, 0)
        Me.grdTransportPayment.Name = "grdTransportPayment"
        Me.grdTransportPayment.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportPayment.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdTransportPayment.RowHeadersWidth = 25
        Me.grdTransportPayment.Size = New System.Drawing.Size(626, 511)
        Me.grdTransportPayment.TabIndex = 22
        '
        'btnAddEditPayment
        '
        Me.btnAddEditPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAddEditPayment.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.เพิ่มรายการ
        Me.btnAddEditPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddEditPayment.Location = New System.Drawing.Point(3, 3)
        Me.btnAddEditPayment.Name = "btnAddEditPayment"
        Me.btnAddEditPayment.Size = New System.Drawing.Size(107, 38)
        Me.btnAddEditPayment.TabIndex = 26
        Me.btnAddEditPayment.Text = "ตั้งค่าบริการ"
        Me.btnAddEditPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddEditPayment.UseVisualStyleBackColor = True
        '
        'btnCancelPayment
        '
        Me.btnCancelPayment.Enabled = False
        Me.btnCancelPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancelPayment.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ยกเลิกรายการ
        Me.btnCancelPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelPayment.Location = New System.Drawing.Point(113, 3)
        Me.btnCancelPayment.Name = "btnCancelPayment"
        Me.btnCancelPayment.Size = New System.Drawing.Size(107, 38)
        Me.btnCancelPayment.TabIndex = 24
        Me.btnCancelPayment.Text = "ยกเลิกรายการ"
        Me.btnCancelPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelPayment.UseVisualStyleBackColor = True
        '
        'btnRefreshPayment
        '
        Me.btnRefreshPayment.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefreshPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshPayment.Location = New System.Drawing.Point(224, 3)
        Me.btnRefreshPayment.Name = "btnRefreshPayment"
        Me.btnRefreshPayment.Size = New System.Drawing.Size(107, 38)
        Me.btnRefreshPayment.TabIndex = 25
        Me.btnRefreshPayment.Text = "Refresh"
        Me.btnRefreshPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefreshPayment.UseVisualStyleBackColor = True
        '
        'btnExitPayment
        '
        Me.btnExitPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExitPayment.Image = Global.WMS_STD_OUTB_Transport.My.Resources.Resources.ออกจากระบบ
        Me.btnExitPayment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExitPayment.Location = New System.Drawing.Point(516, 3)
        Me.btnExitPayment.Name = "btnExitPayment"
        Me.btnExitPayment.Size = New System.Drawing.Size(107, 38)
        Me.btnExitPayment.TabIndex = 23
        Me.btnExitPayment.Text = "ออก"
        Me.btnExitPayment.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.btnSeachCustomer)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(995, 53)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ลูกค้า/เจ้าของงาน"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TransportJobType_desc"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ประเภทงานขนส่ง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TransportRegion_desc"
        Me.DataGridViewTextBoxColumn3.HeaderText = "เขตพื้นที่บริการ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Currency_desc"
        Me.DataGridViewTextBoxColumn4.HeaderText = "สกุลเงิน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TransportJobType_Index"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TransportRegion_Index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวน Drop (เริ่ม)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Customer_Index"
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวน Drop (ถึง)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn9.HeaderText = "อัตรา Drop ละ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 130
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Currency_Index"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ปริมาณเกิน"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 130
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn11.HeaderText = "หน่วยส่วนเกิน"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "QtyDropStart"
        Me.DataGridViewTextBoxColumn12.HeaderText = "อัตราส่วนเกิน"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "QtyDropEnd"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "RateTransportPerDrop"
        Me.DataGridViewTextBoxColumn14.HeaderText = "หน่วยส่วนเกิน"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 130
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "OverflowPerDrop"
        Me.DataGridViewTextBoxColumn15.HeaderText = "อัตราส่วนเกิน"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "OverflowPerDropUnit_desc"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "OverflowPerDropUnit"
        Me.DataGridViewTextBoxColumn17.HeaderText = "OverflowPerDropUnit"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "OverflowRate"
        Me.DataGridViewTextBoxColumn18.HeaderText = "อัตราส่วนเกิน"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Carrier_Id"
        Me.DataGridViewTextBoxColumn19.HeaderText = "รหัสบริษัทขนส่ง"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 105
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Carrier_Name"
        Me.DataGridViewTextBoxColumn20.HeaderText = "ชื่อบริษัทขนส่ง"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "TransportJobType_desc"
        Me.DataGridViewTextBoxColumn21.HeaderText = "ประเภทงานขนส่ง"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "TransportRegion_desc"
        Me.DataGridViewTextBoxColumn22.HeaderText = "เขตพื้นที่"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Currency_desc"
        Me.DataGridViewTextBoxColumn23.HeaderText = "สกุลเงิน"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn24.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "TransportPayment_Index"
        Me.DataGridViewTextBoxColumn25.HeaderText = "TransportCharge_Index"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "TransportJobType_Index"
        Me.DataGridViewTextBoxColumn26.HeaderText = "TransportJobType_Index"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "TransportRegion_Index"
        Me.DataGridViewTextBoxColumn27.HeaderText = "TransportRegion_Index"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Carrier_Index"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Carrier_Index"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Currency_Index"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Currency_Index"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'Carrier_Id
        '
        Me.Carrier_Id.DataPropertyName = "Carrier_Id"
        Me.Carrier_Id.HeaderText = "รหัสบริษัทขนส่ง"
        Me.Carrier_Id.Name = "Carrier_Id"
        Me.Carrier_Id.ReadOnly = True
        Me.Carrier_Id.Width = 105
        '
        'Carrier_Name
        '
        Me.Carrier_Name.DataPropertyName = "Carrier_Name"
        Me.Carrier_Name.HeaderText = "ชื่อบริษัทขนส่ง"
        Me.Carrier_Name.Name = "Carrier_Name"
        Me.Carrier_Name.ReadOnly = True
        '
        'TransportJobType_desc
        '
        Me.TransportJobType_desc.DataPropertyName = "TransportJobType_desc"
        Me.TransportJobType_desc.HeaderText = "ประเภทงานขนส่ง"
        Me.TransportJobType_desc.Name = "TransportJobType_desc"
        Me.TransportJobType_desc.ReadOnly = True
        Me.TransportJobType_desc.Width = 150
        '
        'TransportRegion_desc
        '
        Me.TransportRegion_desc.DataPropertyName = "TransportRegion_desc"
        Me.TransportRegion_desc.HeaderText = "เขตพื้นที่"
        Me.TransportRegion_desc.Name = "TransportRegion_desc"
        Me.TransportRegion_desc.ReadOnly = True
        '
        'Description
        '
        Me.Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "สถานะ"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        '
        'Currency_desc
        '
        Me.Currency_desc.DataPropertyName = "Currency_desc"
        Me.Currency_desc.HeaderText = "สกุลเงิน"
        Me.Currency_desc.Name = "Currency_desc"
        Me.Currency_desc.ReadOnly = True
        Me.Currency_desc.Visible = False
        Me.Currency_desc.Width = 80
        '
        'TransportPayment_Index
        '
        Me.TransportPayment_Index.DataPropertyName = "TransportPayment_Index"
        Me.TransportPayment_Index.HeaderText = "TransportCharge_Index"
        Me.TransportPayment_Index.Name = "TransportPayment_Index"
        Me.TransportPayment_Index.ReadOnly = True
        Me.TransportPayment_Index.Visible = False
        '
        'TransportJobType_Index
        '
        Me.TransportJobType_Index.DataPropertyName = "TransportJobType_Index"
        Me.TransportJobType_Index.HeaderText = "TransportJobType_Index"
        Me.TransportJobType_Index.Name = "TransportJobType_Index"
        Me.TransportJobType_Index.ReadOnly = True
        Me.TransportJobType_Index.Visible = False
        '
        'TransportRegion_Index
        '
        Me.TransportRegion_Index.DataPropertyName = "TransportRegion_Index"
        Me.TransportRegion_Index.HeaderText = "TransportRegion_Index"
        Me.TransportRegion_Index.Name = "TransportRegion_Index"
        Me.TransportRegion_Index.ReadOnly = True
        Me.TransportRegion_Index.Visible = False
        '
        'Carrier_Index2
        '
        Me.Carrier_Index2.DataPropertyName = "Carrier_Index"
        Me.Carrier_Index2.HeaderText = "Carrier_Index"
        Me.Carrier_Index2.Name = "Carrier_Index2"
        Me.Carrier_Index2.ReadOnly = True
        Me.Carrier_Index2.Visible = False
        '
        'Currency_Index
        '
        Me.Currency_Index.DataPropertyName = "Currency_Index"
        Me.Currency_Index.HeaderText = "Currency_Index"
        Me.Currency_Index.Name = "Currency_Index"
        Me.Currency_Index.ReadOnly = True
        Me.Currency_Index.Visible = False
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Visible = False
        '
        'frmServiceRateTransport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 740)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbcTransportCharge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServiceRateTransport"
        Me.Text = "กำหนดค่าบริการงานขนส่ง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdTransportCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcTransportCharge.ResumeLayout(False)
        Me.tbpTransportChargeView.ResumeLayout(False)
        Me.tbpPaymentRateTransportView.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdCarrier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.grdTransportPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents grdTransportCharge As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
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
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents tbcTransportCharge As System.Windows.Forms.TabControl
    Friend WithEvents tbpTransportChargeView As System.Windows.Forms.TabPage
    Friend WithEvents tbpPaymentRateTransportView As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddEditPayment As System.Windows.Forms.Button
    Friend WithEvents grdTransportPayment As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancelPayment As System.Windows.Forms.Button
    Friend WithEvents btnExitPayment As System.Windows.Forms.Button
    Friend WithEvents btnRefreshPayment As System.Windows.Forms.Button
    Friend WithEvents col_Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportJobType_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportRegion_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Currency_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportCharge_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportJobType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportRegion_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Currency_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdCarrier As System.Windows.Forms.DataGridView
    Friend WithEvents Carrier_Id1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carrier_Name1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportPayment_Index1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carrier_Index1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Carrier_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carrier_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportJobType_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportRegion_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportPayment_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportJobType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransportRegion_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Carrier_Index2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
