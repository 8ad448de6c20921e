<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSummaryInOut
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSummaryInOut))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbShowReport = New System.Windows.Forms.GroupBox
        Me.rdbQTY = New System.Windows.Forms.RadioButton
        Me.rdbVol = New System.Windows.Forms.RadioButton
        Me.rdbWeight = New System.Windows.Forms.RadioButton
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.chkDocumentType = New System.Windows.Forms.CheckBox
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.cboShowGraph = New System.Windows.Forms.ComboBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.lblShowGraph = New System.Windows.Forms.Label
        Me.cboProducttype = New System.Windows.Forms.ComboBox
        Me.chkProducttype = New System.Windows.Forms.CheckBox
        Me.rdbYearly = New System.Windows.Forms.RadioButton
        Me.rdbMonthly = New System.Windows.Forms.RadioButton
        Me.OK = New System.Windows.Forms.Button
        Me.DateMonth = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateYear = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkSKU = New System.Windows.Forms.CheckBox
        Me.cboSKU = New System.Windows.Forms.ComboBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.ChartSummaryInOut = New C1.Win.C1Chart.C1Chart
        Me.dsMonthlyInOut = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.btnExit = New System.Windows.Forms.Button
        Me.grdSummaryInOut = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblItemStatus_Name = New System.Windows.Forms.Label
        Me.lblProductType_Name = New System.Windows.Forms.Label
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblProductType = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblMode = New System.Windows.Forms.Label
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lblSKU = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbShowGraph = New System.Windows.Forms.GroupBox
        Me.gbShowGraphXYPlot = New System.Windows.Forms.RadioButton
        Me.gbShowGraphBar = New System.Windows.Forms.RadioButton
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbShowReport.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        CType(Me.ChartSummaryInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMonthlyInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSummaryInOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbShowGraph.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbShowReport
        '
        Me.gbShowReport.Controls.Add(Me.rdbQTY)
        Me.gbShowReport.Controls.Add(Me.rdbVol)
        Me.gbShowReport.Controls.Add(Me.rdbWeight)
        Me.gbShowReport.Location = New System.Drawing.Point(7, 306)
        Me.gbShowReport.Name = "gbShowReport"
        Me.gbShowReport.Size = New System.Drawing.Size(247, 101)
        Me.gbShowReport.TabIndex = 20
        Me.gbShowReport.TabStop = False
        Me.gbShowReport.Text = "การแสดงผลรายงาน"
        '
        'rdbQTY
        '
        Me.rdbQTY.AutoSize = True
        Me.rdbQTY.Checked = True
        Me.rdbQTY.Location = New System.Drawing.Point(12, 22)
        Me.rdbQTY.Name = "rdbQTY"
        Me.rdbQTY.Size = New System.Drawing.Size(84, 17)
        Me.rdbQTY.TabIndex = 8
        Me.rdbQTY.TabStop = True
        Me.rdbQTY.Text = "แสดงจำนวน"
        Me.rdbQTY.UseVisualStyleBackColor = True
        '
        'rdbVol
        '
        Me.rdbVol.AutoSize = True
        Me.rdbVol.Location = New System.Drawing.Point(12, 73)
        Me.rdbVol.Name = "rdbVol"
        Me.rdbVol.Size = New System.Drawing.Size(89, 17)
        Me.rdbVol.TabIndex = 8
        Me.rdbVol.Text = "แสดงปริมาตร"
        Me.rdbVol.UseVisualStyleBackColor = True
        '
        'rdbWeight
        '
        Me.rdbWeight.AutoSize = True
        Me.rdbWeight.Location = New System.Drawing.Point(12, 47)
        Me.rdbWeight.Name = "rdbWeight"
        Me.rdbWeight.Size = New System.Drawing.Size(86, 17)
        Me.rdbWeight.TabIndex = 7
        Me.rdbWeight.Text = "แสดงน้ำหนัก"
        Me.rdbWeight.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.cboDocumentType)
        Me.gbCriteria.Controls.Add(Me.chkDocumentType)
        Me.gbCriteria.Controls.Add(Me.chkStatus)
        Me.gbCriteria.Controls.Add(Me.cboShowGraph)
        Me.gbCriteria.Controls.Add(Me.cboItemStatus)
        Me.gbCriteria.Controls.Add(Me.lblShowGraph)
        Me.gbCriteria.Controls.Add(Me.cboProducttype)
        Me.gbCriteria.Controls.Add(Me.chkProducttype)
        Me.gbCriteria.Controls.Add(Me.rdbYearly)
        Me.gbCriteria.Controls.Add(Me.rdbMonthly)
        Me.gbCriteria.Controls.Add(Me.OK)
        Me.gbCriteria.Controls.Add(Me.DateMonth)
        Me.gbCriteria.Controls.Add(Me.DateTimePicker1)
        Me.gbCriteria.Controls.Add(Me.DateYear)
        Me.gbCriteria.Controls.Add(Me.Label2)
        Me.gbCriteria.Controls.Add(Me.chkSKU)
        Me.gbCriteria.Controls.Add(Me.cboSKU)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 6)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(247, 295)
        Me.gbCriteria.TabIndex = 19
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.Enabled = False
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(113, 224)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(127, 21)
        Me.cboDocumentType.TabIndex = 183
        Me.cboDocumentType.Visible = False
        '
        'chkDocumentType
        '
        Me.chkDocumentType.AutoSize = True
        Me.chkDocumentType.Location = New System.Drawing.Point(9, 226)
        Me.chkDocumentType.Name = "chkDocumentType"
        Me.chkDocumentType.Size = New System.Drawing.Size(98, 17)
        Me.chkDocumentType.TabIndex = 183
        Me.chkDocumentType.Text = "ประเภทเอกสาร"
        Me.chkDocumentType.UseVisualStyleBackColor = True
        Me.chkDocumentType.Visible = False
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.Location = New System.Drawing.Point(7, 125)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(57, 17)
        Me.chkStatus.TabIndex = 181
        Me.chkStatus.Text = "สถานะ"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'cboShowGraph
        '
        Me.cboShowGraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShowGraph.FormattingEnabled = True
        Me.cboShowGraph.Items.AddRange(New Object() {"แสดงทั้งหมด", "แสดงเฉพาะขาเข้า", "แสดงเฉพาะขาออก", "แสดงเฉพาะคงเหลือ"})
        Me.cboShowGraph.Location = New System.Drawing.Point(6, 197)
        Me.cboShowGraph.Name = "cboShowGraph"
        Me.cboShowGraph.Size = New System.Drawing.Size(234, 21)
        Me.cboShowGraph.TabIndex = 183
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.Enabled = False
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(90, 125)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(150, 21)
        Me.cboItemStatus.TabIndex = 182
        '
        'lblShowGraph
        '
        Me.lblShowGraph.AutoSize = True
        Me.lblShowGraph.Location = New System.Drawing.Point(2, 181)
        Me.lblShowGraph.Name = "lblShowGraph"
        Me.lblShowGraph.Size = New System.Drawing.Size(113, 13)
        Me.lblShowGraph.TabIndex = 26
        Me.lblShowGraph.Text = "เงื่อนไขการแสดงกราฟ"
        '
        'cboProducttype
        '
        Me.cboProducttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProducttype.Enabled = False
        Me.cboProducttype.FormattingEnabled = True
        Me.cboProducttype.Location = New System.Drawing.Point(90, 99)
        Me.cboProducttype.Name = "cboProducttype"
        Me.cboProducttype.Size = New System.Drawing.Size(150, 21)
        Me.cboProducttype.TabIndex = 180
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(7, 101)
        Me.chkProducttype.Name = "chkProducttype"
        Me.chkProducttype.Size = New System.Drawing.Size(89, 17)
        Me.chkProducttype.TabIndex = 179
        Me.chkProducttype.Text = "ประเภทสินค้า"
        Me.chkProducttype.UseVisualStyleBackColor = True
        '
        'rdbYearly
        '
        Me.rdbYearly.AutoSize = True
        Me.rdbYearly.Location = New System.Drawing.Point(7, 47)
        Me.rdbYearly.Name = "rdbYearly"
        Me.rdbYearly.Size = New System.Drawing.Size(32, 17)
        Me.rdbYearly.TabIndex = 178
        Me.rdbYearly.Text = "ปี"
        Me.rdbYearly.UseVisualStyleBackColor = True
        '
        'rdbMonthly
        '
        Me.rdbMonthly.AutoSize = True
        Me.rdbMonthly.Checked = True
        Me.rdbMonthly.Location = New System.Drawing.Point(7, 22)
        Me.rdbMonthly.Name = "rdbMonthly"
        Me.rdbMonthly.Size = New System.Drawing.Size(51, 17)
        Me.rdbMonthly.TabIndex = 178
        Me.rdbMonthly.TabStop = True
        Me.rdbMonthly.Text = "เดือน"
        Me.rdbMonthly.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(140, 251)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 21
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'DateMonth
        '
        Me.DateMonth.CustomFormat = "MM"
        Me.DateMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateMonth.Location = New System.Drawing.Point(60, 19)
        Me.DateMonth.Name = "DateMonth"
        Me.DateMonth.Size = New System.Drawing.Size(62, 20)
        Me.DateMonth.TabIndex = 177
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(60, 47)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(62, 20)
        Me.DateTimePicker1.TabIndex = 176
        '
        'DateYear
        '
        Me.DateYear.CustomFormat = "yyyy"
        Me.DateYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateYear.Location = New System.Drawing.Point(148, 19)
        Me.DateYear.Name = "DateYear"
        Me.DateYear.Size = New System.Drawing.Size(62, 20)
        Me.DateYear.TabIndex = 176
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "ปี"
        '
        'chkSKU
        '
        Me.chkSKU.AutoSize = True
        Me.chkSKU.Location = New System.Drawing.Point(7, 151)
        Me.chkSKU.Name = "chkSKU"
        Me.chkSKU.Size = New System.Drawing.Size(48, 17)
        Me.chkSKU.TabIndex = 8
        Me.chkSKU.Text = "SKU"
        Me.chkSKU.UseVisualStyleBackColor = True
        '
        'cboSKU
        '
        Me.cboSKU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSKU.Enabled = False
        Me.cboSKU.FormattingEnabled = True
        Me.cboSKU.Location = New System.Drawing.Point(90, 151)
        Me.cboSKU.Name = "cboSKU"
        Me.cboSKU.Size = New System.Drawing.Size(150, 21)
        Me.cboSKU.TabIndex = 9
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(7, 75)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 4
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.Enabled = False
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(90, 73)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(150, 21)
        Me.cboCustomer.TabIndex = 5
        '
        'ChartSummaryInOut
        '
        Me.ChartSummaryInOut.BackColor = System.Drawing.Color.White
        Me.ChartSummaryInOut.DataSource = Me.dsMonthlyInOut
        Me.ChartSummaryInOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChartSummaryInOut.Location = New System.Drawing.Point(6, 230)
        Me.ChartSummaryInOut.Name = "ChartSummaryInOut"
        Me.ChartSummaryInOut.PropBag = resources.GetString("ChartSummaryInOut.PropBag")
        Me.ChartSummaryInOut.Size = New System.Drawing.Size(771, 398)
        Me.ChartSummaryInOut.TabIndex = 21
        '
        'dsMonthlyInOut
        '
        Me.dsMonthlyInOut.DataSetName = "dsMonthlyInOut"
        Me.dsMonthlyInOut.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn14, Me.DataColumn19})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Customer_Index"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Customer_ID"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Customer_Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "SKU_Index"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "SKU_ID"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "SKU_Name"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "SelectYear"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "SelectMonth"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "SelectDay"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Unique"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Sum_In"
        Me.DataColumn11.DataType = GetType(Double)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Sum_Out"
        Me.DataColumn14.DataType = GetType(Double)
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "Sum_Bal"
        Me.DataColumn19.DataType = GetType(Double)
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(916, 651)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 22
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grdSummaryInOut
        '
        Me.grdSummaryInOut.AllowUserToAddRows = False
        Me.grdSummaryInOut.AllowUserToDeleteRows = False
        Me.grdSummaryInOut.AllowUserToOrderColumns = True
        Me.grdSummaryInOut.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSummaryInOut.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSummaryInOut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSummaryInOut.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdSummaryInOut.Location = New System.Drawing.Point(6, 111)
        Me.grdSummaryInOut.Name = "grdSummaryInOut"
        Me.grdSummaryInOut.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSummaryInOut.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSummaryInOut.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdSummaryInOut.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdSummaryInOut.Size = New System.Drawing.Size(750, 114)
        Me.grdSummaryInOut.TabIndex = 23
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.lblItemStatus_Name)
        Me.GroupBox1.Controls.Add(Me.lblProductType_Name)
        Me.GroupBox1.Controls.Add(Me.lblItemStatus)
        Me.GroupBox1.Controls.Add(Me.lblProductType)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblMode)
        Me.GroupBox1.Controls.Add(Me.lblHeader)
        Me.GroupBox1.Controls.Add(Me.lblSKU)
        Me.GroupBox1.Controls.Add(Me.lblCustomer)
        Me.GroupBox1.Controls.Add(Me.lblDate)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.grdSummaryInOut)
        Me.GroupBox1.Controls.Add(Me.ChartSummaryInOut)
        Me.GroupBox1.Location = New System.Drawing.Point(260, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(763, 639)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        '
        'lblItemStatus_Name
        '
        Me.lblItemStatus_Name.AutoSize = True
        Me.lblItemStatus_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblItemStatus_Name.ForeColor = System.Drawing.Color.Black
        Me.lblItemStatus_Name.Location = New System.Drawing.Point(415, 84)
        Me.lblItemStatus_Name.Name = "lblItemStatus_Name"
        Me.lblItemStatus_Name.Size = New System.Drawing.Size(0, 16)
        Me.lblItemStatus_Name.TabIndex = 29
        '
        'lblProductType_Name
        '
        Me.lblProductType_Name.AutoSize = True
        Me.lblProductType_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductType_Name.ForeColor = System.Drawing.Color.Black
        Me.lblProductType_Name.Location = New System.Drawing.Point(415, 61)
        Me.lblProductType_Name.Name = "lblProductType_Name"
        Me.lblProductType_Name.Size = New System.Drawing.Size(0, 16)
        Me.lblProductType_Name.TabIndex = 28
        '
        'lblItemStatus
        '
        Me.lblItemStatus.AutoSize = True
        Me.lblItemStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblItemStatus.ForeColor = System.Drawing.Color.Black
        Me.lblItemStatus.Location = New System.Drawing.Point(332, 84)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(45, 16)
        Me.lblItemStatus.TabIndex = 27
        Me.lblItemStatus.Text = "สถานะ :"
        '
        'lblProductType
        '
        Me.lblProductType.AutoSize = True
        Me.lblProductType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblProductType.ForeColor = System.Drawing.Color.Black
        Me.lblProductType.Location = New System.Drawing.Point(332, 61)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(77, 16)
        Me.lblProductType.TabIndex = 26
        Me.lblProductType.Text = "ประเภทสินค้า :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(89, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "แสดง :"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMode.ForeColor = System.Drawing.Color.Black
        Me.lblMode.Location = New System.Drawing.Point(135, 37)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(12, 16)
        Me.lblMode.TabIndex = 25
        Me.lblMode.Text = " "
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Black
        Me.lblHeader.Location = New System.Drawing.Point(230, 16)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(12, 16)
        Me.lblHeader.TabIndex = 25
        Me.lblHeader.Text = " "
        '
        'lblSKU
        '
        Me.lblSKU.AutoSize = True
        Me.lblSKU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSKU.ForeColor = System.Drawing.Color.Black
        Me.lblSKU.Location = New System.Drawing.Point(135, 84)
        Me.lblSKU.Name = "lblSKU"
        Me.lblSKU.Size = New System.Drawing.Size(12, 16)
        Me.lblSKU.TabIndex = 25
        Me.lblSKU.Text = " "
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.ForeColor = System.Drawing.Color.Black
        Me.lblCustomer.Location = New System.Drawing.Point(135, 61)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(12, 16)
        Me.lblCustomer.TabIndex = 25
        Me.lblCustomer.Text = " "
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(378, 16)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(12, 16)
        Me.lblDate.TabIndex = 25
        Me.lblDate.Text = " "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(89, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "สินค้า :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(89, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "รายงานสรุปสินค้าเข้า-ออก  :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(89, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "ลูกค้า :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(332, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "ตั้งแต่ :"
        '
        'gbShowGraph
        '
        Me.gbShowGraph.Controls.Add(Me.gbShowGraphXYPlot)
        Me.gbShowGraph.Controls.Add(Me.gbShowGraphBar)
        Me.gbShowGraph.Location = New System.Drawing.Point(7, 412)
        Me.gbShowGraph.Name = "gbShowGraph"
        Me.gbShowGraph.Size = New System.Drawing.Size(247, 69)
        Me.gbShowGraph.TabIndex = 21
        Me.gbShowGraph.TabStop = False
        Me.gbShowGraph.Text = "การแสดงกราฟ"
        '
        'gbShowGraphXYPlot
        '
        Me.gbShowGraphXYPlot.AutoSize = True
        Me.gbShowGraphXYPlot.Location = New System.Drawing.Point(12, 42)
        Me.gbShowGraphXYPlot.Name = "gbShowGraphXYPlot"
        Me.gbShowGraphXYPlot.Size = New System.Drawing.Size(96, 17)
        Me.gbShowGraphXYPlot.TabIndex = 9
        Me.gbShowGraphXYPlot.Text = "แสดงกราฟเส้น"
        Me.gbShowGraphXYPlot.UseVisualStyleBackColor = True
        '
        'gbShowGraphBar
        '
        Me.gbShowGraphBar.AutoSize = True
        Me.gbShowGraphBar.Checked = True
        Me.gbShowGraphBar.Location = New System.Drawing.Point(12, 19)
        Me.gbShowGraphBar.Name = "gbShowGraphBar"
        Me.gbShowGraphBar.Size = New System.Drawing.Size(97, 17)
        Me.gbShowGraphBar.TabIndex = 9
        Me.gbShowGraphBar.TabStop = True
        Me.gbShowGraphBar.Text = "แสดงกราฟแท่ง"
        Me.gbShowGraphBar.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'frmSummaryInOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 699)
        Me.Controls.Add(Me.gbShowGraph)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbShowReport)
        Me.Controls.Add(Me.gbCriteria)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Name = "frmSummaryInOut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายงานสรุปสินค้าเข้า-ออก"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbShowReport.ResumeLayout(False)
        Me.gbShowReport.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        CType(Me.ChartSummaryInOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMonthlyInOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSummaryInOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbShowGraph.ResumeLayout(False)
        Me.gbShowGraph.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbShowReport As System.Windows.Forms.GroupBox
    Friend WithEvents rdbQTY As System.Windows.Forms.RadioButton
    Friend WithEvents rdbVol As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeight As System.Windows.Forms.RadioButton
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents DateMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSKU As System.Windows.Forms.CheckBox
    Friend WithEvents cboSKU As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents ChartSummaryInOut As C1.Win.C1Chart.C1Chart
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grdSummaryInOut As System.Windows.Forms.DataGridView
    Friend WithEvents dsMonthlyInOut As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdbYearly As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSKU As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents cboProducttype As System.Windows.Forms.ComboBox
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblShowGraph As System.Windows.Forms.Label
    Friend WithEvents gbShowGraph As System.Windows.Forms.GroupBox
    Friend WithEvents cboShowGraph As System.Windows.Forms.ComboBox
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents lblItemStatus_Name As System.Windows.Forms.Label
    Friend WithEvents lblProductType_Name As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents chkDocumentType As System.Windows.Forms.CheckBox
    Friend WithEvents gbShowGraphXYPlot As System.Windows.Forms.RadioButton
    Friend WithEvents gbShowGraphBar As System.Windows.Forms.RadioButton
End Class
