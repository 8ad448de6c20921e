<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserGroup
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
        Me.lblDriver_License_No = New System.Windows.Forms.Label()
        Me.grbEmployee = New System.Windows.Forms.GroupBox()
        Me.txtgroupid = New System.Windows.Forms.TextBox()
        Me.lblEmpLastName = New System.Windows.Forms.Label()
        Me.txtgroupdes = New System.Windows.Forms.TextBox()
        Me.lblEmpName = New System.Windows.Forms.Label()
        Me.cbogrouptype = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.grbEmployee.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDriver_License_No
        '
        Me.lblDriver_License_No.AutoSize = True
        Me.lblDriver_License_No.Location = New System.Drawing.Point(43, 58)
        Me.lblDriver_License_No.Name = "lblDriver_License_No"
        Me.lblDriver_License_No.Size = New System.Drawing.Size(49, 13)
        Me.lblDriver_License_No.TabIndex = 29
        Me.lblDriver_License_No.Text = "ชนิดกลุ่ม"
        '
        'grbEmployee
        '
        Me.grbEmployee.Controls.Add(Me.txtgroupid)
        Me.grbEmployee.Controls.Add(Me.lblEmpLastName)
        Me.grbEmployee.Controls.Add(Me.lblDriver_License_No)
        Me.grbEmployee.Controls.Add(Me.txtgroupdes)
        Me.grbEmployee.Controls.Add(Me.lblEmpName)
        Me.grbEmployee.Controls.Add(Me.cbogrouptype)
        Me.grbEmployee.Location = New System.Drawing.Point(25, 12)
        Me.grbEmployee.Name = "grbEmployee"
        Me.grbEmployee.Size = New System.Drawing.Size(338, 135)
        Me.grbEmployee.TabIndex = 57
        Me.grbEmployee.TabStop = False
        Me.grbEmployee.Text = "ชื่อพนักงาน"
        '
        'txtgroupid
        '
        Me.txtgroupid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtgroupid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtgroupid.Location = New System.Drawing.Point(101, 30)
        Me.txtgroupid.Name = "txtgroupid"
        Me.txtgroupid.Size = New System.Drawing.Size(214, 20)
        Me.txtgroupid.TabIndex = 54
        '
        'lblEmpLastName
        '
        Me.lblEmpLastName.AutoSize = True
        Me.lblEmpLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpLastName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmpLastName.Location = New System.Drawing.Point(31, 83)
        Me.lblEmpLastName.Name = "lblEmpLastName"
        Me.lblEmpLastName.Size = New System.Drawing.Size(61, 13)
        Me.lblEmpLastName.TabIndex = 22
        Me.lblEmpLastName.Text = "รายละเอียด"
        '
        'txtgroupdes
        '
        Me.txtgroupdes.Location = New System.Drawing.Point(101, 80)
        Me.txtgroupdes.Multiline = True
        Me.txtgroupdes.Name = "txtgroupdes"
        Me.txtgroupdes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtgroupdes.Size = New System.Drawing.Size(214, 42)
        Me.txtgroupdes.TabIndex = 2
        '
        'lblEmpName
        '
        Me.lblEmpName.AutoSize = True
        Me.lblEmpName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEmpName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmpName.Location = New System.Drawing.Point(40, 30)
        Me.lblEmpName.Name = "lblEmpName"
        Me.lblEmpName.Size = New System.Drawing.Size(52, 13)
        Me.lblEmpName.TabIndex = 19
        Me.lblEmpName.Text = "รหัสกลุ่ม"
        '
        'cbogrouptype
        '
        Me.cbogrouptype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbogrouptype.FormattingEnabled = True
        Me.cbogrouptype.Items.AddRange(New Object() {"Admin System", "User"})
        Me.cbogrouptype.Location = New System.Drawing.Point(101, 55)
        Me.cbogrouptype.Name = "cbogrouptype"
        Me.cbogrouptype.Size = New System.Drawing.Size(214, 21)
        Me.cbogrouptype.TabIndex = 9
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(256, 153)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 71
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(25, 153)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 69
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmUserGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(388, 197)
        Me.Controls.Add(Me.grbEmployee)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "frmUserGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายละเอียดกลุ่มผู้ใช้"
        Me.grbEmployee.ResumeLayout(False)
        Me.grbEmployee.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDriver_License_No As System.Windows.Forms.Label
    Friend WithEvents grbEmployee As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents cbogrouptype As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblEmpLastName As System.Windows.Forms.Label
    Friend WithEvents txtgroupdes As System.Windows.Forms.TextBox
    Friend WithEvents txtgroupid As System.Windows.Forms.TextBox
End Class
