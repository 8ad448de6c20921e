<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPacking_ReversStatus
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
        Me.grbPackingDetail = New System.Windows.Forms.GroupBox
        Me.lblQtyBal = New System.Windows.Forms.Label
        Me.txtQtyBal = New System.Windows.Forms.TextBox
        Me.txtWeightBal = New System.Windows.Forms.TextBox
        Me.lblVolumeBal = New System.Windows.Forms.Label
        Me.lblWeightBal = New System.Windows.Forms.Label
        Me.txtVolumeBal = New System.Windows.Forms.TextBox
        Me.lblWeightReceive = New System.Windows.Forms.Label
        Me.lblVolumeReceive = New System.Windows.Forms.Label
        Me.txtQtyReceive = New System.Windows.Forms.TextBox
        Me.txtVolumeReceive = New System.Windows.Forms.TextBox
        Me.lblQtyReceive = New System.Windows.Forms.Label
        Me.txtWeightReceive = New System.Windows.Forms.TextBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_select = New System.Windows.Forms.Button
        Me.grbPackingDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPackingDetail
        '
        Me.grbPackingDetail.Controls.Add(Me.lblQtyBal)
        Me.grbPackingDetail.Controls.Add(Me.txtQtyBal)
        Me.grbPackingDetail.Controls.Add(Me.txtWeightBal)
        Me.grbPackingDetail.Controls.Add(Me.lblVolumeBal)
        Me.grbPackingDetail.Controls.Add(Me.lblWeightBal)
        Me.grbPackingDetail.Controls.Add(Me.txtVolumeBal)
        Me.grbPackingDetail.Controls.Add(Me.lblWeightReceive)
        Me.grbPackingDetail.Controls.Add(Me.lblVolumeReceive)
        Me.grbPackingDetail.Controls.Add(Me.txtQtyReceive)
        Me.grbPackingDetail.Controls.Add(Me.txtVolumeReceive)
        Me.grbPackingDetail.Controls.Add(Me.lblQtyReceive)
        Me.grbPackingDetail.Controls.Add(Me.txtWeightReceive)
        Me.grbPackingDetail.Location = New System.Drawing.Point(12, 12)
        Me.grbPackingDetail.Name = "grbPackingDetail"
        Me.grbPackingDetail.Size = New System.Drawing.Size(436, 107)
        Me.grbPackingDetail.TabIndex = 13
        Me.grbPackingDetail.TabStop = False
        Me.grbPackingDetail.Text = "รายการประกอบสินค้า"
        '
        'lblQtyBal
        '
        Me.lblQtyBal.AutoSize = True
        Me.lblQtyBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQtyBal.Location = New System.Drawing.Point(24, 23)
        Me.lblQtyBal.Name = "lblQtyBal"
        Me.lblQtyBal.Size = New System.Drawing.Size(76, 13)
        Me.lblQtyBal.TabIndex = 0
        Me.lblQtyBal.Text = "จำนวน (หีบห่อ)"
        '
        'txtQtyBal
        '
        Me.txtQtyBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtQtyBal.Location = New System.Drawing.Point(106, 19)
        Me.txtQtyBal.Name = "txtQtyBal"
        Me.txtQtyBal.ReadOnly = True
        Me.txtQtyBal.Size = New System.Drawing.Size(92, 20)
        Me.txtQtyBal.TabIndex = 1
        Me.txtQtyBal.Text = "0"
        '
        'txtWeightBal
        '
        Me.txtWeightBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWeightBal.Location = New System.Drawing.Point(106, 42)
        Me.txtWeightBal.Name = "txtWeightBal"
        Me.txtWeightBal.ReadOnly = True
        Me.txtWeightBal.Size = New System.Drawing.Size(92, 20)
        Me.txtWeightBal.TabIndex = 3
        Me.txtWeightBal.Text = "0"
        '
        'lblVolumeBal
        '
        Me.lblVolumeBal.AutoSize = True
        Me.lblVolumeBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVolumeBal.Location = New System.Drawing.Point(41, 68)
        Me.lblVolumeBal.Name = "lblVolumeBal"
        Me.lblVolumeBal.Size = New System.Drawing.Size(59, 13)
        Me.lblVolumeBal.TabIndex = 4
        Me.lblVolumeBal.Text = "ปริมาต(m3)"
        '
        'lblWeightBal
        '
        Me.lblWeightBal.AutoSize = True
        Me.lblWeightBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWeightBal.Location = New System.Drawing.Point(40, 45)
        Me.lblWeightBal.Name = "lblWeightBal"
        Me.lblWeightBal.Size = New System.Drawing.Size(60, 13)
        Me.lblWeightBal.TabIndex = 2
        Me.lblWeightBal.Text = "น้ำหนัก(kg)"
        '
        'txtVolumeBal
        '
        Me.txtVolumeBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVolumeBal.Location = New System.Drawing.Point(106, 65)
        Me.txtVolumeBal.Name = "txtVolumeBal"
        Me.txtVolumeBal.ReadOnly = True
        Me.txtVolumeBal.Size = New System.Drawing.Size(92, 20)
        Me.txtVolumeBal.TabIndex = 5
        Me.txtVolumeBal.Text = "0"
        '
        'lblWeightReceive
        '
        Me.lblWeightReceive.AutoSize = True
        Me.lblWeightReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWeightReceive.Location = New System.Drawing.Point(241, 45)
        Me.lblWeightReceive.Name = "lblWeightReceive"
        Me.lblWeightReceive.Size = New System.Drawing.Size(76, 13)
        Me.lblWeightReceive.TabIndex = 10
        Me.lblWeightReceive.Text = "น้ำหนักรับ (kg)"
        '
        'lblVolumeReceive
        '
        Me.lblVolumeReceive.AutoSize = True
        Me.lblVolumeReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblVolumeReceive.Location = New System.Drawing.Point(236, 68)
        Me.lblVolumeReceive.Name = "lblVolumeReceive"
        Me.lblVolumeReceive.Size = New System.Drawing.Size(81, 13)
        Me.lblVolumeReceive.TabIndex = 12
        Me.lblVolumeReceive.Text = "ปริมาตรรับ (m3)"
        '
        'txtQtyReceive
        '
        Me.txtQtyReceive.BackColor = System.Drawing.Color.White
        Me.txtQtyReceive.Location = New System.Drawing.Point(323, 19)
        Me.txtQtyReceive.Multiline = True
        Me.txtQtyReceive.Name = "txtQtyReceive"
        Me.txtQtyReceive.Size = New System.Drawing.Size(101, 20)
        Me.txtQtyReceive.TabIndex = 9
        Me.txtQtyReceive.Text = "0"
        '
        'txtVolumeReceive
        '
        Me.txtVolumeReceive.BackColor = System.Drawing.Color.White
        Me.txtVolumeReceive.Location = New System.Drawing.Point(323, 65)
        Me.txtVolumeReceive.Multiline = True
        Me.txtVolumeReceive.Name = "txtVolumeReceive"
        Me.txtVolumeReceive.Size = New System.Drawing.Size(101, 20)
        Me.txtVolumeReceive.TabIndex = 13
        Me.txtVolumeReceive.Text = "0"
        '
        'lblQtyReceive
        '
        Me.lblQtyReceive.AutoSize = True
        Me.lblQtyReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblQtyReceive.Location = New System.Drawing.Point(228, 22)
        Me.lblQtyReceive.Name = "lblQtyReceive"
        Me.lblQtyReceive.Size = New System.Drawing.Size(89, 13)
        Me.lblQtyReceive.TabIndex = 8
        Me.lblQtyReceive.Text = "จำนวนรับ (หีบห่อ)"
        '
        'txtWeightReceive
        '
        Me.txtWeightReceive.BackColor = System.Drawing.Color.White
        Me.txtWeightReceive.Location = New System.Drawing.Point(323, 42)
        Me.txtWeightReceive.Multiline = True
        Me.txtWeightReceive.Name = "txtWeightReceive"
        Me.txtWeightReceive.Size = New System.Drawing.Size(101, 20)
        Me.txtWeightReceive.TabIndex = 11
        Me.txtWeightReceive.Text = "0"
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = Global.WMS_STD_RENLARIA_Packing.My.Resources.Resources.ออกจากระบบ
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(348, 125)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(100, 38)
        Me.btn_cancel.TabIndex = 16
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Image = Global.WMS_STD_RENLARIA_Packing.My.Resources.Resources.เลือกรายการ___เลือก1
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 125)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 15
        Me.btn_select.Text = "ตกลง"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'frmPacking_ReversStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 169)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.grbPackingDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPacking_ReversStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คืนค่าสถานะการประกอบสินค้า"
        Me.grbPackingDetail.ResumeLayout(False)
        Me.grbPackingDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbPackingDetail As System.Windows.Forms.GroupBox
    Friend WithEvents lblQtyBal As System.Windows.Forms.Label
    Friend WithEvents txtQtyBal As System.Windows.Forms.TextBox
    Friend WithEvents txtWeightBal As System.Windows.Forms.TextBox
    Friend WithEvents lblVolumeBal As System.Windows.Forms.Label
    Friend WithEvents lblWeightBal As System.Windows.Forms.Label
    Friend WithEvents txtVolumeBal As System.Windows.Forms.TextBox
    Friend WithEvents lblWeightReceive As System.Windows.Forms.Label
    Friend WithEvents lblVolumeReceive As System.Windows.Forms.Label
    Friend WithEvents txtQtyReceive As System.Windows.Forms.TextBox
    Friend WithEvents txtVolumeReceive As System.Windows.Forms.TextBox
    Friend WithEvents lblQtyReceive As System.Windows.Forms.Label
    Friend WithEvents txtWeightReceive As System.Windows.Forms.TextBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
End Class
