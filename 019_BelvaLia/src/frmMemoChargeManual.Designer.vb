<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemoChargeManual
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdServiceCharge = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColServiceCharge_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DoctypeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColMinimumrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CurrencyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Procees_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Cntr_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Truck_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Currency_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Handling_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdServiceCharge
        '
        Me.grdServiceCharge.AllowUserToAddRows = False
        Me.grdServiceCharge.AllowUserToDeleteRows = False
        Me.grdServiceCharge.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdServiceCharge.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdServiceCharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdServiceCharge.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdServiceCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdServiceCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.ColServiceCharge_Name, Me.col_ServiceChargeGroup, Me.Col_DoctypeName, Me.ColUnitType, Me.ColUnitName, Me.ColRate, Me.Type, Me.Type_Id, Me.Type_Desc, Me.ColMinimumrate, Me.Col_CurrencyName, Me.Col_Procees_Id, Me.Col_DocRef, Me.Col_DocType, Me.Type_Index, Me.ColIndex, Me.col_ServiceChargeGroup_Index, Me.ColUnitIndex, Me.Col_Cntr_Index, Me.Col_Truck_Index, Me.Col_Currency_Index, Me.col_Handling_Index})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdServiceCharge.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdServiceCharge.Location = New System.Drawing.Point(7, 2)
        Me.grdServiceCharge.Name = "grdServiceCharge"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdServiceCharge.RowHeadersVisible = False
        Me.grdServiceCharge.Size = New System.Drawing.Size(625, 389)
        Me.grdServiceCharge.TabIndex = 13
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkSelect.Width = 25
        '
        'ColServiceCharge_Name
        '
        Me.ColServiceCharge_Name.DataPropertyName = "ServiceCharge_Name"
        Me.ColServiceCharge_Name.HeaderText = "ประเภทบริการ"
        Me.ColServiceCharge_Name.Name = "ColServiceCharge_Name"
        Me.ColServiceCharge_Name.ReadOnly = True
        Me.ColServiceCharge_Name.Width = 120
        '
        'col_ServiceChargeGroup
        '
        Me.col_ServiceChargeGroup.DataPropertyName = "ServiceChargeGroup_desc"
        Me.col_ServiceChargeGroup.HeaderText = "ServiceChargeGroup"
        Me.col_ServiceChargeGroup.Name = "col_ServiceChargeGroup"
        Me.col_ServiceChargeGroup.ReadOnly = True
        Me.col_ServiceChargeGroup.Width = 150
        '
        'Col_DoctypeName
        '
        Me.Col_DoctypeName.DataPropertyName = "DocumentType_desc"
        Me.Col_DoctypeName.HeaderText = "ประเภทเอกสาร"
        Me.Col_DoctypeName.Name = "Col_DoctypeName"
        Me.Col_DoctypeName.ReadOnly = True
        Me.Col_DoctypeName.Width = 120
        '
        'ColUnitType
        '
        Me.ColUnitType.DataPropertyName = "UnitType"
        Me.ColUnitType.HeaderText = "ประเภทบริการ"
        Me.ColUnitType.Name = "ColUnitType"
        Me.ColUnitType.ReadOnly = True
        Me.ColUnitType.Width = 170
        '
        'ColUnitName
        '
        Me.ColUnitName.DataPropertyName = "UnitName"
        Me.ColUnitName.HeaderText = "หน่วยบริการ"
        Me.ColUnitName.Name = "ColUnitName"
        Me.ColUnitName.ReadOnly = True
        Me.ColUnitName.Width = 130
        '
        'ColRate
        '
        Me.ColRate.DataPropertyName = "Rate"
        Me.ColRate.HeaderText = "ค่าบริการ"
        Me.ColRate.Name = "ColRate"
        Me.ColRate.ReadOnly = True
        Me.ColRate.Width = 110
        '
        'Type
        '
        Me.Type.DataPropertyName = "Type"
        Me.Type.HeaderText = "เงื่อนไขสินค้า"
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        '
        'Type_Id
        '
        Me.Type_Id.DataPropertyName = "Type_Id"
        Me.Type_Id.HeaderText = "รหัส"
        Me.Type_Id.Name = "Type_Id"
        Me.Type_Id.ReadOnly = True
        '
        'Type_Desc
        '
        Me.Type_Desc.DataPropertyName = "Type_Desc"
        Me.Type_Desc.HeaderText = "รายละเอียด"
        Me.Type_Desc.Name = "Type_Desc"
        Me.Type_Desc.ReadOnly = True
        '
        'ColMinimumrate
        '
        Me.ColMinimumrate.DataPropertyName = "Minimumrate"
        Me.ColMinimumrate.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.ColMinimumrate.Name = "ColMinimumrate"
        Me.ColMinimumrate.ReadOnly = True
        '
        'Col_CurrencyName
        '
        Me.Col_CurrencyName.DataPropertyName = "Currency_Name"
        Me.Col_CurrencyName.HeaderText = "CurrencyName"
        Me.Col_CurrencyName.Name = "Col_CurrencyName"
        Me.Col_CurrencyName.ReadOnly = True
        Me.Col_CurrencyName.Visible = False
        '
        'Col_Procees_Id
        '
        Me.Col_Procees_Id.DataPropertyName = "Process_Id"
        Me.Col_Procees_Id.HeaderText = "Procees_Id"
        Me.Col_Procees_Id.Name = "Col_Procees_Id"
        Me.Col_Procees_Id.ReadOnly = True
        Me.Col_Procees_Id.Visible = False
        '
        'Col_DocRef
        '
        Me.Col_DocRef.DataPropertyName = "DocumentRef"
        Me.Col_DocRef.HeaderText = "DocRef"
        Me.Col_DocRef.Name = "Col_DocRef"
        Me.Col_DocRef.ReadOnly = True
        Me.Col_DocRef.Visible = False
        '
        'Col_DocType
        '
        Me.Col_DocType.DataPropertyName = "DocumentType_Index"
        Me.Col_DocType.HeaderText = "DocType"
        Me.Col_DocType.Name = "Col_DocType"
        Me.Col_DocType.ReadOnly = True
        Me.Col_DocType.Visible = False
        '
        'Type_Index
        '
        Me.Type_Index.DataPropertyName = "Type_Index"
        Me.Type_Index.HeaderText = "Type_Index"
        Me.Type_Index.Name = "Type_Index"
        Me.Type_Index.ReadOnly = True
        Me.Type_Index.Visible = False
        '
        'ColIndex
        '
        Me.ColIndex.DataPropertyName = "ServiceCharge_Index"
        Me.ColIndex.HeaderText = "ServiceCharge_Index"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.ReadOnly = True
        Me.ColIndex.Visible = False
        '
        'col_ServiceChargeGroup_Index
        '
        Me.col_ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.Name = "col_ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.ReadOnly = True
        Me.col_ServiceChargeGroup_Index.Visible = False
        '
        'ColUnitIndex
        '
        Me.ColUnitIndex.DataPropertyName = "ServiceFee_Unit_Index"
        Me.ColUnitIndex.HeaderText = "Unit_Index"
        Me.ColUnitIndex.Name = "ColUnitIndex"
        Me.ColUnitIndex.ReadOnly = True
        Me.ColUnitIndex.Visible = False
        '
        'Col_Cntr_Index
        '
        Me.Col_Cntr_Index.DataPropertyName = "Container_Index"
        Me.Col_Cntr_Index.HeaderText = "Cntr_Index"
        Me.Col_Cntr_Index.Name = "Col_Cntr_Index"
        Me.Col_Cntr_Index.ReadOnly = True
        Me.Col_Cntr_Index.Visible = False
        '
        'Col_Truck_Index
        '
        Me.Col_Truck_Index.DataPropertyName = "VehicleType_Index"
        Me.Col_Truck_Index.HeaderText = "Truck_Index"
        Me.Col_Truck_Index.Name = "Col_Truck_Index"
        Me.Col_Truck_Index.ReadOnly = True
        Me.Col_Truck_Index.Visible = False
        '
        'Col_Currency_Index
        '
        Me.Col_Currency_Index.DataPropertyName = "Currency_Index"
        Me.Col_Currency_Index.HeaderText = "Currency_Index"
        Me.Col_Currency_Index.Name = "Col_Currency_Index"
        Me.Col_Currency_Index.ReadOnly = True
        Me.Col_Currency_Index.Visible = False
        '
        'col_Handling_Index
        '
        Me.col_Handling_Index.DataPropertyName = "Handling_Index"
        Me.col_Handling_Index.HeaderText = "Handling_Index"
        Me.col_Handling_Index.Name = "col_Handling_Index"
        Me.col_Handling_Index.ReadOnly = True
        Me.col_Handling_Index.Visible = False
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(520, 397)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 15
        Me.btn_cancel.Text = "      ปิด"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(7, 397)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 14
        Me.btn_select.Text = "        ยืนัยน"
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(13, 6)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 16
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'frmMemoChargeManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 457)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grdServiceCharge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemoChargeManual"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ค่าบริการสินค้าแบบเลือกเอง"
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdServiceCharge As System.Windows.Forms.DataGridView
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColServiceCharge_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DoctypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMinimumrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CurrencyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Procees_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Cntr_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Truck_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Currency_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Handling_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
End Class
