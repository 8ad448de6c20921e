<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoice_AdjustOtherChargeItem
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdServiceCharge = New System.Windows.Forms.DataGridView
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Charge_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ServiceCharge_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnCancle = New System.Windows.Forms.Button
        Me.chkShowContrainer = New System.Windows.Forms.CheckBox
        Me.cboUnitStorageCharge = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.radOtherChargeSt = New System.Windows.Forms.RadioButton
        Me.radOtherCharge = New System.Windows.Forms.RadioButton
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdServiceCharge
        '
        Me.grdServiceCharge.AllowUserToAddRows = False
        Me.grdServiceCharge.AllowUserToDeleteRows = False
        Me.grdServiceCharge.AllowUserToResizeRows = False
        Me.grdServiceCharge.BackgroundColor = System.Drawing.Color.White
        Me.grdServiceCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdServiceCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.col_Seq, Me.col_Description, Me.col_ServiceChargeGroup_Desc, Me.col_Charge_Value, Me.col_UnitPrice, Me.Column1, Me.col_Amount, Me.col_Qty, Me.col_Volume, Me.col_Weight, Me.col_ServiceChargeGroup_Index, Me.Col_ServiceCharge_Index})
        Me.grdServiceCharge.Location = New System.Drawing.Point(10, 29)
        Me.grdServiceCharge.Name = "grdServiceCharge"
        Me.grdServiceCharge.RowHeadersVisible = False
        Me.grdServiceCharge.Size = New System.Drawing.Size(925, 374)
        Me.grdServiceCharge.TabIndex = 1
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Visible = False
        Me.chkSelect.Width = 25
        '
        'col_Seq
        '
        Me.col_Seq.DataPropertyName = "Seq"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Seq.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Seq.Frozen = True
        Me.col_Seq.HeaderText = "ลำดับ"
        Me.col_Seq.Name = "col_Seq"
        Me.col_Seq.ReadOnly = True
        Me.col_Seq.Visible = False
        Me.col_Seq.Width = 50
        '
        'col_Description
        '
        Me.col_Description.DataPropertyName = "ServiceCharge_Desc"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Description.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Description.Frozen = True
        Me.col_Description.HeaderText = "การคิดเงิน"
        Me.col_Description.Name = "col_Description"
        Me.col_Description.ReadOnly = True
        '
        'col_ServiceChargeGroup_Desc
        '
        Me.col_ServiceChargeGroup_Desc.DataPropertyName = "ServiceChargeGroup_Desc"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ServiceChargeGroup_Desc.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_ServiceChargeGroup_Desc.HeaderText = "ServiceCharge Group"
        Me.col_ServiceChargeGroup_Desc.Name = "col_ServiceChargeGroup_Desc"
        Me.col_ServiceChargeGroup_Desc.ReadOnly = True
        Me.col_ServiceChargeGroup_Desc.Width = 150
        '
        'col_Charge_Value
        '
        Me.col_Charge_Value.DataPropertyName = "Charge_Value"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Format = "N4"
        Me.col_Charge_Value.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Charge_Value.HeaderText = "ปริมาณคิดเงิน"
        Me.col_Charge_Value.Name = "col_Charge_Value"
        '
        'col_UnitPrice
        '
        Me.col_UnitPrice.DataPropertyName = "UnitPrice"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.Format = "N2"
        Me.col_UnitPrice.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_UnitPrice.HeaderText = "ราคา/หน่วย"
        Me.col_UnitPrice.Name = "col_UnitPrice"
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "MinimumRate"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.Format = "N2"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "ราคาขั้นต่ำ"
        Me.Column1.Name = "Column1"
        '
        'col_Amount
        '
        Me.col_Amount.DataPropertyName = "Amount"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.Format = "N2"
        Me.col_Amount.DefaultCellStyle = DataGridViewCellStyle8
        Me.col_Amount.HeaderText = "ราคา"
        Me.col_Amount.Name = "col_Amount"
        '
        'col_Qty
        '
        Me.col_Qty.DataPropertyName = "Qty"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle9.Format = "N4"
        Me.col_Qty.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_Qty.HeaderText = "จำนวน"
        Me.col_Qty.Name = "col_Qty"
        '
        'col_Volume
        '
        Me.col_Volume.DataPropertyName = "Volume"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle10.Format = "N4"
        Me.col_Volume.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_Volume.HeaderText = "ปริมาตร"
        Me.col_Volume.Name = "col_Volume"
        '
        'col_Weight
        '
        Me.col_Weight.DataPropertyName = "Weight"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Format = "N4"
        Me.col_Weight.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Weight.HeaderText = "น้ำหนัก"
        Me.col_Weight.Name = "col_Weight"
        '
        'col_ServiceChargeGroup_Index
        '
        Me.col_ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.Name = "col_ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.Visible = False
        '
        'Col_ServiceCharge_Index
        '
        Me.Col_ServiceCharge_Index.DataPropertyName = "ServiceCharge_Index"
        Me.Col_ServiceCharge_Index.HeaderText = "ServiceCharge_Index"
        Me.Col_ServiceCharge_Index.Name = "Col_ServiceCharge_Index"
        Me.Col_ServiceCharge_Index.Visible = False
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = My.Resources.Resources.แสดงรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(12, 414)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(94, 39)
        Me.btnConfirm.TabIndex = 2
        Me.btnConfirm.Text = "ตกลง"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnCancle
        '
        Me.btnCancle.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancle.Location = New System.Drawing.Point(833, 414)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(94, 39)
        Me.btnCancle.TabIndex = 3
        Me.btnCancle.Text = "ปิด"
        Me.btnCancle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancle.UseVisualStyleBackColor = True
        '
        'chkShowContrainer
        '
        Me.chkShowContrainer.AutoSize = True
        Me.chkShowContrainer.Checked = True
        Me.chkShowContrainer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowContrainer.Location = New System.Drawing.Point(293, 431)
        Me.chkShowContrainer.Name = "chkShowContrainer"
        Me.chkShowContrainer.Size = New System.Drawing.Size(120, 17)
        Me.chkShowContrainer.TabIndex = 10
        Me.chkShowContrainer.Text = "แสดง Container No."
        Me.chkShowContrainer.UseVisualStyleBackColor = True
        Me.chkShowContrainer.Visible = False
        '
        'cboUnitStorageCharge
        '
        Me.cboUnitStorageCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitStorageCharge.FormattingEnabled = True
        Me.cboUnitStorageCharge.Location = New System.Drawing.Point(186, 427)
        Me.cboUnitStorageCharge.Name = "cboUnitStorageCharge"
        Me.cboUnitStorageCharge.Size = New System.Drawing.Size(97, 21)
        Me.cboUnitStorageCharge.TabIndex = 278
        Me.cboUnitStorageCharge.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(115, 431)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 13)
        Me.Label18.TabIndex = 290
        Me.Label18.Text = "หน่วยคิดเงิน"
        Me.Label18.Visible = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(496, 431)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 9
        Me.chkSelectAll.UseVisualStyleBackColor = True
        Me.chkSelectAll.Visible = False
        '
        'radOtherChargeSt
        '
        Me.radOtherChargeSt.AutoSize = True
        Me.radOtherChargeSt.Checked = True
        Me.radOtherChargeSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.radOtherChargeSt.Location = New System.Drawing.Point(12, 6)
        Me.radOtherChargeSt.Name = "radOtherChargeSt"
        Me.radOtherChargeSt.Size = New System.Drawing.Size(156, 17)
        Me.radOtherChargeSt.TabIndex = 293
        Me.radOtherChargeSt.TabStop = True
        Me.radOtherChargeSt.Text = "Other Charge(Storage)."
        Me.radOtherChargeSt.UseVisualStyleBackColor = True
        '
        'radOtherCharge
        '
        Me.radOtherCharge.AutoSize = True
        Me.radOtherCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.radOtherCharge.Location = New System.Drawing.Point(180, 6)
        Me.radOtherCharge.Name = "radOtherCharge"
        Me.radOtherCharge.Size = New System.Drawing.Size(104, 17)
        Me.radOtherCharge.TabIndex = 294
        Me.radOtherCharge.Text = "Other Charge."
        Me.radOtherCharge.UseVisualStyleBackColor = True
        '
        'frmInvoice_AdjustOtherChargeItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 464)
        Me.Controls.Add(Me.radOtherCharge)
        Me.Controls.Add(Me.radOtherChargeSt)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cboUnitStorageCharge)
        Me.Controls.Add(Me.chkShowContrainer)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btnCancle)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.grdServiceCharge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInvoice_AdjustOtherChargeItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Service Charge"
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdServiceCharge As System.Windows.Forms.DataGridView
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnCancle As System.Windows.Forms.Button
    Friend WithEvents chkShowContrainer As System.Windows.Forms.CheckBox
    Friend WithEvents cboUnitStorageCharge As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents radOtherChargeSt As System.Windows.Forms.RadioButton
    Friend WithEvents radOtherCharge As System.Windows.Forms.RadioButton
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Charge_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_UnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ServiceCharge_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
