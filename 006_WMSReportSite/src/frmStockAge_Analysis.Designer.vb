<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockAge_Analysis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockAge_Analysis))
        Me.dsStockAge_Analysis = New System.Data.DataSet()
        Me.dtStockAge_Analysis = New System.Data.DataTable()
        Me.SKU_Index = New System.Data.DataColumn()
        Me.SKU_ID = New System.Data.DataColumn()
        Me.Main_Package = New System.Data.DataColumn()
        Me.SKU_Name_TH = New System.Data.DataColumn()
        Me.SKU_Name_EN = New System.Data.DataColumn()
        Me.Customer_Index = New System.Data.DataColumn()
        Me.QTY_Interval1 = New System.Data.DataColumn()
        Me.QTY_Interval2 = New System.Data.DataColumn()
        Me.QTY_Interval3 = New System.Data.DataColumn()
        Me.QTY_Interval4 = New System.Data.DataColumn()
        Me.Percent_QTY_Interval1 = New System.Data.DataColumn()
        Me.Percent_QTY_Interval2 = New System.Data.DataColumn()
        Me.Percent_QTY_Interval3 = New System.Data.DataColumn()
        Me.Percent_QTY_Interval4 = New System.Data.DataColumn()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.gbShowReport = New System.Windows.Forms.GroupBox()
        Me.rdbMfgDate = New System.Windows.Forms.RadioButton()
        Me.rdbOrderDate = New System.Windows.Forms.RadioButton()
        Me.gbCriteria = New System.Windows.Forms.GroupBox()
        Me.cboProducttype = New System.Windows.Forms.ComboBox()
        Me.cboOrderBy = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboSortBy = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboTop = New System.Windows.Forms.ComboBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.chkProducttype = New System.Windows.Forms.CheckBox()
        Me.chkCustomer = New System.Windows.Forms.CheckBox()
        Me.cboCustomer = New System.Windows.Forms.ComboBox()
        Me.chartStockAge = New C1.Win.C1Chart.C1Chart()
        CType(Me.dsStockAge_Analysis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStockAge_Analysis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbShowReport.SuspendLayout()
        Me.gbCriteria.SuspendLayout()
        CType(Me.chartStockAge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsStockAge_Analysis
        '
        Me.dsStockAge_Analysis.DataSetName = "dsStockAge_Analysis"
        Me.dsStockAge_Analysis.Tables.AddRange(New System.Data.DataTable() {Me.dtStockAge_Analysis})
        '
        'dtStockAge_Analysis
        '
        Me.dtStockAge_Analysis.Columns.AddRange(New System.Data.DataColumn() {Me.SKU_Index, Me.SKU_ID, Me.Main_Package, Me.SKU_Name_TH, Me.SKU_Name_EN, Me.Customer_Index, Me.QTY_Interval1, Me.QTY_Interval2, Me.QTY_Interval3, Me.QTY_Interval4, Me.Percent_QTY_Interval1, Me.Percent_QTY_Interval2, Me.Percent_QTY_Interval3, Me.Percent_QTY_Interval4})
        Me.dtStockAge_Analysis.TableName = "dtStockAge_Analysis"
        '
        'SKU_Index
        '
        Me.SKU_Index.ColumnName = "SKU_Index"
        '
        'SKU_ID
        '
        Me.SKU_ID.ColumnName = "SKU_ID"
        '
        'Main_Package
        '
        Me.Main_Package.ColumnName = "Main_Package"
        '
        'SKU_Name_TH
        '
        Me.SKU_Name_TH.ColumnName = "SKU_Name_TH"
        '
        'SKU_Name_EN
        '
        Me.SKU_Name_EN.ColumnName = "SKU_Name_EN"
        '
        'Customer_Index
        '
        Me.Customer_Index.ColumnName = "Customer_Index"
        '
        'QTY_Interval1
        '
        Me.QTY_Interval1.ColumnName = "QTY_Interval1"
        Me.QTY_Interval1.DataType = GetType(Integer)
        '
        'QTY_Interval2
        '
        Me.QTY_Interval2.ColumnName = "QTY_Interval2"
        Me.QTY_Interval2.DataType = GetType(Integer)
        '
        'QTY_Interval3
        '
        Me.QTY_Interval3.ColumnName = "QTY_Interval3"
        Me.QTY_Interval3.DataType = GetType(Integer)
        '
        'QTY_Interval4
        '
        Me.QTY_Interval4.ColumnName = "QTY_Interval4"
        Me.QTY_Interval4.DataType = GetType(Integer)
        '
        'Percent_QTY_Interval1
        '
        Me.Percent_QTY_Interval1.ColumnName = "Percent_QTY_Interval1"
        Me.Percent_QTY_Interval1.DataType = GetType(Double)
        '
        'Percent_QTY_Interval2
        '
        Me.Percent_QTY_Interval2.ColumnName = "Percent_QTY_Interval2"
        Me.Percent_QTY_Interval2.DataType = GetType(Double)
        '
        'Percent_QTY_Interval3
        '
        Me.Percent_QTY_Interval3.ColumnName = "Percent_QTY_Interval3"
        Me.Percent_QTY_Interval3.DataType = GetType(Double)
        '
        'Percent_QTY_Interval4
        '
        Me.Percent_QTY_Interval4.ColumnName = "Percent_QTY_Interval4"
        Me.Percent_QTY_Interval4.DataType = GetType(Double)
        '
        'btnExport
        '
        Me.btnExport.Image = My.Resources.Resources.Save
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(12, 354)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(100, 38)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(813, 551)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = resources.GetString("SaveFileDialog1.Filter")
        Me.SaveFileDialog1.RestoreDirectory = True
        '
        'gbShowReport
        '
        Me.gbShowReport.Controls.Add(Me.rdbMfgDate)
        Me.gbShowReport.Controls.Add(Me.rdbOrderDate)
        Me.gbShowReport.Location = New System.Drawing.Point(12, 3)
        Me.gbShowReport.Name = "gbShowReport"
        Me.gbShowReport.Size = New System.Drawing.Size(208, 70)
        Me.gbShowReport.TabIndex = 0
        Me.gbShowReport.TabStop = False
        Me.gbShowReport.Text = "การคำนวณ"
        '
        'rdbMfgDate
        '
        Me.rdbMfgDate.AutoSize = True
        Me.rdbMfgDate.Location = New System.Drawing.Point(11, 42)
        Me.rdbMfgDate.Name = "rdbMfgDate"
        Me.rdbMfgDate.Size = New System.Drawing.Size(91, 17)
        Me.rdbMfgDate.TabIndex = 1
        Me.rdbMfgDate.Text = "คิดจากวันผลิต"
        Me.rdbMfgDate.UseVisualStyleBackColor = True
        '
        'rdbOrderDate
        '
        Me.rdbOrderDate.AutoSize = True
        Me.rdbOrderDate.Checked = True
        Me.rdbOrderDate.Location = New System.Drawing.Point(11, 19)
        Me.rdbOrderDate.Name = "rdbOrderDate"
        Me.rdbOrderDate.Size = New System.Drawing.Size(110, 17)
        Me.rdbOrderDate.TabIndex = 0
        Me.rdbOrderDate.TabStop = True
        Me.rdbOrderDate.Text = "คิดจากวันรับสินค้า"
        Me.rdbOrderDate.UseVisualStyleBackColor = True
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.cboProducttype)
        Me.gbCriteria.Controls.Add(Me.cboOrderBy)
        Me.gbCriteria.Controls.Add(Me.Label2)
        Me.gbCriteria.Controls.Add(Me.cboSortBy)
        Me.gbCriteria.Controls.Add(Me.Label1)
        Me.gbCriteria.Controls.Add(Me.cboTop)
        Me.gbCriteria.Controls.Add(Me.OK)
        Me.gbCriteria.Controls.Add(Me.chkProducttype)
        Me.gbCriteria.Controls.Add(Me.chkCustomer)
        Me.gbCriteria.Controls.Add(Me.cboCustomer)
        Me.gbCriteria.Location = New System.Drawing.Point(12, 88)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(208, 246)
        Me.gbCriteria.TabIndex = 1
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'cboProducttype
        '
        Me.cboProducttype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProducttype.FormattingEnabled = True
        Me.cboProducttype.Location = New System.Drawing.Point(11, 82)
        Me.cboProducttype.Name = "cboProducttype"
        Me.cboProducttype.Size = New System.Drawing.Size(191, 21)
        Me.cboProducttype.TabIndex = 3
        '
        'cboOrderBy
        '
        Me.cboOrderBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOrderBy.FormattingEnabled = True
        Me.cboOrderBy.Items.AddRange(New Object() {"น้อยไปมาก", "มากไปน้อย"})
        Me.cboOrderBy.Location = New System.Drawing.Point(130, 160)
        Me.cboOrderBy.Name = "cboOrderBy"
        Me.cboOrderBy.Size = New System.Drawing.Size(72, 21)
        Me.cboOrderBy.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "เรียงจาก"
        '
        'cboSortBy
        '
        Me.cboSortBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSortBy.FormattingEnabled = True
        Me.cboSortBy.Items.AddRange(New Object() {"รหัสสินค้า", "จำนวนสินค้า", "อายุเฉลี่ยสินค้า"})
        Me.cboSortBy.Location = New System.Drawing.Point(11, 160)
        Me.cboSortBy.Name = "cboSortBy"
        Me.cboSortBy.Size = New System.Drawing.Size(115, 21)
        Me.cboSortBy.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "อันดับ"
        '
        'cboTop
        '
        Me.cboTop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTop.FormattingEnabled = True
        Me.cboTop.Items.AddRange(New Object() {"TOP 5", "TOP 10"})
        Me.cboTop.Location = New System.Drawing.Point(11, 122)
        Me.cboTop.Name = "cboTop"
        Me.cboTop.Size = New System.Drawing.Size(191, 21)
        Me.cboTop.TabIndex = 5
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(11, 196)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 9
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'chkProducttype
        '
        Me.chkProducttype.AutoSize = True
        Me.chkProducttype.Location = New System.Drawing.Point(11, 66)
        Me.chkProducttype.Name = "chkProducttype"
        Me.chkProducttype.Size = New System.Drawing.Size(89, 17)
        Me.chkProducttype.TabIndex = 2
        Me.chkProducttype.Text = "ประเภทสินค้า"
        Me.chkProducttype.UseVisualStyleBackColor = True
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(11, 25)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(11, 42)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(191, 21)
        Me.cboCustomer.TabIndex = 1
        '
        'chartStockAge
        '
        Me.chartStockAge.BackColor = System.Drawing.Color.White
        Me.chartStockAge.DataSource = Me.dsStockAge_Analysis
        Me.chartStockAge.Location = New System.Drawing.Point(226, 12)
        Me.chartStockAge.Name = "chartStockAge"
        Me.chartStockAge.PropBag = resources.GetString("chartStockAge.PropBag")
        Me.chartStockAge.Size = New System.Drawing.Size(687, 533)
        Me.chartStockAge.TabIndex = 6
        '
        'frmStockAge_Analysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 595)
        Me.Controls.Add(Me.chartStockAge)
        Me.Controls.Add(Me.gbShowReport)
        Me.Controls.Add(Me.gbCriteria)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStockAge_Analysis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กราฟวิเคราะห์อายุสินค้าคงคลัง"
        CType(Me.dsStockAge_Analysis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStockAge_Analysis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbShowReport.ResumeLayout(False)
        Me.gbShowReport.PerformLayout()
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        CType(Me.chartStockAge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents gbShowReport As System.Windows.Forms.GroupBox
    Friend WithEvents rdbMfgDate As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOrderDate As System.Windows.Forms.RadioButton
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkProducttype As System.Windows.Forms.CheckBox
    Friend WithEvents cboProducttype As System.Windows.Forms.ComboBox
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents dsStockAge_Analysis As System.Data.DataSet
    Friend WithEvents dtStockAge_Analysis As System.Data.DataTable
    Friend WithEvents SKU_Index As System.Data.DataColumn
    Friend WithEvents SKU_ID As System.Data.DataColumn
    Friend WithEvents Main_Package As System.Data.DataColumn
    Friend WithEvents SKU_Name_TH As System.Data.DataColumn
    Friend WithEvents SKU_Name_EN As System.Data.DataColumn
    Friend WithEvents Customer_Index As System.Data.DataColumn
    Friend WithEvents QTY_Interval1 As System.Data.DataColumn
    Friend WithEvents QTY_Interval2 As System.Data.DataColumn
    Friend WithEvents QTY_Interval3 As System.Data.DataColumn
    Friend WithEvents QTY_Interval4 As System.Data.DataColumn
    Friend WithEvents Percent_QTY_Interval1 As System.Data.DataColumn
    Friend WithEvents Percent_QTY_Interval2 As System.Data.DataColumn
    Friend WithEvents Percent_QTY_Interval3 As System.Data.DataColumn
    Friend WithEvents Percent_QTY_Interval4 As System.Data.DataColumn
    Friend WithEvents cboTop As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboSortBy As System.Windows.Forms.ComboBox
    Friend WithEvents cboOrderBy As System.Windows.Forms.ComboBox
    Friend WithEvents chartStockAge As C1.Win.C1Chart.C1Chart
End Class
