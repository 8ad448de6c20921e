<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitLot_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplitLot_Popup))
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.gbSKU = New System.Windows.Forms.GroupBox()
        Me.lblReceive_Package = New System.Windows.Forms.Label()
        Me.txtSKU_Name = New System.Windows.Forms.TextBox()
        Me.lblSkuID = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.txtSKU_Id = New System.Windows.Forms.TextBox()
        Me.gbLot = New System.Windows.Forms.GroupBox()
        Me.lblItemStatus = New System.Windows.Forms.Label()
        Me.lblSplitQty = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.txtSplitLot = New System.Windows.Forms.TextBox()
        Me.lblLot = New System.Windows.Forms.Label()
        Me.txtLOT = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbSKU.SuspendLayout()
        Me.gbLot.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(293, 173)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(5, 173)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "ตกลง"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'gbSKU
        '
        Me.gbSKU.Controls.Add(Me.lblReceive_Package)
        Me.gbSKU.Controls.Add(Me.txtSKU_Name)
        Me.gbSKU.Controls.Add(Me.lblSkuID)
        Me.gbSKU.Controls.Add(Me.txtQty)
        Me.gbSKU.Controls.Add(Me.lblQty)
        Me.gbSKU.Controls.Add(Me.txtSKU_Id)
        Me.gbSKU.Location = New System.Drawing.Point(5, 1)
        Me.gbSKU.Name = "gbSKU"
        Me.gbSKU.Size = New System.Drawing.Size(388, 75)
        Me.gbSKU.TabIndex = 0
        Me.gbSKU.TabStop = False
        Me.gbSKU.Text = "รายการสินค้า"
        '
        'lblReceive_Package
        '
        Me.lblReceive_Package.AutoSize = True
        Me.lblReceive_Package.Location = New System.Drawing.Point(177, 44)
        Me.lblReceive_Package.Name = "lblReceive_Package"
        Me.lblReceive_Package.Size = New System.Drawing.Size(55, 13)
        Me.lblReceive_Package.TabIndex = 5
        Me.lblReceive_Package.Text = "หน่วยย่อย"
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtSKU_Name.ForeColor = System.Drawing.Color.Black
        Me.txtSKU_Name.Location = New System.Drawing.Point(171, 17)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(209, 20)
        Me.txtSKU_Name.TabIndex = 2
        '
        'lblSkuID
        '
        Me.lblSkuID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSkuID.Location = New System.Drawing.Point(15, 20)
        Me.lblSkuID.Name = "lblSkuID"
        Me.lblSkuID.Size = New System.Drawing.Size(45, 17)
        Me.lblSkuID.TabIndex = 0
        Me.lblSkuID.Text = "สินค้า"
        Me.lblSkuID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtQty.ForeColor = System.Drawing.Color.Black
        Me.txtQty.Location = New System.Drawing.Point(66, 41)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(101, 20)
        Me.txtQty.TabIndex = 4
        '
        'lblQty
        '
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQty.Location = New System.Drawing.Point(6, 43)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(54, 14)
        Me.lblQty.TabIndex = 3
        Me.lblQty.Text = "จำนวนรับ"
        Me.lblQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSKU_Id
        '
        Me.txtSKU_Id.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtSKU_Id.ForeColor = System.Drawing.Color.Black
        Me.txtSKU_Id.Location = New System.Drawing.Point(66, 17)
        Me.txtSKU_Id.Name = "txtSKU_Id"
        Me.txtSKU_Id.ReadOnly = True
        Me.txtSKU_Id.Size = New System.Drawing.Size(101, 20)
        Me.txtSKU_Id.TabIndex = 1
        '
        'gbLot
        '
        Me.gbLot.Controls.Add(Me.lblItemStatus)
        Me.gbLot.Controls.Add(Me.lblSplitQty)
        Me.gbLot.Controls.Add(Me.cboStatus)
        Me.gbLot.Controls.Add(Me.txtSplitLot)
        Me.gbLot.Controls.Add(Me.lblLot)
        Me.gbLot.Controls.Add(Me.txtLOT)
        Me.gbLot.Location = New System.Drawing.Point(5, 82)
        Me.gbLot.Name = "gbLot"
        Me.gbLot.Size = New System.Drawing.Size(388, 85)
        Me.gbLot.TabIndex = 1
        Me.gbLot.TabStop = False
        Me.gbLot.Text = "รายการ Lot/Batch ที่แยก"
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblItemStatus.Location = New System.Drawing.Point(18, 48)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(95, 21)
        Me.lblItemStatus.TabIndex = 4
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSplitQty
        '
        Me.lblSplitQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSplitQty.Location = New System.Drawing.Point(221, 23)
        Me.lblSplitQty.Name = "lblSplitQty"
        Me.lblSplitQty.Size = New System.Drawing.Size(74, 19)
        Me.lblSplitQty.TabIndex = 2
        Me.lblSplitQty.Text = "จำนวนที่แยก"
        Me.lblSplitQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(119, 48)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(96, 21)
        Me.cboStatus.TabIndex = 5
        '
        'txtSplitLot
        '
        Me.txtSplitLot.BackColor = System.Drawing.Color.White
        Me.txtSplitLot.ForeColor = System.Drawing.Color.Black
        Me.txtSplitLot.Location = New System.Drawing.Point(301, 22)
        Me.txtSplitLot.Name = "txtSplitLot"
        Me.txtSplitLot.Size = New System.Drawing.Size(79, 20)
        Me.txtSplitLot.TabIndex = 3
        Me.txtSplitLot.Text = "0"
        '
        'lblLot
        '
        Me.lblLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLot.Location = New System.Drawing.Point(22, 26)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(91, 19)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot/Batch ใหม่"
        Me.lblLot.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLOT
        '
        Me.txtLOT.BackColor = System.Drawing.Color.White
        Me.txtLOT.ForeColor = System.Drawing.Color.Black
        Me.txtLOT.Location = New System.Drawing.Point(119, 22)
        Me.txtLOT.Name = "txtLOT"
        Me.txtLOT.Size = New System.Drawing.Size(96, 20)
        Me.txtLOT.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "LOT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "จำนวนสินค้า"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'frmSplitLot_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 221)
        Me.Controls.Add(Me.gbLot)
        Me.Controls.Add(Me.gbSKU)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplitLot_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แยก Lot/Batch สินค้า"
        Me.gbSKU.ResumeLayout(False)
        Me.gbSKU.PerformLayout()
        Me.gbLot.ResumeLayout(False)
        Me.gbLot.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents gbSKU As System.Windows.Forms.GroupBox
    Friend WithEvents lblReceive_Package As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblSkuID As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Id As System.Windows.Forms.TextBox
    Friend WithEvents gbLot As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSplitQty As System.Windows.Forms.Label
    Friend WithEvents txtSplitLot As System.Windows.Forms.TextBox
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents txtLOT As System.Windows.Forms.TextBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
End Class
