<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBillLoad_View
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBillLoad_View))
        Me.dgSO_SubRoute = New System.Windows.Forms.DataGridView()
        Me.cboSubRoute = New System.Windows.Forms.ComboBox()
        Me.btnBill_Load = New System.Windows.Forms.Button()
        Me.gbCondition = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cboRoute = New System.Windows.Forms.ComboBox()
        Me.chkRoute = New System.Windows.Forms.CheckBox()
        Me.chkCus = New System.Windows.Forms.CheckBox()
        Me.chkExpected_Delivery_Date = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpEndDate_ex = New System.Windows.Forms.DateTimePicker()
        Me.dtpBeginDate_ex = New System.Windows.Forms.DateTimePicker()
        Me.chk_Salesorder_date = New System.Windows.Forms.CheckBox()
        Me.lbl_to = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpBeginDate = New System.Windows.Forms.DateTimePicker()
        Me.txtcus = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.dgSO_SubRoute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgSO_SubRoute
        '
        Me.dgSO_SubRoute.AllowUserToAddRows = False
        Me.dgSO_SubRoute.BackgroundColor = System.Drawing.Color.White
        Me.dgSO_SubRoute.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSO_SubRoute.Location = New System.Drawing.Point(12, 86)
        Me.dgSO_SubRoute.Name = "dgSO_SubRoute"
        Me.dgSO_SubRoute.ReadOnly = True
        Me.dgSO_SubRoute.RowHeadersVisible = False
        Me.dgSO_SubRoute.Size = New System.Drawing.Size(1009, 421)
        Me.dgSO_SubRoute.TabIndex = 0
        '
        'cboSubRoute
        '
        Me.cboSubRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubRoute.FormattingEnabled = True
        Me.cboSubRoute.Location = New System.Drawing.Point(676, 519)
        Me.cboSubRoute.Name = "cboSubRoute"
        Me.cboSubRoute.Size = New System.Drawing.Size(151, 21)
        Me.cboSubRoute.TabIndex = 2
        '
        'btnBill_Load
        '
        Me.btnBill_Load.Location = New System.Drawing.Point(833, 513)
        Me.btnBill_Load.Name = "btnBill_Load"
        Me.btnBill_Load.Size = New System.Drawing.Size(106, 31)
        Me.btnBill_Load.TabIndex = 3
        Me.btnBill_Load.Text = "จัดเที่ยวรถ"
        Me.btnBill_Load.UseVisualStyleBackColor = True
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.CheckBox2)
        Me.gbCondition.Controls.Add(Me.TextBox2)
        Me.gbCondition.Controls.Add(Me.CheckBox1)
        Me.gbCondition.Controls.Add(Me.TextBox1)
        Me.gbCondition.Controls.Add(Me.cboRoute)
        Me.gbCondition.Controls.Add(Me.chkRoute)
        Me.gbCondition.Controls.Add(Me.chkCus)
        Me.gbCondition.Controls.Add(Me.chkExpected_Delivery_Date)
        Me.gbCondition.Controls.Add(Me.Label1)
        Me.gbCondition.Controls.Add(Me.dtpEndDate_ex)
        Me.gbCondition.Controls.Add(Me.dtpBeginDate_ex)
        Me.gbCondition.Controls.Add(Me.chk_Salesorder_date)
        Me.gbCondition.Controls.Add(Me.lbl_to)
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.dtpBeginDate)
        Me.gbCondition.Controls.Add(Me.txtcus)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Location = New System.Drawing.Point(12, 12)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(1009, 68)
        Me.gbCondition.TabIndex = 4
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(644, 14)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "เลขที่ SO"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(747, 12)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(130, 20)
        Me.TextBox2.TabIndex = 18
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(644, 40)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(85, 17)
        Me.CheckBox1.TabIndex = 17
        Me.CheckBox1.Text = "ชื่อผู้รับสินค้า"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(747, 38)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(130, 20)
        Me.TextBox1.TabIndex = 16
        '
        'cboRoute
        '
        Me.cboRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoute.FormattingEnabled = True
        Me.cboRoute.Location = New System.Drawing.Point(421, 38)
        Me.cboRoute.Name = "cboRoute"
        Me.cboRoute.Size = New System.Drawing.Size(151, 21)
        Me.cboRoute.TabIndex = 15
        '
        'chkRoute
        '
        Me.chkRoute.AutoSize = True
        Me.chkRoute.Location = New System.Drawing.Point(351, 41)
        Me.chkRoute.Name = "chkRoute"
        Me.chkRoute.Size = New System.Drawing.Size(68, 17)
        Me.chkRoute.TabIndex = 14
        Me.chkRoute.Text = "สายจัดส่ง"
        Me.chkRoute.UseVisualStyleBackColor = True
        '
        'chkCus
        '
        Me.chkCus.AutoSize = True
        Me.chkCus.Location = New System.Drawing.Point(351, 17)
        Me.chkCus.Name = "chkCus"
        Me.chkCus.Size = New System.Drawing.Size(64, 17)
        Me.chkCus.TabIndex = 13
        Me.chkCus.Text = "ชื่อลูกค้า"
        Me.chkCus.UseVisualStyleBackColor = True
        '
        'chkExpected_Delivery_Date
        '
        Me.chkExpected_Delivery_Date.AutoSize = True
        Me.chkExpected_Delivery_Date.Location = New System.Drawing.Point(10, 41)
        Me.chkExpected_Delivery_Date.Name = "chkExpected_Delivery_Date"
        Me.chkExpected_Delivery_Date.Size = New System.Drawing.Size(92, 17)
        Me.chkExpected_Delivery_Date.TabIndex = 12
        Me.chkExpected_Delivery_Date.Text = "วันที่กำหนดส่ง"
        Me.chkExpected_Delivery_Date.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(214, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "ถึง"
        '
        'dtpEndDate_ex
        '
        Me.dtpEndDate_ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate_ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate_ex.Location = New System.Drawing.Point(239, 40)
        Me.dtpEndDate_ex.Name = "dtpEndDate_ex"
        Me.dtpEndDate_ex.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate_ex.TabIndex = 11
        '
        'dtpBeginDate_ex
        '
        Me.dtpBeginDate_ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpBeginDate_ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBeginDate_ex.Location = New System.Drawing.Point(108, 40)
        Me.dtpBeginDate_ex.Name = "dtpBeginDate_ex"
        Me.dtpBeginDate_ex.Size = New System.Drawing.Size(100, 20)
        Me.dtpBeginDate_ex.TabIndex = 9
        '
        'chk_Salesorder_date
        '
        Me.chk_Salesorder_date.AutoSize = True
        Me.chk_Salesorder_date.Location = New System.Drawing.Point(10, 18)
        Me.chk_Salesorder_date.Name = "chk_Salesorder_date"
        Me.chk_Salesorder_date.Size = New System.Drawing.Size(89, 17)
        Me.chk_Salesorder_date.TabIndex = 8
        Me.chk_Salesorder_date.Text = "วันที่ใบสั่งขาย"
        Me.chk_Salesorder_date.UseVisualStyleBackColor = True
        '
        'lbl_to
        '
        Me.lbl_to.AutoSize = True
        Me.lbl_to.Location = New System.Drawing.Point(214, 19)
        Me.lbl_to.Name = "lbl_to"
        Me.lbl_to.Size = New System.Drawing.Size(19, 13)
        Me.lbl_to.TabIndex = 5
        Me.lbl_to.Text = "ถึง"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(239, 15)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate.TabIndex = 6
        '
        'dtpBeginDate
        '
        Me.dtpBeginDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBeginDate.Location = New System.Drawing.Point(108, 15)
        Me.dtpBeginDate.Name = "dtpBeginDate"
        Me.dtpBeginDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpBeginDate.TabIndex = 4
        '
        'txtcus
        '
        Me.txtcus.Location = New System.Drawing.Point(421, 14)
        Me.txtcus.Name = "txtcus"
        Me.txtcus.Size = New System.Drawing.Size(151, 20)
        Me.txtcus.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(903, 20)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(12, 540)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(73, 13)
        Me.lblCount.TabIndex = 5
        Me.lblCount.Text = "จำนวนทั้งหมด"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 513)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(481, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ความหมายข้อมูลในตาราง  ---> SO No.(ปริมาตร : ใบเบิกที่กำลังหยิบ/ใบเบิก Handover/ใบเบิกเสร็จสิ้น)" & _
            ""
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1033, 562)
        Me.ShapeContainer1.TabIndex = 7
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackColor = System.Drawing.Color.White
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.Location = New System.Drawing.Point(430, 535)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(21, 17)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.Lime
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.Location = New System.Drawing.Point(329, 535)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(21, 17)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(353, 538)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "พร้อมปล่อย"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(455, 538)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "None"
        '
        'frmBillLoad_View
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1033, 562)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.gbCondition)
        Me.Controls.Add(Me.btnBill_Load)
        Me.Controls.Add(Me.cboSubRoute)
        Me.Controls.Add(Me.dgSO_SubRoute)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "frmBillLoad_View"
        Me.Text = "ใบสั่งขายแยกตามสายส่ง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgSO_SubRoute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgSO_SubRoute As System.Windows.Forms.DataGridView
    Friend WithEvents cboSubRoute As System.Windows.Forms.ComboBox
    Friend WithEvents btnBill_Load As System.Windows.Forms.Button
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_to As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtcus As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents chkExpected_Delivery_Date As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate_ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBeginDate_ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_Salesorder_date As System.Windows.Forms.CheckBox
    Friend WithEvents cboRoute As System.Windows.Forms.ComboBox
    Friend WithEvents chkRoute As System.Windows.Forms.CheckBox
    Friend WithEvents chkCus As System.Windows.Forms.CheckBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
