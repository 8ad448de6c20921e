<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintCharge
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
        Dim col_Weight_DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Col_Charge_Value_DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Column1_DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim col_Qty_DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim col_Volume_DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        col_Weight_DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdServiceCharge = New System.Windows.Forms.DataGridView
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnCancle = New System.Windows.Forms.Button
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.chkShowContrainer = New System.Windows.Forms.CheckBox
        Me.cboUnitStorageCharge = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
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
        Me.grdServiceCharge.Location = New System.Drawing.Point(10, 12)
        Me.grdServiceCharge.Name = "grdServiceCharge"
        Me.grdServiceCharge.RowHeadersVisible = False
        Me.grdServiceCharge.Size = New System.Drawing.Size(925, 391)
        Me.grdServiceCharge.TabIndex = 1
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = My.Resources.Resources.print
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(12, 414)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(94, 39)
        Me.btnConfirm.TabIndex = 2
        Me.btnConfirm.Text = "Print"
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
        Me.btnCancle.Text = "Exit"
        Me.btnCancle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancle.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(19, 16)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 9
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'chkShowContrainer
        '
        Me.chkShowContrainer.AutoSize = True
        Me.chkShowContrainer.Checked = True
        Me.chkShowContrainer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowContrainer.Location = New System.Drawing.Point(293, 431)
        Me.chkShowContrainer.Name = "chkShowContrainer"
        Me.chkShowContrainer.Size = New System.Drawing.Size(121, 17)
        Me.chkShowContrainer.TabIndex = 10
        Me.chkShowContrainer.Text = "Show Container No."
        Me.chkShowContrainer.UseVisualStyleBackColor = True
        '
        'cboUnitStorageCharge
        '
        Me.cboUnitStorageCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitStorageCharge.FormattingEnabled = True
        Me.cboUnitStorageCharge.Location = New System.Drawing.Point(180, 427)
        Me.cboUnitStorageCharge.Name = "cboUnitStorageCharge"
        Me.cboUnitStorageCharge.Size = New System.Drawing.Size(97, 21)
        Me.cboUnitStorageCharge.TabIndex = 278
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(115, 431)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 13)
        Me.Label18.TabIndex = 290
        Me.Label18.Text = "Charge Unit"
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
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
        Me.col_Seq.Width = 50
        '
        'col_Description
        '
        Me.col_Description.DataPropertyName = "ServiceCharge_Desc"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Description.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Description.Frozen = True
        Me.col_Description.HeaderText = "การคิดเงิน"
        Me.col_Description.Name = "col_Description"
        Me.col_Description.ReadOnly = True
        '
        'col_ServiceChargeGroup_Desc
        '
        Me.col_ServiceChargeGroup_Desc.DataPropertyName = "ServiceChargeGroup_Desc"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ServiceChargeGroup_Desc.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_ServiceChargeGroup_Desc.HeaderText = "ServiceCharge Group"
        Me.col_ServiceChargeGroup_Desc.Name = "col_ServiceChargeGroup_Desc"
        Me.col_ServiceChargeGroup_Desc.ReadOnly = True
        Me.col_ServiceChargeGroup_Desc.Width = 150
        '
        'col_Charge_Value
        '
        Me.col_Charge_Value.DataPropertyName = "Charge_Value"
        Col_Charge_Value_DataGridViewCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Col_Charge_Value_DataGridViewCellStyle.Format = "N4"
        Me.col_Charge_Value.DefaultCellStyle = Col_Charge_Value_DataGridViewCellStyle
        Me.col_Charge_Value.HeaderText = "ปริมาณคิดเงิน"
        Me.col_Charge_Value.Name = "col_Charge_Value"
        '
        'col_UnitPrice
        '
        Me.col_UnitPrice.DataPropertyName = "UnitPrice"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Format = "N2"
        Me.col_UnitPrice.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_UnitPrice.HeaderText = "ราคา/หน่วย"
        Me.col_UnitPrice.Name = "col_UnitPrice"
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "MinimumRate"
        Column1_DataGridViewCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Column1_DataGridViewCellStyle.Format = "N2"
        Me.Column1.DefaultCellStyle = Column1_DataGridViewCellStyle
        Me.Column1.HeaderText = "ราคาขั้นต่ำ"
        Me.Column1.Name = "Column1"
        '
        'col_Amount
        '
        Me.col_Amount.DataPropertyName = "Amount"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.Format = "N2"
        Me.col_Amount.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Amount.HeaderText = "ราคา"
        Me.col_Amount.Name = "col_Amount"
        '
        'col_Qty
        '
        Me.col_Qty.DataPropertyName = "Qty"
        col_Qty_DataGridViewCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        col_Qty_DataGridViewCellStyle.Format = "N4"
        Me.col_Qty.DefaultCellStyle = col_Qty_DataGridViewCellStyle
        Me.col_Qty.HeaderText = "จำนวน"
        Me.col_Qty.Name = "col_Qty"
        '
        'col_Volume
        '
        Me.col_Volume.DataPropertyName = "Volume"
        col_Volume_DataGridViewCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        col_Volume_DataGridViewCellStyle.Format = "N4"
        Me.col_Volume.DefaultCellStyle = col_Volume_DataGridViewCellStyle
        Me.col_Volume.HeaderText = "ปริมาตร"
        Me.col_Volume.Name = "col_Volume"
        '
        'col_Weight
        '
        Me.col_Weight.DataPropertyName = "Weight"
        col_Weight_DataGridViewCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        col_Weight_DataGridViewCellStyle.Format = "N4"
        Me.col_Weight.DefaultCellStyle = col_Weight_DataGridViewCellStyle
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
        'frmPrintCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 464)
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
        Me.Name = "frmPrintCharge"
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
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowContrainer As System.Windows.Forms.CheckBox
    Friend WithEvents cboUnitStorageCharge As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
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
