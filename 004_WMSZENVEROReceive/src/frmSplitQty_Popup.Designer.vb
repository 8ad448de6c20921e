<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitQty_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplitQty_Popup))
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.gbSKU = New System.Windows.Forms.GroupBox
        Me.txtVolume = New System.Windows.Forms.TextBox
        Me.lblVolume = New System.Windows.Forms.Label
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.lblWeight = New System.Windows.Forms.Label
        Me.lblcboReceive_Package = New System.Windows.Forms.Label
        Me.txtSKU_Name = New System.Windows.Forms.TextBox
        Me.lblSkuID = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.lblReceiveQty = New System.Windows.Forms.Label
        Me.txtSKU_Id = New System.Windows.Forms.TextBox
        Me.gbSplit = New System.Windows.Forms.GroupBox
        Me.txtSplitVolume = New System.Windows.Forms.TextBox
        Me.txtSplitWeight = New System.Windows.Forms.TextBox
        Me.lblSplitVolume = New System.Windows.Forms.Label
        Me.lblSplitWeight = New System.Windows.Forms.Label
        Me.lblLot = New System.Windows.Forms.Label
        Me.txtLOT = New System.Windows.Forms.TextBox
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblSplitLot = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.txtSplitQty = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbSKU.SuspendLayout()
        Me.gbSplit.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(293, 252)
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
        Me.btn_select.Location = New System.Drawing.Point(5, 252)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 2
        Me.btn_select.Text = "ตกลง"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'gbSKU
        '
        Me.gbSKU.Controls.Add(Me.txtVolume)
        Me.gbSKU.Controls.Add(Me.lblVolume)
        Me.gbSKU.Controls.Add(Me.txtWeight)
        Me.gbSKU.Controls.Add(Me.lblWeight)
        Me.gbSKU.Controls.Add(Me.lblcboReceive_Package)
        Me.gbSKU.Controls.Add(Me.txtSKU_Name)
        Me.gbSKU.Controls.Add(Me.lblSkuID)
        Me.gbSKU.Controls.Add(Me.txtQty)
        Me.gbSKU.Controls.Add(Me.lblReceiveQty)
        Me.gbSKU.Controls.Add(Me.txtSKU_Id)
        Me.gbSKU.Location = New System.Drawing.Point(5, 1)
        Me.gbSKU.Name = "gbSKU"
        Me.gbSKU.Size = New System.Drawing.Size(388, 101)
        Me.gbSKU.TabIndex = 0
        Me.gbSKU.TabStop = False
        Me.gbSKU.Text = "รายการสินค้า"
        '
        'txtVolume
        '
        Me.txtVolume.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtVolume.ForeColor = System.Drawing.Color.Black
        Me.txtVolume.Location = New System.Drawing.Point(299, 62)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.ReadOnly = True
        Me.txtVolume.Size = New System.Drawing.Size(81, 20)
        Me.txtVolume.TabIndex = 9
        '
        'lblVolume
        '
        Me.lblVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVolume.Location = New System.Drawing.Point(232, 62)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(61, 18)
        Me.lblVolume.TabIndex = 8
        Me.lblVolume.Text = "ปริมาตรรับ"
        Me.lblVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtWeight.ForeColor = System.Drawing.Color.Black
        Me.txtWeight.Location = New System.Drawing.Point(86, 67)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.ReadOnly = True
        Me.txtWeight.Size = New System.Drawing.Size(81, 20)
        Me.txtWeight.TabIndex = 7
        '
        'lblWeight
        '
        Me.lblWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWeight.Location = New System.Drawing.Point(17, 64)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(63, 18)
        Me.lblWeight.TabIndex = 6
        Me.lblWeight.Text = "น้ำหนักรับ"
        Me.lblWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcboReceive_Package
        '
        Me.lblcboReceive_Package.AutoSize = True
        Me.lblcboReceive_Package.Location = New System.Drawing.Point(173, 45)
        Me.lblcboReceive_Package.Name = "lblcboReceive_Package"
        Me.lblcboReceive_Package.Size = New System.Drawing.Size(55, 13)
        Me.lblcboReceive_Package.TabIndex = 5
        Me.lblcboReceive_Package.Text = "หน่วยย่อย"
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
        Me.lblSkuID.Location = New System.Drawing.Point(13, 20)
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
        Me.txtQty.Location = New System.Drawing.Point(86, 43)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(81, 20)
        Me.txtQty.TabIndex = 4
        '
        'lblReceiveQty
        '
        Me.lblReceiveQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblReceiveQty.Location = New System.Drawing.Point(24, 45)
        Me.lblReceiveQty.Name = "lblReceiveQty"
        Me.lblReceiveQty.Size = New System.Drawing.Size(54, 14)
        Me.lblReceiveQty.TabIndex = 3
        Me.lblReceiveQty.Text = "จำนวนรับ"
        Me.lblReceiveQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'gbSplit
        '
        Me.gbSplit.Controls.Add(Me.txtSplitVolume)
        Me.gbSplit.Controls.Add(Me.txtSplitWeight)
        Me.gbSplit.Controls.Add(Me.lblSplitVolume)
        Me.gbSplit.Controls.Add(Me.lblSplitWeight)
        Me.gbSplit.Controls.Add(Me.lblLot)
        Me.gbSplit.Controls.Add(Me.txtLOT)
        Me.gbSplit.Controls.Add(Me.lblItemStatus)
        Me.gbSplit.Controls.Add(Me.lblSplitLot)
        Me.gbSplit.Controls.Add(Me.cboStatus)
        Me.gbSplit.Controls.Add(Me.txtSplitQty)
        Me.gbSplit.Location = New System.Drawing.Point(5, 108)
        Me.gbSplit.Name = "gbSplit"
        Me.gbSplit.Size = New System.Drawing.Size(388, 139)
        Me.gbSplit.TabIndex = 1
        Me.gbSplit.TabStop = False
        Me.gbSplit.Text = "รายการที่แตกย่อย"
        '
        'txtSplitVolume
        '
        Me.txtSplitVolume.BackColor = System.Drawing.Color.White
        Me.txtSplitVolume.ForeColor = System.Drawing.Color.Black
        Me.txtSplitVolume.Location = New System.Drawing.Point(150, 87)
        Me.txtSplitVolume.Name = "txtSplitVolume"
        Me.txtSplitVolume.Size = New System.Drawing.Size(130, 20)
        Me.txtSplitVolume.TabIndex = 7
        Me.txtSplitVolume.Text = "0"
        Me.txtSplitVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSplitWeight
        '
        Me.txtSplitWeight.BackColor = System.Drawing.Color.White
        Me.txtSplitWeight.ForeColor = System.Drawing.Color.Black
        Me.txtSplitWeight.Location = New System.Drawing.Point(150, 64)
        Me.txtSplitWeight.Name = "txtSplitWeight"
        Me.txtSplitWeight.Size = New System.Drawing.Size(130, 20)
        Me.txtSplitWeight.TabIndex = 5
        Me.txtSplitWeight.Text = "0"
        Me.txtSplitWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSplitVolume
        '
        Me.lblSplitVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSplitVolume.Location = New System.Drawing.Point(44, 87)
        Me.lblSplitVolume.Name = "lblSplitVolume"
        Me.lblSplitVolume.Size = New System.Drawing.Size(101, 18)
        Me.lblSplitVolume.TabIndex = 6
        Me.lblSplitVolume.Text = "ปริมาตรที่แยก"
        Me.lblSplitVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSplitWeight
        '
        Me.lblSplitWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSplitWeight.Location = New System.Drawing.Point(44, 65)
        Me.lblSplitWeight.Name = "lblSplitWeight"
        Me.lblSplitWeight.Size = New System.Drawing.Size(100, 18)
        Me.lblSplitWeight.TabIndex = 4
        Me.lblSplitWeight.Text = "น้ำหนักที่แยก"
        Me.lblSplitWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLot
        '
        Me.lblLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLot.Location = New System.Drawing.Point(41, 20)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(102, 20)
        Me.lblLot.TabIndex = 0
        Me.lblLot.Text = "Lot/Batch ใหม่"
        Me.lblLot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLOT
        '
        Me.txtLOT.BackColor = System.Drawing.Color.White
        Me.txtLOT.ForeColor = System.Drawing.Color.Black
        Me.txtLOT.Location = New System.Drawing.Point(150, 18)
        Me.txtLOT.Name = "txtLOT"
        Me.txtLOT.Size = New System.Drawing.Size(130, 20)
        Me.txtLOT.TabIndex = 1
        '
        'lblItemStatus
        '
        Me.lblItemStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblItemStatus.Location = New System.Drawing.Point(44, 109)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(100, 21)
        Me.lblItemStatus.TabIndex = 8
        Me.lblItemStatus.Text = "สถานะสินค้าใหม่"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSplitLot
        '
        Me.lblSplitLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSplitLot.Location = New System.Drawing.Point(44, 42)
        Me.lblSplitLot.Name = "lblSplitLot"
        Me.lblSplitLot.Size = New System.Drawing.Size(100, 19)
        Me.lblSplitLot.TabIndex = 2
        Me.lblSplitLot.Text = "จำนวนที่แยก"
        Me.lblSplitLot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(150, 110)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(130, 21)
        Me.cboStatus.TabIndex = 9
        '
        'txtSplitQty
        '
        Me.txtSplitQty.BackColor = System.Drawing.Color.White
        Me.txtSplitQty.ForeColor = System.Drawing.Color.Black
        Me.txtSplitQty.Location = New System.Drawing.Point(150, 41)
        Me.txtSplitQty.Name = "txtSplitQty"
        Me.txtSplitQty.Size = New System.Drawing.Size(130, 20)
        Me.txtSplitQty.TabIndex = 3
        Me.txtSplitQty.Text = "0"
        Me.txtSplitQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'frmSplitQty_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 297)
        Me.Controls.Add(Me.gbSplit)
        Me.Controls.Add(Me.gbSKU)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplitQty_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "แยก Lot/Batch และปริมาณสินค้า"
        Me.gbSKU.ResumeLayout(False)
        Me.gbSKU.PerformLayout()
        Me.gbSplit.ResumeLayout(False)
        Me.gbSplit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents gbSKU As System.Windows.Forms.GroupBox
    Friend WithEvents lblcboReceive_Package As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblSkuID As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblReceiveQty As System.Windows.Forms.Label
    Friend WithEvents txtSKU_Id As System.Windows.Forms.TextBox
    Friend WithEvents gbSplit As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSplitLot As System.Windows.Forms.Label
    Friend WithEvents txtSplitQty As System.Windows.Forms.TextBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents txtLOT As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents txtSplitVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtSplitWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblSplitVolume As System.Windows.Forms.Label
    Friend WithEvents lblSplitWeight As System.Windows.Forms.Label
End Class
