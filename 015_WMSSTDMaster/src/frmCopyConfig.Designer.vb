<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyConfig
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grbSelected = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboWarehouse_Target = New System.Windows.Forms.ComboBox
        Me.cboUserGroup_Target = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboWareHouse_Source = New System.Windows.Forms.ComboBox
        Me.cboUserGroup_Source = New System.Windows.Forms.ComboBox
        Me.grbSelected.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(200, 204)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_STD_Master.My.Resources.Resources.Copy
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 204)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "คัดลอก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grbSelected
        '
        Me.grbSelected.Controls.Add(Me.Label2)
        Me.grbSelected.Controls.Add(Me.Label4)
        Me.grbSelected.Controls.Add(Me.cboWarehouse_Target)
        Me.grbSelected.Controls.Add(Me.cboUserGroup_Target)
        Me.grbSelected.Location = New System.Drawing.Point(12, 108)
        Me.grbSelected.Name = "grbSelected"
        Me.grbSelected.Size = New System.Drawing.Size(295, 90)
        Me.grbSelected.TabIndex = 1
        Me.grbSelected.TabStop = False
        Me.grbSelected.Text = "กลุ่มผู้ใช้ปลายทาง"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "คลังสินค้า"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "กลุ่มผู้ใช้"
        '
        'cboWarehouse_Target
        '
        Me.cboWarehouse_Target.FormattingEnabled = True
        Me.cboWarehouse_Target.Location = New System.Drawing.Point(87, 55)
        Me.cboWarehouse_Target.Name = "cboWarehouse_Target"
        Me.cboWarehouse_Target.Size = New System.Drawing.Size(185, 21)
        Me.cboWarehouse_Target.TabIndex = 3
        '
        'cboUserGroup_Target
        '
        Me.cboUserGroup_Target.FormattingEnabled = True
        Me.cboUserGroup_Target.Location = New System.Drawing.Point(87, 24)
        Me.cboUserGroup_Target.Name = "cboUserGroup_Target"
        Me.cboUserGroup_Target.Size = New System.Drawing.Size(185, 21)
        Me.cboUserGroup_Target.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboWareHouse_Source)
        Me.GroupBox1.Controls.Add(Me.cboUserGroup_Source)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "กลุ่มผู้ใช้ต้นทาง"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "คลังสินค้า"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "กลุ่มผู้ใช้"
        '
        'cboWareHouse_Source
        '
        Me.cboWareHouse_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboWareHouse_Source.Enabled = False
        Me.cboWareHouse_Source.FormattingEnabled = True
        Me.cboWareHouse_Source.Location = New System.Drawing.Point(87, 56)
        Me.cboWareHouse_Source.Name = "cboWareHouse_Source"
        Me.cboWareHouse_Source.Size = New System.Drawing.Size(185, 21)
        Me.cboWareHouse_Source.TabIndex = 3
        '
        'cboUserGroup_Source
        '
        Me.cboUserGroup_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboUserGroup_Source.Enabled = False
        Me.cboUserGroup_Source.FormattingEnabled = True
        Me.cboUserGroup_Source.Location = New System.Drawing.Point(87, 26)
        Me.cboUserGroup_Source.Name = "cboUserGroup_Source"
        Me.cboUserGroup_Source.Size = New System.Drawing.Size(185, 21)
        Me.cboUserGroup_Source.TabIndex = 1
        '
        'frmCopyConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 249)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbSelected)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCopyConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คัดลอกสิทธิการใช้งาน"
        Me.grbSelected.ResumeLayout(False)
        Me.grbSelected.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grbSelected As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboWarehouse_Target As System.Windows.Forms.ComboBox
    Friend WithEvents cboUserGroup_Target As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboWareHouse_Source As System.Windows.Forms.ComboBox
    Friend WithEvents cboUserGroup_Source As System.Windows.Forms.ComboBox
End Class
