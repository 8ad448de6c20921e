<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentRateTransportSetup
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grbHeader = New System.Windows.Forms.GroupBox()
        Me.txtCarrier_Id = New System.Windows.Forms.TextBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.txtCarrier_Name = New System.Windows.Forms.TextBox()
        Me.lblCarrier = New System.Windows.Forms.Label()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.cboTransportRegion = New System.Windows.Forms.ComboBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.lblTransportRegion = New System.Windows.Forms.Label()
        Me.lblTransportJobType = New System.Windows.Forms.Label()
        Me.cboTransportJobType = New System.Windows.Forms.ComboBox()
        Me.grbTransportPaymentPerDrop = New System.Windows.Forms.GroupBox()
        Me.lblMinimum_Drop = New System.Windows.Forms.Label()
        Me.txtMinimum_Rate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMinimum_Rate = New System.Windows.Forms.Label()
        Me.txtMinimum_Drop = New System.Windows.Forms.TextBox()
        Me.grdTransportPaymentPerDrop = New System.Windows.Forms.DataGridView()
        Me.col_QtyDropStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_QtyDropEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_RateTransportPerDrop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_isOverflow = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_OverflowPerDrop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_OverflowPerDropUnit_desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_OverflowPerDropUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_OverflowRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtOverflowRate = New System.Windows.Forms.TextBox()
        Me.btnClearRate = New System.Windows.Forms.Button()
        Me.btnAddRate = New System.Windows.Forms.Button()
        Me.lblUnitOverflow = New System.Windows.Forms.Label()
        Me.lblOverflowRate = New System.Windows.Forms.Label()
        Me.chkOverflow = New System.Windows.Forms.CheckBox()
        Me.lblTo1 = New System.Windows.Forms.Label()
        Me.txtOverflowPerDrop = New System.Windows.Forms.TextBox()
        Me.ChkDropLast = New System.Windows.Forms.CheckBox()
        Me.txtToDrop = New System.Windows.Forms.TextBox()
        Me.lblDropCount = New System.Windows.Forms.Label()
        Me.txtFromDrop = New System.Windows.Forms.TextBox()
        Me.cboOverflowPerDropUnit = New System.Windows.Forms.ComboBox()
        Me.txtRateTransportPerDrop = New System.Windows.Forms.TextBox()
        Me.lblRateTransportPerDrop = New System.Windows.Forms.Label()
        Me.lblCurrency1 = New System.Windows.Forms.Label()
        Me.grbServiceType = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPercent_TransportPaymentTopUp = New System.Windows.Forms.Label()
        Me.txtPercent_TransportPaymentTopUp = New System.Windows.Forms.TextBox()
        Me.rdbTransportPaymentTopUp = New System.Windows.Forms.RadioButton()
        Me.lblCurrency2 = New System.Windows.Forms.Label()
        Me.lblRateTransportPerTrip = New System.Windows.Forms.Label()
        Me.txtRateTransportPerTrip = New System.Windows.Forms.TextBox()
        Me.rdbTransportPaymentTrip = New System.Windows.Forms.RadioButton()
        Me.rdbTransportPaymentDrop = New System.Windows.Forms.RadioButton()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbHeader.SuspendLayout()
        Me.grbTransportPaymentPerDrop.SuspendLayout()
        CType(Me.grdTransportPaymentPerDrop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbServiceType.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbHeader
        '
        Me.grbHeader.Controls.Add(Me.txtCarrier_Id)
        Me.grbHeader.Controls.Add(Me.lblCustomer)
        Me.grbHeader.Controls.Add(Me.txtCarrier_Name)
        Me.grbHeader.Controls.Add(Me.lblCarrier)
        Me.grbHeader.Controls.Add(Me.lblCurrency)
        Me.grbHeader.Controls.Add(Me.cboTransportRegion)
        Me.grbHeader.Controls.Add(Me.cboCurrency)
        Me.grbHeader.Controls.Add(Me.txtCustomer_Id)
        Me.grbHeader.Controls.Add(Me.txtCustomer_Name)
        Me.grbHeader.Controls.Add(Me.lblTransportRegion)
        Me.grbHeader.Controls.Add(Me.lblTransportJobType)
        Me.grbHeader.Controls.Add(Me.cboTransportJobType)
        Me.grbHeader.Location = New System.Drawing.Point(12, 12)
        Me.grbHeader.Name = "grbHeader"
        Me.grbHeader.Size = New System.Drawing.Size(733, 132)
        Me.grbHeader.TabIndex = 12
        Me.grbHeader.TabStop = False
        Me.grbHeader.Text = "ข้อกำหนดการคิดเงิน"
        '
        'txtCarrier_Id
        '
        Me.txtCarrier_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCarrier_Id.Location = New System.Drawing.Point(153, 44)
        Me.txtCarrier_Id.Name = "txtCarrier_Id"
        Me.txtCarrier_Id.ReadOnly = True
        Me.txtCarrier_Id.Size = New System.Drawing.Size(186, 20)
        Me.txtCarrier_Id.TabIndex = 19
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(42, 19)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(105, 23)
        Me.lblCustomer.TabIndex = 18
        Me.lblCustomer.Text = "ลูกค้า/เจ้าของงาน"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCarrier_Name
        '
        Me.txtCarrier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCarrier_Name.Location = New System.Drawing.Point(345, 45)
        Me.txtCarrier_Name.Name = "txtCarrier_Name"
        Me.txtCarrier_Name.ReadOnly = True
        Me.txtCarrier_Name.Size = New System.Drawing.Size(265, 20)
        Me.txtCarrier_Name.TabIndex = 20
        '
        'lblCarrier
        '
        Me.lblCarrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCarrier.Location = New System.Drawing.Point(42, 41)
        Me.lblCarrier.Name = "lblCarrier"
        Me.lblCarrier.Size = New System.Drawing.Size(105, 23)
        Me.lblCarrier.TabIndex = 17
        Me.lblCarrier.Text = "ชื่อบริษัทขนส่ง"
        Me.lblCarrier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrency
        '
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrency.Location = New System.Drawing.Point(358, 96)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(52, 23)
        Me.lblCurrency.TabIndex = 15
        Me.lblCurrency.Text = "สกุลเงิน"
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTransportRegion
        '
        Me.cboTransportRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransportRegion.Enabled = False
        Me.cboTransportRegion.FormattingEnabled = True
        Me.cboTransportRegion.Location = New System.Drawing.Point(153, 70)
        Me.cboTransportRegion.Name = "cboTransportRegion"
        Me.cboTransportRegion.Size = New System.Drawing.Size(187, 21)
        Me.cboTransportRegion.TabIndex = 9
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(416, 97)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(114, 21)
        Me.cboCurrency.TabIndex = 16
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(153, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(186, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(345, 20)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(265, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'lblTransportRegion
        '
        Me.lblTransportRegion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportRegion.Location = New System.Drawing.Point(53, 70)
        Me.lblTransportRegion.Name = "lblTransportRegion"
        Me.lblTransportRegion.Size = New System.Drawing.Size(90, 23)
        Me.lblTransportRegion.TabIndex = 8
        Me.lblTransportRegion.Text = "เขตพืนที่บริการ"
        Me.lblTransportRegion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTransportJobType
        '
        Me.lblTransportJobType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTransportJobType.Location = New System.Drawing.Point(24, 96)
        Me.lblTransportJobType.Name = "lblTransportJobType"
        Me.lblTransportJobType.Size = New System.Drawing.Size(118, 23)
        Me.lblTransportJobType.TabIndex = 4
        Me.lblTransportJobType.Text = "ประเภทงานขนส่ง"
        Me.lblTransportJobType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTransportJobType
        '
        Me.cboTransportJobType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTransportJobType.Enabled = False
        Me.cboTransportJobType.FormattingEnabled = True
        Me.cboTransportJobType.Location = New System.Drawing.Point(153, 97)
        Me.cboTransportJobType.Name = "cboTransportJobType"
        Me.cboTransportJobType.Size = New System.Drawing.Size(187, 21)
        Me.cboTransportJobType.TabIndex = 5
        '
        'grbTransportPaymentPerDrop
        '
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblMinimum_Drop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtMinimum_Rate)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.Label3)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblMinimum_Rate)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtMinimum_Drop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.grdTransportPaymentPerDrop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtOverflowRate)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.btnClearRate)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.btnAddRate)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblUnitOverflow)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblOverflowRate)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.chkOverflow)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblTo1)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtOverflowPerDrop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.ChkDropLast)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtToDrop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblDropCount)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtFromDrop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.cboOverflowPerDropUnit)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.txtRateTransportPerDrop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblRateTransportPerDrop)
        Me.grbTransportPaymentPerDrop.Controls.Add(Me.lblCurrency1)
        Me.grbTransportPaymentPerDrop.Location = New System.Drawing.Point(12, 262)
        Me.grbTransportPaymentPerDrop.Name = "grbTransportPaymentPerDrop"
        Me.grbTransportPaymentPerDrop.Size = New System.Drawing.Size(735, 291)
        Me.grbTransportPaymentPerDrop.TabIndex = 3
        Me.grbTransportPaymentPerDrop.TabStop = False
        Me.grbTransportPaymentPerDrop.Text = "รายละเอียดการคิดเงินต่อ Drop"
        '
        'lblMinimum_Drop
        '
        Me.lblMinimum_Drop.AutoSize = True
        Me.lblMinimum_Drop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinimum_Drop.Location = New System.Drawing.Point(18, 25)
        Me.lblMinimum_Drop.Name = "lblMinimum_Drop"
        Me.lblMinimum_Drop.Size = New System.Drawing.Size(149, 13)
        Me.lblMinimum_Drop.TabIndex = 296
        Me.lblMinimum_Drop.Text = "จำนวน Drop ต่ำกว่าหรือเท่ากับ"
        '
        'txtMinimum_Rate
        '
        Me.txtMinimum_Rate.Location = New System.Drawing.Point(292, 22)
        Me.txtMinimum_Rate.Name = "txtMinimum_Rate"
        Me.txtMinimum_Rate.Size = New System.Drawing.Size(54, 20)
        Me.txtMinimum_Rate.TabIndex = 294
        Me.txtMinimum_Rate.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(352, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 295
        Me.Label3.Text = "บาท"
        '
        'lblMinimum_Rate
        '
        Me.lblMinimum_Rate.AutoSize = True
        Me.lblMinimum_Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMinimum_Rate.Location = New System.Drawing.Point(215, 26)
        Me.lblMinimum_Rate.Name = "lblMinimum_Rate"
        Me.lblMinimum_Rate.Size = New System.Drawing.Size(69, 13)
        Me.lblMinimum_Rate.TabIndex = 293
        Me.lblMinimum_Rate.Text = "คิดอัตราเหมา"
        '
        'txtMinimum_Drop
        '
        Me.txtMinimum_Drop.Location = New System.Drawing.Point(173, 22)
        Me.txtMinimum_Drop.Name = "txtMinimum_Drop"
        Me.txtMinimum_Drop.Size = New System.Drawing.Size(37, 20)
        Me.txtMinimum_Drop.TabIndex = 291
        Me.txtMinimum_Drop.Text = "0"
        '
        'grdTransportPaymentPerDrop
        '
        Me.grdTransportPaymentPerDrop.AllowUserToAddRows = False
        Me.grdTransportPaymentPerDrop.AllowUserToDeleteRows = False
        Me.grdTransportPaymentPerDrop.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdTransportPaymentPerDrop.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdTransportPaymentPerDrop.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportPaymentPerDrop.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdTransportPaymentPerDrop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTransportPaymentPerDrop.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_QtyDropStart, Me.col_QtyDropEnd, Me.col_RateTransportPerDrop, Me.col_isOverflow, Me.col_OverflowPerDrop, Me.col_OverflowPerDropUnit_desc, Me.col_OverflowPerDropUnit, Me.col_OverflowRate})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdTransportPaymentPerDrop.DefaultCellStyle = DataGridViewCellStyle7
        Me.grdTransportPaymentPerDrop.Location = New System.Drawing.Point(6, 107)
        Me.grdTransportPaymentPerDrop.Name = "grdTransportPaymentPerDrop"
        Me.grdTransportPaymentPerDrop.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTransportPaymentPerDrop.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdTransportPaymentPerDrop.RowHeadersVisible = False
        Me.grdTransportPaymentPerDrop.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTransportPaymentPerDrop.Size = New System.Drawing.Size(716, 178)
        Me.grdTransportPaymentPerDrop.TabIndex = 289
        '
        'col_QtyDropStart
        '
        Me.col_QtyDropStart.DataPropertyName = "QtyDropStart"
        Me.col_QtyDropStart.HeaderText = "จำนวน Drop (เริ่ม)"
        Me.col_QtyDropStart.Name = "col_QtyDropStart"
        Me.col_QtyDropStart.ReadOnly = True
        Me.col_QtyDropStart.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_QtyDropStart.Width = 120
        '
        'col_QtyDropEnd
        '
        Me.col_QtyDropEnd.DataPropertyName = "QtyDropEnd"
        Me.col_QtyDropEnd.HeaderText = "จำนวน Drop (ถึง)"
        Me.col_QtyDropEnd.Name = "col_QtyDropEnd"
        Me.col_QtyDropEnd.ReadOnly = True
        Me.col_QtyDropEnd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_QtyDropEnd.Width = 120
        '
        'col_RateTransportPerDrop
        '
        Me.col_RateTransportPerDrop.DataPropertyName = "RateTransportPerDrop"
        Me.col_RateTransportPerDrop.HeaderText = "อัตรา Drop ละ"
        Me.col_RateTransportPerDrop.Name = "col_RateTransportPerDrop"
        Me.col_RateTransportPerDrop.ReadOnly = True
        Me.col_RateTransportPerDrop.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_RateTransportPerDrop.Width = 130
        '
        'col_isOverflow
        '
        Me.col_isOverflow.DataPropertyName = "isOverflow"
        Me.col_isOverflow.HeaderText = "isOverflow"
        Me.col_isOverflow.Name = "col_isOverflow"
        Me.col_isOverflow.ReadOnly = True
        Me.col_isOverflow.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_isOverflow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_isOverflow.Visible = False
        '
        'col_OverflowPerDrop
        '
        Me.col_OverflowPerDrop.DataPropertyName = "OverflowPerDrop"
        Me.col_OverflowPerDrop.HeaderText = "ปริมาณเกิน"
        Me.col_OverflowPerDrop.Name = "col_OverflowPerDrop"
        Me.col_OverflowPerDrop.ReadOnly = True
        Me.col_OverflowPerDrop.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_OverflowPerDrop.Width = 122
        '
        'col_OverflowPerDropUnit_desc
        '
        Me.col_OverflowPerDropUnit_desc.DataPropertyName = "OverflowPerDropUnit_desc"
        Me.col_OverflowPerDropUnit_desc.HeaderText = "หน่วยส่วนเกิน"
        Me.col_OverflowPerDropUnit_desc.Name = "col_OverflowPerDropUnit_desc"
        Me.col_OverflowPerDropUnit_desc.ReadOnly = True
        '
        'col_OverflowPerDropUnit
        '
        Me.col_OverflowPerDropUnit.DataPropertyName = "OverflowPerDropUnit"
        Me.col_OverflowPerDropUnit.HeaderText = "OverflowPerDropUnit"
        Me.col_OverflowPerDropUnit.Name = "col_OverflowPerDropUnit"
        Me.col_OverflowPerDropUnit.ReadOnly = True
        Me.col_OverflowPerDropUnit.Visible = False
        '
        'col_OverflowRate
        '
        Me.col_OverflowRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_OverflowRate.DataPropertyName = "OverflowRate"
        Me.col_OverflowRate.HeaderText = "อัตราส่วนเกิน"
        Me.col_OverflowRate.Name = "col_OverflowRate"
        Me.col_OverflowRate.ReadOnly = True
        '
        'txtOverflowRate
        '
        Me.txtOverflowRate.Location = New System.Drawing.Point(602, 49)
        Me.txtOverflowRate.Name = "txtOverflowRate"
        Me.txtOverflowRate.Size = New System.Drawing.Size(54, 20)
        Me.txtOverflowRate.TabIndex = 287
        Me.txtOverflowRate.Text = "0"
        '
        'btnClearRate
        '
        Me.btnClearRate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearRate.Location = New System.Drawing.Point(637, 75)
        Me.btnClearRate.Name = "btnClearRate"
        Me.btnClearRate.Size = New System.Drawing.Size(87, 25)
        Me.btnClearRate.TabIndex = 13
        Me.btnClearRate.Text = "ล้างหน้าจอ"
        Me.btnClearRate.UseVisualStyleBackColor = True
        '
        'btnAddRate
        '
        Me.btnAddRate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddRate.Location = New System.Drawing.Point(543, 74)
        Me.btnAddRate.Name = "btnAddRate"
        Me.btnAddRate.Size = New System.Drawing.Size(87, 25)
        Me.btnAddRate.TabIndex = 12
        Me.btnAddRate.Text = "เพิ่ม"
        Me.btnAddRate.UseVisualStyleBackColor = True
        '
        'lblUnitOverflow
        '
        Me.lblUnitOverflow.AutoSize = True
        Me.lblUnitOverflow.Location = New System.Drawing.Point(659, 52)
        Me.lblUnitOverflow.Name = "lblUnitOverflow"
        Me.lblUnitOverflow.Size = New System.Drawing.Size(65, 13)
        Me.lblUnitOverflow.TabIndex = 288
        Me.lblUnitOverflow.Text = "บาท / หน่วย"
        '
        'lblOverflowRate
        '
        Me.lblOverflowRate.AutoSize = True
        Me.lblOverflowRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOverflowRate.Location = New System.Drawing.Point(567, 51)
        Me.lblOverflowRate.Name = "lblOverflowRate"
        Me.lblOverflowRate.Size = New System.Drawing.Size(31, 13)
        Me.lblOverflowRate.TabIndex = 286
        Me.lblOverflowRate.Text = "อัตรา"
        '
        'chkOverflow
        '
        Me.chkOverflow.AutoSize = True
        Me.chkOverflow.Location = New System.Drawing.Point(400, 49)
        Me.chkOverflow.Name = "chkOverflow"
        Me.chkOverflow.Size = New System.Drawing.Size(46, 17)
        Me.chkOverflow.TabIndex = 285
        Me.chkOverflow.Text = "เกิน"
        Me.chkOverflow.UseVisualStyleBackColor = True
        '
        'lblTo1
        '
        Me.lblTo1.AutoSize = True
        Me.lblTo1.Location = New System.Drawing.Point(148, 49)
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.Size = New System.Drawing.Size(19, 13)
        Me.lblTo1.TabIndex = 284
        Me.lblTo1.Text = "ถึง"
        '
        'txtOverflowPerDrop
        '
        Me.txtOverflowPerDrop.Location = New System.Drawing.Point(447, 47)
        Me.txtOverflowPerDrop.Name = "txtOverflowPerDrop"
        Me.txtOverflowPerDrop.Size = New System.Drawing.Size(39, 20)
        Me.txtOverflowPerDrop.TabIndex = 277
        Me.txtOverflowPerDrop.Text = "0"
        '
        'ChkDropLast
        '
        Me.ChkDropLast.AutoSize = True
        Me.ChkDropLast.Location = New System.Drawing.Point(173, 72)
        Me.ChkDropLast.Name = "ChkDropLast"
        Me.ChkDropLast.Size = New System.Drawing.Size(53, 17)
        Me.ChkDropLast.TabIndex = 11
        Me.ChkDropLast.Text = "สิ้นสุด"
        Me.ChkDropLast.UseVisualStyleBackColor = True
        '
        'txtToDrop
        '
        Me.txtToDrop.Location = New System.Drawing.Point(173, 46)
        Me.txtToDrop.Name = "txtToDrop"
        Me.txtToDrop.Size = New System.Drawing.Size(37, 20)
        Me.txtToDrop.TabIndex = 282
        Me.txtToDrop.Text = "0"
        '
        'lblDropCount
        '
        Me.lblDropCount.AutoSize = True
        Me.lblDropCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDropCount.Location = New System.Drawing.Point(34, 50)
        Me.lblDropCount.Name = "lblDropCount"
        Me.lblDropCount.Size = New System.Drawing.Size(66, 13)
        Me.lblDropCount.TabIndex = 281
        Me.lblDropCount.Text = "จำนวน Drop"
        '
        'txtFromDrop
        '
        Me.txtFromDrop.Location = New System.Drawing.Point(106, 46)
        Me.txtFromDrop.Name = "txtFromDrop"
        Me.txtFromDrop.ReadOnly = True
        Me.txtFromDrop.Size = New System.Drawing.Size(37, 20)
        Me.txtFromDrop.TabIndex = 274
        Me.txtFromDrop.Text = "1"
        '
        'cboOverflowPerDropUnit
        '
        Me.cboOverflowPerDropUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOverflowPerDropUnit.FormattingEnabled = True
        Me.cboOverflowPerDropUnit.Location = New System.Drawing.Point(489, 47)
        Me.cboOverflowPerDropUnit.Name = "cboOverflowPerDropUnit"
        Me.cboOverflowPerDropUnit.Size = New System.Drawing.Size(62, 21)
        Me.cboOverflowPerDropUnit.TabIndex = 275
        '
        'txtRateTransportPerDrop
        '
        Me.txtRateTransportPerDrop.Location = New System.Drawing.Point(292, 46)
        Me.txtRateTransportPerDrop.Name = "txtRateTransportPerDrop"
        Me.txtRateTransportPerDrop.Size = New System.Drawing.Size(54, 20)
        Me.txtRateTransportPerDrop.TabIndex = 271
        Me.txtRateTransportPerDrop.Text = "0"
        '
        'lblRateTransportPerDrop
        '
        Me.lblRateTransportPerDrop.AutoSize = True
        Me.lblRateTransportPerDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRateTransportPerDrop.Location = New System.Drawing.Point(215, 49)
        Me.lblRateTransportPerDrop.Name = "lblRateTransportPerDrop"
        Me.lblRateTransportPerDrop.Size = New System.Drawing.Size(71, 13)
        Me.lblRateTransportPerDrop.TabIndex = 270
        Me.lblRateTransportPerDrop.Text = "อัตรา Drop ละ"
        '
        'lblCurrency1
        '
        Me.lblCurrency1.AutoSize = True
        Me.lblCurrency1.Location = New System.Drawing.Point(352, 49)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(26, 13)
        Me.lblCurrency1.TabIndex = 272
        Me.lblCurrency1.Text = "บาท"
        '
        'grbServiceType
        '
        Me.grbServiceType.Controls.Add(Me.Label1)
        Me.grbServiceType.Controls.Add(Me.lblPercent_TransportPaymentTopUp)
        Me.grbServiceType.Controls.Add(Me.txtPercent_TransportPaymentTopUp)
        Me.grbServiceType.Controls.Add(Me.rdbTransportPaymentTopUp)
        Me.grbServiceType.Controls.Add(Me.lblCurrency2)
        Me.grbServiceType.Controls.Add(Me.lblRateTransportPerTrip)
        Me.grbServiceType.Controls.Add(Me.txtRateTransportPerTrip)
        Me.grbServiceType.Controls.Add(Me.rdbTransportPaymentTrip)
        Me.grbServiceType.Controls.Add(Me.rdbTransportPaymentDrop)
        Me.grbServiceType.Location = New System.Drawing.Point(12, 150)
        Me.grbServiceType.Name = "grbServiceType"
        Me.grbServiceType.Size = New System.Drawing.Size(733, 101)
        Me.grbServiceType.TabIndex = 0
        Me.grbServiceType.TabStop = False
        Me.grbServiceType.Text = "ลักษณะการคิดค่าบริการ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(422, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 279
        Me.Label1.Text = "%"
        Me.Label1.Visible = False
        '
        'lblPercent_TransportPaymentTopUp
        '
        Me.lblPercent_TransportPaymentTopUp.AutoSize = True
        Me.lblPercent_TransportPaymentTopUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercent_TransportPaymentTopUp.Location = New System.Drawing.Point(255, 71)
        Me.lblPercent_TransportPaymentTopUp.Name = "lblPercent_TransportPaymentTopUp"
        Me.lblPercent_TransportPaymentTopUp.Size = New System.Drawing.Size(75, 13)
        Me.lblPercent_TransportPaymentTopUp.TabIndex = 277
        Me.lblPercent_TransportPaymentTopUp.Text = "เพิ่มจากต้นทุน"
        Me.lblPercent_TransportPaymentTopUp.Visible = False
        '
        'txtPercent_TransportPaymentTopUp
        '
        Me.txtPercent_TransportPaymentTopUp.Location = New System.Drawing.Point(332, 68)
        Me.txtPercent_TransportPaymentTopUp.Name = "txtPercent_TransportPaymentTopUp"
        Me.txtPercent_TransportPaymentTopUp.Size = New System.Drawing.Size(81, 20)
        Me.txtPercent_TransportPaymentTopUp.TabIndex = 278
        Me.txtPercent_TransportPaymentTopUp.Text = "0"
        Me.txtPercent_TransportPaymentTopUp.Visible = False
        '
        'rdbTransportPaymentTopUp
        '
        Me.rdbTransportPaymentTopUp.AutoSize = True
        Me.rdbTransportPaymentTopUp.Location = New System.Drawing.Point(93, 69)
        Me.rdbTransportPaymentTopUp.Name = "rdbTransportPaymentTopUp"
        Me.rdbTransportPaymentTopUp.Size = New System.Drawing.Size(134, 17)
        Me.rdbTransportPaymentTopUp.TabIndex = 276
        Me.rdbTransportPaymentTopUp.Text = "คิดจากต้นทุนการจ้างรถ"
        Me.rdbTransportPaymentTopUp.UseVisualStyleBackColor = True
        Me.rdbTransportPaymentTopUp.Visible = False
        '
        'lblCurrency2
        '
        Me.lblCurrency2.AutoSize = True
        Me.lblCurrency2.Location = New System.Drawing.Point(422, 47)
        Me.lblCurrency2.Name = "lblCurrency2"
        Me.lblCurrency2.Size = New System.Drawing.Size(26, 13)
        Me.lblCurrency2.TabIndex = 275
        Me.lblCurrency2.Text = "บาท"
        '
        'lblRateTransportPerTrip
        '
        Me.lblRateTransportPerTrip.AutoSize = True
        Me.lblRateTransportPerTrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRateTransportPerTrip.Location = New System.Drawing.Point(255, 47)
        Me.lblRateTransportPerTrip.Name = "lblRateTransportPerTrip"
        Me.lblRateTransportPerTrip.Size = New System.Drawing.Size(67, 13)
        Me.lblRateTransportPerTrip.TabIndex = 273
        Me.lblRateTransportPerTrip.Text = "อัตราเที่ยวละ"
        '
        'txtRateTransportPerTrip
        '
        Me.txtRateTransportPerTrip.Location = New System.Drawing.Point(332, 44)
        Me.txtRateTransportPerTrip.Name = "txtRateTransportPerTrip"
        Me.txtRateTransportPerTrip.Size = New System.Drawing.Size(81, 20)
        Me.txtRateTransportPerTrip.TabIndex = 274
        Me.txtRateTransportPerTrip.Text = "0"
        '
        'rdbTransportPaymentTrip
        '
        Me.rdbTransportPaymentTrip.AutoSize = True
        Me.rdbTransportPaymentTrip.Location = New System.Drawing.Point(93, 44)
        Me.rdbTransportPaymentTrip.Name = "rdbTransportPaymentTrip"
        Me.rdbTransportPaymentTrip.Size = New System.Drawing.Size(101, 17)
        Me.rdbTransportPaymentTrip.TabIndex = 269
        Me.rdbTransportPaymentTrip.Text = "คิดเหมาต่อเที่ยว"
        Me.rdbTransportPaymentTrip.UseVisualStyleBackColor = True
        '
        'rdbTransportPaymentDrop
        '
        Me.rdbTransportPaymentDrop.AutoSize = True
        Me.rdbTransportPaymentDrop.Checked = True
        Me.rdbTransportPaymentDrop.Location = New System.Drawing.Point(93, 19)
        Me.rdbTransportPaymentDrop.Name = "rdbTransportPaymentDrop"
        Me.rdbTransportPaymentDrop.Size = New System.Drawing.Size(117, 17)
        Me.rdbTransportPaymentDrop.TabIndex = 1
        Me.rdbTransportPaymentDrop.TabStop = True
        Me.rdbTransportPaymentDrop.Text = "คิดตามจำนวน Drop"
        Me.rdbTransportPaymentDrop.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(18, 559)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(627, 559)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 16
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ชื่อลูกค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TransportJobType_desc"
        Me.DataGridViewTextBoxColumn2.HeaderText = "ประเภทงานขนส่ง"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TransportRegion_desc"
        Me.DataGridViewTextBoxColumn3.HeaderText = "เขตพื้นที่บริการ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Currency_desc"
        Me.DataGridViewTextBoxColumn4.HeaderText = "สกุลเงิน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 122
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
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TransportJobType_Index"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TransportRegion_Index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวน Drop (เริ่ม)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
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
        '
        'frmPaymentRateTransportSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 611)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grbTransportPaymentPerDrop)
        Me.Controls.Add(Me.grbHeader)
        Me.Controls.Add(Me.grbServiceType)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPaymentRateTransportSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดค่าบริการงานขนส่ง(ขาจ่าย)"
        Me.grbHeader.ResumeLayout(False)
        Me.grbHeader.PerformLayout()
        Me.grbTransportPaymentPerDrop.ResumeLayout(False)
        Me.grbTransportPaymentPerDrop.PerformLayout()
        CType(Me.grdTransportPaymentPerDrop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbServiceType.ResumeLayout(False)
        Me.grbServiceType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbHeader As System.Windows.Forms.GroupBox
    Friend WithEvents lblTransportJobType As System.Windows.Forms.Label
    Friend WithEvents cboTransportJobType As System.Windows.Forms.ComboBox
    Friend WithEvents cboTransportRegion As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransportRegion As System.Windows.Forms.Label
    Friend WithEvents btnClearRate As System.Windows.Forms.Button
    Friend WithEvents btnAddRate As System.Windows.Forms.Button
    Friend WithEvents ChkDropLast As System.Windows.Forms.CheckBox
    Friend WithEvents grbServiceType As System.Windows.Forms.GroupBox
    Friend WithEvents rdbTransportPaymentDrop As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTransportPaymentTrip As System.Windows.Forms.RadioButton
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents lblRateTransportPerDrop As System.Windows.Forms.Label
    Friend WithEvents txtRateTransportPerDrop As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents lblRateTransportPerTrip As System.Windows.Forms.Label
    Friend WithEvents txtRateTransportPerTrip As System.Windows.Forms.TextBox
    Friend WithEvents grbTransportPaymentPerDrop As System.Windows.Forms.GroupBox
    Friend WithEvents txtFromDrop As System.Windows.Forms.TextBox
    Friend WithEvents cboOverflowPerDropUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtOverflowPerDrop As System.Windows.Forms.TextBox
    Friend WithEvents txtToDrop As System.Windows.Forms.TextBox
    Friend WithEvents lblDropCount As System.Windows.Forms.Label
    Friend WithEvents lblTo1 As System.Windows.Forms.Label
    Friend WithEvents lblOverflowRate As System.Windows.Forms.Label
    Friend WithEvents chkOverflow As System.Windows.Forms.CheckBox
    Friend WithEvents txtOverflowRate As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitOverflow As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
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
    Friend WithEvents col_QtyDropStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtyDropEnd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RateTransportPerDrop As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_isOverflow As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_OverflowPerDrop As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OverflowPerDropUnit_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OverflowPerDropUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OverflowRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdTransportPaymentPerDrop As System.Windows.Forms.DataGridView
    Friend WithEvents lblMinimum_Drop As System.Windows.Forms.Label
    Friend WithEvents txtMinimum_Rate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMinimum_Rate As System.Windows.Forms.Label
    Friend WithEvents txtMinimum_Drop As System.Windows.Forms.TextBox
    Friend WithEvents lblCarrier As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPercent_TransportPaymentTopUp As System.Windows.Forms.Label
    Friend WithEvents txtPercent_TransportPaymentTopUp As System.Windows.Forms.TextBox
    Friend WithEvents rdbTransportPaymentTopUp As System.Windows.Forms.RadioButton
    Friend WithEvents txtCarrier_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtCarrier_Name As System.Windows.Forms.TextBox
End Class
