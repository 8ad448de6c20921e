<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpaceUtilization_By_LocationRack2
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
        Me.gbCriteria = New System.Windows.Forms.GroupBox
        Me.chbLock = New System.Windows.Forms.CheckBox
        Me.cbLock = New System.Windows.Forms.ComboBox
        Me.chkStore = New System.Windows.Forms.CheckBox
        Me.cbStore = New System.Windows.Forms.ComboBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.lblRoom = New System.Windows.Forms.Label
        Me.txtLock = New System.Windows.Forms.TextBox
        Me.btnChooesLock = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.btnChooesLock)
        Me.gbCriteria.Controls.Add(Me.txtLock)
        Me.gbCriteria.Controls.Add(Me.chbLock)
        Me.gbCriteria.Controls.Add(Me.chkStore)
        Me.gbCriteria.Controls.Add(Me.cbStore)
        Me.gbCriteria.Controls.Add(Me.cbRoom)
        Me.gbCriteria.Controls.Add(Me.lblRoom)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 7)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(399, 84)
        Me.gbCriteria.TabIndex = 1
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'chbLock
        '
        Me.chbLock.AutoSize = True
        Me.chbLock.Location = New System.Drawing.Point(7, 49)
        Me.chbLock.Name = "chbLock"
        Me.chbLock.Size = New System.Drawing.Size(50, 17)
        Me.chbLock.TabIndex = 39
        Me.chbLock.Text = "Lock"
        Me.chbLock.UseVisualStyleBackColor = True
        '
        'cbLock
        '
        Me.cbLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLock.FormattingEnabled = True
        Me.cbLock.Location = New System.Drawing.Point(123, 107)
        Me.cbLock.Name = "cbLock"
        Me.cbLock.Size = New System.Drawing.Size(125, 21)
        Me.cbLock.TabIndex = 38
        Me.cbLock.Visible = False
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(7, 23)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(70, 17)
        Me.chkStore.TabIndex = 31
        Me.chkStore.Text = "คลังสินค้า"
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbStore.Location = New System.Drawing.Point(103, 19)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(125, 21)
        Me.cbStore.TabIndex = 32
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbRoom.Location = New System.Drawing.Point(271, 19)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(125, 21)
        Me.cbRoom.TabIndex = 34
        '
        'lblRoom
        '
        Me.lblRoom.Location = New System.Drawing.Point(234, 27)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(35, 13)
        Me.lblRoom.TabIndex = 33
        Me.lblRoom.Text = "ห้อง"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLock
        '
        Me.txtLock.Location = New System.Drawing.Point(103, 47)
        Me.txtLock.Name = "txtLock"
        Me.txtLock.ReadOnly = True
        Me.txtLock.Size = New System.Drawing.Size(100, 20)
        Me.txtLock.TabIndex = 40
        '
        'btnChooesLock
        '
        Me.btnChooesLock.Enabled = False
        Me.btnChooesLock.Location = New System.Drawing.Point(205, 46)
        Me.btnChooesLock.Name = "btnChooesLock"
        Me.btnChooesLock.Size = New System.Drawing.Size(23, 22)
        Me.btnChooesLock.TabIndex = 41
        Me.btnChooesLock.Text = "+"
        Me.btnChooesLock.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ลบรายการ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(306, 97)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 38)
        Me.Cancel.TabIndex = 9
        Me.Cancel.Text = "ยกเลิก"
        Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(7, 97)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 8
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'frmSpaceUtilization_By_LocationRack2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 151)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.cbLock)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpaceUtilization_By_LocationRack2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กราฟการใช้งานพื้นที่ตามตำแหน่งจัดเก็บ"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkStore As System.Windows.Forms.CheckBox
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents chbLock As System.Windows.Forms.CheckBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents cbLock As System.Windows.Forms.ComboBox
    Friend WithEvents txtLock As System.Windows.Forms.TextBox
    Friend WithEvents btnChooesLock As System.Windows.Forms.Button

End Class
