<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStorageChargeCrossDouckOrder_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStorageChargeCrossDouckOrder_Popup))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnCancle = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtOther1 = New System.Windows.Forms.TextBox()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.grdOrder = New System.Windows.Forms.DataGridView()
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CusName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CusIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.radOrder = New System.Windows.Forms.RadioButton()
        Me.radWithdraw = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkOnlyCalOut = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.chkNoCharge = New System.Windows.Forms.CheckBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker()
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(10, 495)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(94, 39)
        Me.btnConfirm.TabIndex = 3
        Me.btnConfirm.Text = "เลือก"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnCancle
        '
        Me.btnCancle.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle.Location = New System.Drawing.Point(570, 495)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(94, 39)
        Me.btnCancle.TabIndex = 4
        Me.btnCancle.Text = "ออก"
        Me.btnCancle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancle.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(543, 70)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 309
        Me.btnSearch.Text = "   Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(115, 70)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(184, 20)
        Me.txtOther1.TabIndex = 308
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(10, 131)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 312
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'grdOrder
        '
        Me.grdOrder.AllowUserToAddRows = False
        Me.grdOrder.AllowUserToDeleteRows = False
        Me.grdOrder.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdOrder.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdOrder.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrder.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdOrder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrder.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Order_No, Me.Order_Date, Me.Ref_No, Me.ChargeStatus, Me.ChargeBy, Me.col_Customer_Id, Me.Col_CusName, Me.Order_Index, Me.Col_CusIndex})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdOrder.DefaultCellStyle = DataGridViewCellStyle9
        Me.grdOrder.Location = New System.Drawing.Point(3, 126)
        Me.grdOrder.Name = "grdOrder"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrder.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grdOrder.RowHeadersVisible = False
        Me.grdOrder.Size = New System.Drawing.Size(667, 363)
        Me.grdOrder.TabIndex = 311
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkSelect.Width = 25
        '
        'Order_No
        '
        Me.Order_No.DataPropertyName = "Order_No"
        Me.Order_No.HeaderText = "Document No."
        Me.Order_No.Name = "Order_No"
        Me.Order_No.ReadOnly = True
        Me.Order_No.Width = 120
        '
        'Order_Date
        '
        Me.Order_Date.DataPropertyName = "Order_Date"
        DataGridViewCellStyle11.Format = "dd/MM/yyyy"
        Me.Order_Date.DefaultCellStyle = DataGridViewCellStyle11
        Me.Order_Date.HeaderText = "Document Date."
        Me.Order_Date.Name = "Order_Date"
        Me.Order_Date.ReadOnly = True
        Me.Order_Date.Width = 120
        '
        'Ref_No
        '
        Me.Ref_No.DataPropertyName = "Ref_No"
        Me.Ref_No.HeaderText = "Reference."
        Me.Ref_No.Name = "Ref_No"
        Me.Ref_No.Width = 150
        '
        'ChargeStatus
        '
        Me.ChargeStatus.DataPropertyName = "ChargeStatus"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChargeStatus.DefaultCellStyle = DataGridViewCellStyle12
        Me.ChargeStatus.HeaderText = "Charge"
        Me.ChargeStatus.Name = "ChargeStatus"
        Me.ChargeStatus.ReadOnly = True
        '
        'ChargeBy
        '
        Me.ChargeBy.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ChargeBy.DataPropertyName = "ChargeBy"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChargeBy.DefaultCellStyle = DataGridViewCellStyle13
        Me.ChargeBy.HeaderText = "ChargeBy"
        Me.ChargeBy.Name = "ChargeBy"
        Me.ChargeBy.ReadOnly = True
        '
        'col_Customer_Id
        '
        Me.col_Customer_Id.DataPropertyName = "Customer_Id"
        Me.col_Customer_Id.HeaderText = "รหัสลูกค้า"
        Me.col_Customer_Id.Name = "col_Customer_Id"
        Me.col_Customer_Id.ReadOnly = True
        Me.col_Customer_Id.Visible = False
        Me.col_Customer_Id.Width = 150
        '
        'Col_CusName
        '
        Me.Col_CusName.DataPropertyName = "Customer_Name"
        Me.Col_CusName.HeaderText = "ชื่อลูกค้า"
        Me.Col_CusName.Name = "Col_CusName"
        Me.Col_CusName.ReadOnly = True
        Me.Col_CusName.Visible = False
        Me.Col_CusName.Width = 137
        '
        'Order_Index
        '
        Me.Order_Index.DataPropertyName = "Order_Index"
        Me.Order_Index.HeaderText = "Order_Index"
        Me.Order_Index.Name = "Order_Index"
        Me.Order_Index.ReadOnly = True
        Me.Order_Index.Visible = False
        '
        'Col_CusIndex
        '
        Me.Col_CusIndex.DataPropertyName = "Customer_Index"
        Me.Col_CusIndex.HeaderText = "Customer_Index"
        Me.Col_CusIndex.Name = "Col_CusIndex"
        Me.Col_CusIndex.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_CusIndex.Visible = False
        '
        'radOrder
        '
        Me.radOrder.AutoSize = True
        Me.radOrder.Checked = True
        Me.radOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.radOrder.Location = New System.Drawing.Point(11, 72)
        Me.radOrder.Name = "radOrder"
        Me.radOrder.Size = New System.Drawing.Size(85, 17)
        Me.radOrder.TabIndex = 313
        Me.radOrder.TabStop = True
        Me.radOrder.Text = "Order (IN)."
        Me.radOrder.UseVisualStyleBackColor = True
        '
        'radWithdraw
        '
        Me.radWithdraw.AutoSize = True
        Me.radWithdraw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.radWithdraw.Location = New System.Drawing.Point(11, 93)
        Me.radWithdraw.Name = "radWithdraw"
        Me.radWithdraw.Size = New System.Drawing.Size(98, 17)
        Me.radWithdraw.TabIndex = 314
        Me.radWithdraw.Text = "Order (OUT)."
        Me.radWithdraw.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkOnlyCalOut)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtReference)
        Me.GroupBox1.Controls.Add(Me.chkNoCharge)
        Me.GroupBox1.Controls.Add(Me.lblCustomer)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Name)
        Me.GroupBox1.Controls.Add(Me.txtCustomer_Id)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtpEndDate)
        Me.GroupBox1.Controls.Add(Me.dtpBegindate)
        Me.GroupBox1.Controls.Add(Me.radOrder)
        Me.GroupBox1.Controls.Add(Me.radWithdraw)
        Me.GroupBox1.Controls.Add(Me.txtOther1)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(667, 116)
        Me.GroupBox1.TabIndex = 315
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Condition."
        '
        'chkOnlyCalOut
        '
        Me.chkOnlyCalOut.AutoSize = True
        Me.chkOnlyCalOut.Checked = True
        Me.chkOnlyCalOut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOnlyCalOut.Location = New System.Drawing.Point(116, 94)
        Me.chkOnlyCalOut.Name = "chkOnlyCalOut"
        Me.chkOnlyCalOut.Size = New System.Drawing.Size(148, 17)
        Me.chkOnlyCalOut.TabIndex = 325
        Me.chkOnlyCalOut.Text = "Only(Calculate Stock Out)"
        Me.chkOnlyCalOut.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(305, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 324
        Me.Label1.Text = "Reference"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(378, 70)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(153, 20)
        Me.txtReference.TabIndex = 323
        '
        'chkNoCharge
        '
        Me.chkNoCharge.AutoSize = True
        Me.chkNoCharge.Location = New System.Drawing.Point(308, 93)
        Me.chkNoCharge.Name = "chkNoCharge"
        Me.chkNoCharge.Size = New System.Drawing.Size(118, 17)
        Me.chkNoCharge.TabIndex = 322
        Me.chkNoCharge.Text = "Only (Charge=’NO’)"
        Me.chkNoCharge.UseVisualStyleBackColor = True
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(25, 47)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer.TabIndex = 321
        Me.lblCustomer.Text = "Customer"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(243, 44)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(142, 20)
        Me.txtCustomer_Name.TabIndex = 320
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(115, 45)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(119, 20)
        Me.txtCustomer_Id.TabIndex = 319
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(37, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 318
        Me.Label5.Text = "Order Date."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(240, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 317
        Me.Label4.Text = "To"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(267, 19)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(118, 20)
        Me.dtpEndDate.TabIndex = 316
        '
        'dtpBegindate
        '
        Me.dtpBegindate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBegindate.Location = New System.Drawing.Point(116, 19)
        Me.dtpBegindate.Name = "dtpBegindate"
        Me.dtpBegindate.Size = New System.Drawing.Size(118, 20)
        Me.dtpBegindate.TabIndex = 315
        '
        'frmStorageChargeCrossDouckOrder_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 538)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.grdOrder)
        Me.Controls.Add(Me.btnCancle)
        Me.Controls.Add(Me.btnConfirm)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStorageChargeCrossDouckOrder_Popup"
        Me.RightToLeftLayout = True
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StorageCharge References Doc (IN/OUT)."
        CType(Me.grdOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnCancle As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents grdOrder As System.Windows.Forms.DataGridView
    Friend WithEvents radOrder As System.Windows.Forms.RadioButton
    Friend WithEvents radWithdraw As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Order_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ref_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CusName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CusIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lblCustomer As System.Windows.Forms.Label
    Public WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Public WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Public WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkNoCharge As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents chkOnlyCalOut As System.Windows.Forms.CheckBox
End Class
