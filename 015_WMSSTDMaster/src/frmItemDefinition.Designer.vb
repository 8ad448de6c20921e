<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemDefinition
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
        Me.gbItemDefinition = New System.Windows.Forms.GroupBox
        Me.txtID1 = New System.Windows.Forms.TextBox
        Me.cboProcess = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNameTh = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.lblDefinition = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbItemDefinition.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbItemDefinition
        '
        Me.gbItemDefinition.Controls.Add(Me.txtID1)
        Me.gbItemDefinition.Controls.Add(Me.cboProcess)
        Me.gbItemDefinition.Controls.Add(Me.Label3)
        Me.gbItemDefinition.Controls.Add(Me.Label1)
        Me.gbItemDefinition.Controls.Add(Me.txtNameTh)
        Me.gbItemDefinition.Controls.Add(Me.lblID)
        Me.gbItemDefinition.Controls.Add(Me.lblDefinition)
        Me.gbItemDefinition.Controls.Add(Me.txtName)
        Me.gbItemDefinition.Location = New System.Drawing.Point(12, 12)
        Me.gbItemDefinition.Name = "gbItemDefinition"
        Me.gbItemDefinition.Size = New System.Drawing.Size(493, 126)
        Me.gbItemDefinition.TabIndex = 0
        Me.gbItemDefinition.TabStop = False
        Me.gbItemDefinition.Text = "คำอธิบายต่อรายการ"
        '
        'txtID1
        '
        Me.txtID1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtID1.Location = New System.Drawing.Point(107, 18)
        Me.txtID1.MaxLength = 50
        Me.txtID1.Name = "txtID1"
        Me.txtID1.Size = New System.Drawing.Size(100, 20)
        Me.txtID1.TabIndex = 0
        '
        'cboProcess
        '
        Me.cboProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcess.FormattingEnabled = True
        Me.cboProcess.Location = New System.Drawing.Point(108, 94)
        Me.cboProcess.Name = "cboProcess"
        Me.cboProcess.Size = New System.Drawing.Size(143, 21)
        Me.cboProcess.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "ประเภทงาน"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ชื่อภาษาอังกฤษ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNameTh
        '
        Me.txtNameTh.Location = New System.Drawing.Point(108, 68)
        Me.txtNameTh.MaxLength = 100
        Me.txtNameTh.Name = "txtNameTh"
        Me.txtNameTh.Size = New System.Drawing.Size(355, 20)
        Me.txtNameTh.TabIndex = 2
        '
        'lblID
        '
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblID.Location = New System.Drawing.Point(6, 18)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(95, 17)
        Me.lblID.TabIndex = 4
        Me.lblID.Text = "รหัส"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDefinition
        '
        Me.lblDefinition.Location = New System.Drawing.Point(7, 71)
        Me.lblDefinition.Name = "lblDefinition"
        Me.lblDefinition.Size = New System.Drawing.Size(95, 17)
        Me.lblDefinition.TabIndex = 3
        Me.lblDefinition.Text = "ชื่อภาษาไทย"
        Me.lblDefinition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(107, 42)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(355, 20)
        Me.txtName.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(262, 144)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ยกเลิก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(156, 144)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'frmItemDefinition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 189)
        Me.Controls.Add(Me.gbItemDefinition)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItemDefinition"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คำอธิบายต่อรายการ"
        Me.gbItemDefinition.ResumeLayout(False)
        Me.gbItemDefinition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbItemDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblDefinition As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboProcess As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNameTh As System.Windows.Forms.TextBox
    Friend WithEvents txtID1 As System.Windows.Forms.TextBox
End Class
