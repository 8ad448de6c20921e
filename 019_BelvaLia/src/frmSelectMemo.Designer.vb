<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectMemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectMemo))
        Me.grdSelectMemo = New System.Windows.Forms.DataGridView
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnCancle = New System.Windows.Forms.Button
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.cboOther1 = New System.Windows.Forms.ComboBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtOther1 = New System.Windows.Forms.TextBox
        Me.chkOther1 = New System.Windows.Forms.CheckBox
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox
        Me.chkServiceChargeGroup = New System.Windows.Forms.CheckBox
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox
        Me.chkStorageCharge = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker
        Me.Col_chk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_MemoIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Memo_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CusName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CusIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_StatusId = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdSelectMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdSelectMemo
        '
        Me.grdSelectMemo.AllowUserToAddRows = False
        Me.grdSelectMemo.AllowUserToDeleteRows = False
        Me.grdSelectMemo.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdSelectMemo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSelectMemo.BackgroundColor = System.Drawing.Color.White
        Me.grdSelectMemo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSelectMemo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_chk, Me.Col_MemoIndex, Me.col_Memo_Id, Me.col_date, Me.col_Customer_Id, Me.Col_CusName, Me.col_Str1, Me.col_Str2, Me.col_Str3, Me.col_Str4, Me.col_Str5, Me.col_Str6, Me.Col_CusIndex, Me.Col_StatusId})
        Me.grdSelectMemo.Location = New System.Drawing.Point(12, 129)
        Me.grdSelectMemo.Name = "grdSelectMemo"
        Me.grdSelectMemo.RowHeadersVisible = False
        Me.grdSelectMemo.Size = New System.Drawing.Size(736, 353)
        Me.grdSelectMemo.TabIndex = 1
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(24, 496)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(94, 39)
        Me.btnConfirm.TabIndex = 2
        Me.btnConfirm.Text = "เลือก"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnCancle
        '
        Me.btnCancle.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle.Location = New System.Drawing.Point(641, 496)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(94, 39)
        Me.btnCancle.TabIndex = 3
        Me.btnCancle.Text = "ออก"
        Me.btnCancle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancle.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(19, 133)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 9
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'cboOther1
        '
        Me.cboOther1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Location = New System.Drawing.Point(89, 91)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(128, 21)
        Me.cboOther1.TabIndex = 305
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(602, 73)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 307
        Me.btnSearch.Text = "   Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(223, 91)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(373, 20)
        Me.txtOther1.TabIndex = 306
        '
        'chkOther1
        '
        Me.chkOther1.AutoSize = True
        Me.chkOther1.Location = New System.Drawing.Point(13, 93)
        Me.chkOther1.Name = "chkOther1"
        Me.chkOther1.Size = New System.Drawing.Size(70, 17)
        Me.chkOther1.TabIndex = 308
        Me.chkOther1.Text = "Condition"
        Me.chkOther1.UseVisualStyleBackColor = True
        '
        'cboServiceChargeGroup
        '
        Me.cboServiceChargeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceChargeGroup.FormattingEnabled = True
        Me.cboServiceChargeGroup.Location = New System.Drawing.Point(223, 66)
        Me.cboServiceChargeGroup.Name = "cboServiceChargeGroup"
        Me.cboServiceChargeGroup.Size = New System.Drawing.Size(373, 21)
        Me.cboServiceChargeGroup.TabIndex = 312
        '
        'chkServiceChargeGroup
        '
        Me.chkServiceChargeGroup.AutoSize = True
        Me.chkServiceChargeGroup.Location = New System.Drawing.Point(115, 66)
        Me.chkServiceChargeGroup.Name = "chkServiceChargeGroup"
        Me.chkServiceChargeGroup.Size = New System.Drawing.Size(97, 17)
        Me.chkServiceChargeGroup.TabIndex = 310
        Me.chkServiceChargeGroup.Text = "Service Group."
        Me.chkServiceChargeGroup.UseVisualStyleBackColor = True
        '
        'cboServiceCharge
        '
        Me.cboServiceCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceCharge.FormattingEnabled = True
        Me.cboServiceCharge.Location = New System.Drawing.Point(223, 41)
        Me.cboServiceCharge.Name = "cboServiceCharge"
        Me.cboServiceCharge.Size = New System.Drawing.Size(373, 21)
        Me.cboServiceCharge.TabIndex = 311
        '
        'chkStorageCharge
        '
        Me.chkStorageCharge.AutoSize = True
        Me.chkStorageCharge.Location = New System.Drawing.Point(115, 41)
        Me.chkStorageCharge.Name = "chkStorageCharge"
        Me.chkStorageCharge.Size = New System.Drawing.Size(102, 17)
        Me.chkStorageCharge.TabIndex = 309
        Me.chkStorageCharge.Text = "Service Charge."
        Me.chkStorageCharge.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtpEndDate)
        Me.GroupBox1.Controls.Add(Me.dtpBegindate)
        Me.GroupBox1.Controls.Add(Me.chkStorageCharge)
        Me.GroupBox1.Controls.Add(Me.cboServiceChargeGroup)
        Me.GroupBox1.Controls.Add(Me.cboOther1)
        Me.GroupBox1.Controls.Add(Me.chkServiceChargeGroup)
        Me.GroupBox1.Controls.Add(Me.txtOther1)
        Me.GroupBox1.Controls.Add(Me.cboServiceCharge)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.chkOther1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 119)
        Me.GroupBox1.TabIndex = 313
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seach Condition"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(137, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 316
        Me.Label5.Text = "Memo Date."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(348, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 315
        Me.Label4.Text = "To"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(375, 15)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(118, 20)
        Me.dtpEndDate.TabIndex = 314
        '
        'dtpBegindate
        '
        Me.dtpBegindate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBegindate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBegindate.Location = New System.Drawing.Point(224, 15)
        Me.dtpBegindate.Name = "dtpBegindate"
        Me.dtpBegindate.Size = New System.Drawing.Size(118, 20)
        Me.dtpBegindate.TabIndex = 313
        '
        'Col_chk
        '
        Me.Col_chk.DataPropertyName = "chkSelect"
        Me.Col_chk.FalseValue = "0"
        Me.Col_chk.Frozen = True
        Me.Col_chk.HeaderText = ""
        Me.Col_chk.Name = "Col_chk"
        Me.Col_chk.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_chk.TrueValue = "1"
        Me.Col_chk.Width = 25
        '
        'Col_MemoIndex
        '
        Me.Col_MemoIndex.DataPropertyName = "Memo_Index"
        Me.Col_MemoIndex.HeaderText = "Memo_Index"
        Me.Col_MemoIndex.Name = "Col_MemoIndex"
        Me.Col_MemoIndex.ReadOnly = True
        Me.Col_MemoIndex.Visible = False
        '
        'col_Memo_Id
        '
        Me.col_Memo_Id.DataPropertyName = "Memo_Id"
        Me.col_Memo_Id.Frozen = True
        Me.col_Memo_Id.HeaderText = "Memo No."
        Me.col_Memo_Id.Name = "col_Memo_Id"
        Me.col_Memo_Id.ReadOnly = True
        Me.col_Memo_Id.Width = 120
        '
        'col_date
        '
        Me.col_date.DataPropertyName = "Memo_Date"
        Me.col_date.Frozen = True
        Me.col_date.HeaderText = "วันที่"
        Me.col_date.Name = "col_date"
        Me.col_date.ReadOnly = True
        '
        'col_Customer_Id
        '
        Me.col_Customer_Id.DataPropertyName = "Customer_Id"
        Me.col_Customer_Id.HeaderText = "รหัสลูกค้า"
        Me.col_Customer_Id.Name = "col_Customer_Id"
        Me.col_Customer_Id.ReadOnly = True
        '
        'Col_CusName
        '
        Me.Col_CusName.DataPropertyName = "Customer_Name"
        Me.Col_CusName.HeaderText = "ชื่อลูกค้า"
        Me.Col_CusName.Name = "Col_CusName"
        Me.Col_CusName.ReadOnly = True
        Me.Col_CusName.Width = 150
        '
        'col_Str1
        '
        Me.col_Str1.DataPropertyName = "Str1"
        Me.col_Str1.HeaderText = "Order No."
        Me.col_Str1.Name = "col_Str1"
        Me.col_Str1.ReadOnly = True
        '
        'col_Str2
        '
        Me.col_Str2.DataPropertyName = "Str2"
        Me.col_Str2.HeaderText = "Customer Order No."
        Me.col_Str2.Name = "col_Str2"
        Me.col_Str2.ReadOnly = True
        Me.col_Str2.Width = 150
        '
        'col_Str3
        '
        Me.col_Str3.DataPropertyName = "Str3"
        Me.col_Str3.HeaderText = "Booking No."
        Me.col_Str3.Name = "col_Str3"
        Me.col_Str3.ReadOnly = True
        '
        'col_Str4
        '
        Me.col_Str4.DataPropertyName = "Str4"
        Me.col_Str4.HeaderText = "Vehicle No."
        Me.col_Str4.Name = "col_Str4"
        Me.col_Str4.ReadOnly = True
        '
        'col_Str5
        '
        Me.col_Str5.DataPropertyName = "Str5"
        Me.col_Str5.HeaderText = "Container No."
        Me.col_Str5.Name = "col_Str5"
        Me.col_Str5.ReadOnly = True
        '
        'col_Str6
        '
        Me.col_Str6.DataPropertyName = "Str6"
        Me.col_Str6.HeaderText = "Paperless No."
        Me.col_Str6.Name = "col_Str6"
        Me.col_Str6.ReadOnly = True
        '
        'Col_CusIndex
        '
        Me.Col_CusIndex.DataPropertyName = "Customer_Index"
        Me.Col_CusIndex.HeaderText = "Customer_Index"
        Me.Col_CusIndex.Name = "Col_CusIndex"
        Me.Col_CusIndex.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_CusIndex.Visible = False
        '
        'Col_StatusId
        '
        Me.Col_StatusId.DataPropertyName = "Status"
        Me.Col_StatusId.HeaderText = "Status_Id"
        Me.Col_StatusId.Name = "Col_StatusId"
        Me.Col_StatusId.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_StatusId.Visible = False
        '
        'frmSelectMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 547)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btnCancle)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.grdSelectMemo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectMemo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการ Memo"
        CType(Me.grdSelectMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdSelectMemo As System.Windows.Forms.DataGridView
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnCancle As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents cboOther1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents chkOther1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboServiceChargeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents chkServiceChargeGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboServiceCharge As System.Windows.Forms.ComboBox
    Friend WithEvents chkStorageCharge As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Col_chk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_MemoIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Memo_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CusName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CusIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_StatusId As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
