<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProducttype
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
        Me.grbProductType = New System.Windows.Forms.GroupBox
        Me.grbAgeProduct = New System.Windows.Forms.GroupBox
        Me.lblday = New System.Windows.Forms.Label
        Me.txtLifeTime_d = New System.Windows.Forms.TextBox
        Me.lblMonth = New System.Windows.Forms.Label
        Me.txtLifeTime_m = New System.Windows.Forms.TextBox
        Me.lblYear = New System.Windows.Forms.Label
        Me.txtLifeTime_y = New System.Windows.Forms.TextBox
        Me.lbLifeTime = New System.Windows.Forms.Label
        Me.lblDes = New System.Windows.Forms.Label
        Me.lbID = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbProductType.SuspendLayout()
        Me.grbAgeProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbProductType
        '
        Me.grbProductType.Controls.Add(Me.grbAgeProduct)
        Me.grbProductType.Controls.Add(Me.lblDes)
        Me.grbProductType.Controls.Add(Me.lbID)
        Me.grbProductType.Controls.Add(Me.txtID)
        Me.grbProductType.Controls.Add(Me.txtDes)
        Me.grbProductType.Location = New System.Drawing.Point(12, 12)
        Me.grbProductType.Name = "grbProductType"
        Me.grbProductType.Size = New System.Drawing.Size(414, 128)
        Me.grbProductType.TabIndex = 0
        Me.grbProductType.TabStop = False
        Me.grbProductType.Text = "ชนิดสินค้า"
        '
        'grbAgeProduct
        '
        Me.grbAgeProduct.Controls.Add(Me.lblday)
        Me.grbAgeProduct.Controls.Add(Me.txtLifeTime_d)
        Me.grbAgeProduct.Controls.Add(Me.lblMonth)
        Me.grbAgeProduct.Controls.Add(Me.txtLifeTime_m)
        Me.grbAgeProduct.Controls.Add(Me.lblYear)
        Me.grbAgeProduct.Controls.Add(Me.txtLifeTime_y)
        Me.grbAgeProduct.Controls.Add(Me.lbLifeTime)
        Me.grbAgeProduct.Location = New System.Drawing.Point(27, 63)
        Me.grbAgeProduct.Name = "grbAgeProduct"
        Me.grbAgeProduct.Size = New System.Drawing.Size(367, 53)
        Me.grbAgeProduct.TabIndex = 2
        Me.grbAgeProduct.TabStop = False
        Me.grbAgeProduct.Text = "อายุสินค้า"
        '
        'lblday
        '
        Me.lblday.Location = New System.Drawing.Point(308, 26)
        Me.lblday.Name = "lblday"
        Me.lblday.Size = New System.Drawing.Size(24, 13)
        Me.lblday.TabIndex = 18
        Me.lblday.Text = "วัน"
        '
        'txtLifeTime_d
        '
        Me.txtLifeTime_d.Location = New System.Drawing.Point(263, 22)
        Me.txtLifeTime_d.Name = "txtLifeTime_d"
        Me.txtLifeTime_d.Size = New System.Drawing.Size(39, 20)
        Me.txtLifeTime_d.TabIndex = 2
        Me.txtLifeTime_d.Text = "0"
        Me.txtLifeTime_d.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(230, 26)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(36, 13)
        Me.lblMonth.TabIndex = 17
        Me.lblMonth.Text = "เดือน"
        '
        'txtLifeTime_m
        '
        Me.txtLifeTime_m.Location = New System.Drawing.Point(185, 22)
        Me.txtLifeTime_m.Name = "txtLifeTime_m"
        Me.txtLifeTime_m.Size = New System.Drawing.Size(39, 20)
        Me.txtLifeTime_m.TabIndex = 1
        Me.txtLifeTime_m.Text = "0"
        Me.txtLifeTime_m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(164, 26)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(15, 13)
        Me.lblYear.TabIndex = 16
        Me.lblYear.Text = "ปี"
        '
        'txtLifeTime_y
        '
        Me.txtLifeTime_y.Location = New System.Drawing.Point(116, 22)
        Me.txtLifeTime_y.Name = "txtLifeTime_y"
        Me.txtLifeTime_y.Size = New System.Drawing.Size(39, 20)
        Me.txtLifeTime_y.TabIndex = 0
        Me.txtLifeTime_y.Text = "0"
        Me.txtLifeTime_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbLifeTime
        '
        Me.lbLifeTime.Location = New System.Drawing.Point(10, 24)
        Me.lbLifeTime.Name = "lbLifeTime"
        Me.lbLifeTime.Size = New System.Drawing.Size(100, 17)
        Me.lbLifeTime.TabIndex = 11
        Me.lbLifeTime.Text = "อายุสินค้ามาตรฐาน"
        Me.lbLifeTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDes.Location = New System.Drawing.Point(25, 41)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(70, 13)
        Me.lblDes.TabIndex = 3
        Me.lblDes.Text = "รายละเอียด"
        '
        'lbID
        '
        Me.lbID.AutoSize = True
        Me.lbID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbID.Location = New System.Drawing.Point(66, 18)
        Me.lbID.Name = "lbID"
        Me.lbID.Size = New System.Drawing.Size(29, 13)
        Me.lbID.TabIndex = 3
        Me.lbID.Text = "รหัส"
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(101, 14)
        Me.txtID.MaxLength = 50
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(151, 20)
        Me.txtID.TabIndex = 0
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(101, 37)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(293, 20)
        Me.txtDes.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(223, 146)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(113, 146)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "producttype_index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "producttype_id"
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 136
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ItemLife_y"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Columny"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "ItemLife_m"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Columnm"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ItemLife_d"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Columnd"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'frmProducttype
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 192)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grbProductType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProducttype"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ประเภทสินค้า"
        Me.grbProductType.ResumeLayout(False)
        Me.grbProductType.PerformLayout()
        Me.grbAgeProduct.ResumeLayout(False)
        Me.grbAgeProduct.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbProductType As System.Windows.Forms.GroupBox
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents lbID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents grbAgeProduct As System.Windows.Forms.GroupBox
    Friend WithEvents lblday As System.Windows.Forms.Label
    Friend WithEvents txtLifeTime_d As System.Windows.Forms.TextBox
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents txtLifeTime_m As System.Windows.Forms.TextBox
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents txtLifeTime_y As System.Windows.Forms.TextBox
    Friend WithEvents lbLifeTime As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
