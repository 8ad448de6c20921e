<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpaceUtilization_By_LocationRack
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
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.lblTo5 = New System.Windows.Forms.Label
        Me.lblrow = New System.Windows.Forms.Label
        Me.txtToRow = New System.Windows.Forms.TextBox
        Me.txtFromRow = New System.Windows.Forms.TextBox
        Me.chbLock = New System.Windows.Forms.CheckBox
        Me.cbLock = New System.Windows.Forms.ComboBox
        Me.chkLocationType = New System.Windows.Forms.CheckBox
        Me.chkStore = New System.Windows.Forms.CheckBox
        Me.cbStore = New System.Windows.Forms.ComboBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.lblRoom = New System.Windows.Forms.Label
        Me.Cancel = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.gbSelectLang = New System.Windows.Forms.GroupBox
        Me.rEng = New System.Windows.Forms.RadioButton
        Me.rthai = New System.Windows.Forms.RadioButton
        Me.gbCriteria.SuspendLayout()
        Me.gbSelectLang.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCriteria
        '
        Me.gbCriteria.Controls.Add(Me.cboItemStatus)
        Me.gbCriteria.Controls.Add(Me.lblTo5)
        Me.gbCriteria.Controls.Add(Me.lblrow)
        Me.gbCriteria.Controls.Add(Me.txtToRow)
        Me.gbCriteria.Controls.Add(Me.txtFromRow)
        Me.gbCriteria.Controls.Add(Me.chbLock)
        Me.gbCriteria.Controls.Add(Me.cbLock)
        Me.gbCriteria.Controls.Add(Me.chkLocationType)
        Me.gbCriteria.Controls.Add(Me.chkStore)
        Me.gbCriteria.Controls.Add(Me.cbStore)
        Me.gbCriteria.Controls.Add(Me.cbRoom)
        Me.gbCriteria.Controls.Add(Me.lblRoom)
        Me.gbCriteria.Location = New System.Drawing.Point(7, 7)
        Me.gbCriteria.Name = "gbCriteria"
        Me.gbCriteria.Size = New System.Drawing.Size(399, 101)
        Me.gbCriteria.TabIndex = 1
        Me.gbCriteria.TabStop = False
        Me.gbCriteria.Text = "เงื่อนไขกรองรายการ"
        '
        'cboItemStatus
        '
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboItemStatus.Location = New System.Drawing.Point(103, 43)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(293, 21)
        Me.cboItemStatus.TabIndex = 42
        '
        'lblTo5
        '
        Me.lblTo5.AutoSize = True
        Me.lblTo5.Location = New System.Drawing.Point(329, 73)
        Me.lblTo5.Name = "lblTo5"
        Me.lblTo5.Size = New System.Drawing.Size(10, 13)
        Me.lblTo5.TabIndex = 40
        Me.lblTo5.Text = "-"
        '
        'lblrow
        '
        Me.lblrow.AutoSize = True
        Me.lblrow.Location = New System.Drawing.Point(234, 71)
        Me.lblrow.Name = "lblrow"
        Me.lblrow.Size = New System.Drawing.Size(28, 13)
        Me.lblrow.TabIndex = 41
        Me.lblrow.Text = "แถว"
        '
        'txtToRow
        '
        Me.txtToRow.Location = New System.Drawing.Point(345, 68)
        Me.txtToRow.Name = "txtToRow"
        Me.txtToRow.Size = New System.Drawing.Size(47, 20)
        Me.txtToRow.TabIndex = 37
        '
        'txtFromRow
        '
        Me.txtFromRow.Location = New System.Drawing.Point(274, 68)
        Me.txtFromRow.Name = "txtFromRow"
        Me.txtFromRow.Size = New System.Drawing.Size(51, 20)
        Me.txtFromRow.TabIndex = 36
        '
        'chbLock
        '
        Me.chbLock.AutoSize = True
        Me.chbLock.Location = New System.Drawing.Point(7, 70)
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
        Me.cbLock.Location = New System.Drawing.Point(103, 67)
        Me.cbLock.Name = "cbLock"
        Me.cbLock.Size = New System.Drawing.Size(125, 21)
        Me.cbLock.TabIndex = 38
        '
        'chkLocationType
        '
        Me.chkLocationType.AutoSize = True
        Me.chkLocationType.Location = New System.Drawing.Point(7, 46)
        Me.chkLocationType.Name = "chkLocationType"
        Me.chkLocationType.Size = New System.Drawing.Size(86, 17)
        Me.chkLocationType.TabIndex = 35
        Me.chkLocationType.Text = "ประเภทพื้นที่"
        Me.chkLocationType.UseVisualStyleBackColor = True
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
        'Cancel
        '
        Me.Cancel.Image = My.Resources.Resources.ลบรายการ
        Me.Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel.Location = New System.Drawing.Point(299, 161)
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
        Me.OK.Location = New System.Drawing.Point(10, 161)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 38)
        Me.OK.TabIndex = 8
        Me.OK.Text = "แสดงผล"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'gbSelectLang
        '
        Me.gbSelectLang.Controls.Add(Me.rEng)
        Me.gbSelectLang.Controls.Add(Me.rthai)
        Me.gbSelectLang.Location = New System.Drawing.Point(7, 114)
        Me.gbSelectLang.Name = "gbSelectLang"
        Me.gbSelectLang.Size = New System.Drawing.Size(399, 41)
        Me.gbSelectLang.TabIndex = 10
        Me.gbSelectLang.TabStop = False
        Me.gbSelectLang.Text = "เลือกภาษา"
        '
        'rEng
        '
        Me.rEng.AutoSize = True
        Me.rEng.Location = New System.Drawing.Point(223, 14)
        Me.rEng.Name = "rEng"
        Me.rEng.Size = New System.Drawing.Size(83, 17)
        Me.rEng.TabIndex = 1
        Me.rEng.Text = "ภาษาอังกฤษ"
        Me.rEng.UseVisualStyleBackColor = True
        '
        'rthai
        '
        Me.rthai.AutoSize = True
        Me.rthai.Checked = True
        Me.rthai.Location = New System.Drawing.Point(110, 14)
        Me.rthai.Name = "rthai"
        Me.rthai.Size = New System.Drawing.Size(70, 17)
        Me.rthai.TabIndex = 0
        Me.rthai.TabStop = True
        Me.rthai.Text = "ภาษาไทย"
        Me.rthai.UseVisualStyleBackColor = True
        '
        'frmSpaceUtilization_By_LocationRack
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 213)
        Me.Controls.Add(Me.gbSelectLang)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.gbCriteria)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpaceUtilization_By_LocationRack"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กราฟการใช้งานพื้นที่ตามตำแหน่งจัดเก็บ"
        Me.gbCriteria.ResumeLayout(False)
        Me.gbCriteria.PerformLayout()
        Me.gbSelectLang.ResumeLayout(False)
        Me.gbSelectLang.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents chkStore As System.Windows.Forms.CheckBox
    Friend WithEvents cbStore As System.Windows.Forms.ComboBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents chkLocationType As System.Windows.Forms.CheckBox
    Friend WithEvents lblTo5 As System.Windows.Forms.Label
    Friend WithEvents txtToRow As System.Windows.Forms.TextBox
    Friend WithEvents txtFromRow As System.Windows.Forms.TextBox
    Friend WithEvents chbLock As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents gbSelectLang As System.Windows.Forms.GroupBox
    Friend WithEvents rEng As System.Windows.Forms.RadioButton
    Friend WithEvents rthai As System.Windows.Forms.RadioButton
    Friend WithEvents lblrow As System.Windows.Forms.Label
    Friend WithEvents cbLock As System.Windows.Forms.ComboBox
End Class
