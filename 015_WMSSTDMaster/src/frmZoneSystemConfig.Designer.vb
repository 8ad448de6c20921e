<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZoneSystemConfig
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.grdCondition = New System.Windows.Forms.DataGridView
        Me.col_Select = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_ZoneSystem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbCondition = New System.Windows.Forms.GroupBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCondition.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(180, 216)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(91, 36)
        Me.btnExit.TabIndex = 26
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(84, 216)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 36)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnDown.Location = New System.Drawing.Point(284, 100)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(30, 32)
        Me.btnDown.TabIndex = 24
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnUp
        '
        Me.btnUp.Image = My.Resources.Resources.ส่งข้อมูล
        Me.btnUp.Location = New System.Drawing.Point(284, 48)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(30, 32)
        Me.btnUp.TabIndex = 23
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'grdCondition
        '
        Me.grdCondition.AllowUserToAddRows = False
        Me.grdCondition.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCondition.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdCondition.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCondition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Select, Me.col_ZoneSystem_Index, Me.col_Seq, Me.col_Description})
        Me.grdCondition.Location = New System.Drawing.Point(8, 16)
        Me.grdCondition.Name = "grdCondition"
        Me.grdCondition.RowHeadersVisible = False
        Me.grdCondition.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdCondition.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCondition.Size = New System.Drawing.Size(264, 164)
        Me.grdCondition.TabIndex = 22
        '
        'col_Select
        '
        Me.col_Select.DataPropertyName = "Status"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col_Select.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Select.FalseValue = "0"
        Me.col_Select.HeaderText = "ใช้งาน"
        Me.col_Select.Name = "col_Select"
        Me.col_Select.TrueValue = "1"
        Me.col_Select.Width = 50
        '
        'col_ZoneSystem_Index
        '
        Me.col_ZoneSystem_Index.DataPropertyName = "ZoneSystem_Index"
        Me.col_ZoneSystem_Index.HeaderText = "ConditionIndex"
        Me.col_ZoneSystem_Index.Name = "col_ZoneSystem_Index"
        Me.col_ZoneSystem_Index.Visible = False
        '
        'col_Seq
        '
        Me.col_Seq.DataPropertyName = "Seq"
        Me.col_Seq.HeaderText = "ลำดับ"
        Me.col_Seq.Name = "col_Seq"
        Me.col_Seq.Visible = False
        Me.col_Seq.Width = 50
        '
        'col_Description
        '
        Me.col_Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.HeaderText = "เงื่อนไขการจัดเก็บ"
        Me.col_Description.Name = "col_Description"
        '
        'grbCondition
        '
        Me.grbCondition.Controls.Add(Me.grdCondition)
        Me.grbCondition.Controls.Add(Me.btnDown)
        Me.grbCondition.Controls.Add(Me.btnUp)
        Me.grbCondition.Location = New System.Drawing.Point(12, 12)
        Me.grbCondition.Name = "grbCondition"
        Me.grbCondition.Size = New System.Drawing.Size(328, 192)
        Me.grbCondition.TabIndex = 27
        Me.grbCondition.TabStop = False
        Me.grbCondition.Text = "จัดเรียงเงื่อนไขการจัดเก็บ"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Condition_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ลำดับ"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ConditionSeq"
        Me.DataGridViewTextBoxColumn2.HeaderText = "เงื่อนไขการจัดเก็บ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Condition_name"
        Me.DataGridViewTextBoxColumn3.HeaderText = "เงื่อนไขการจัดเก็บ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'frmZoneSystemConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(357, 266)
        Me.Controls.Add(Me.grbCondition)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZoneSystemConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เงือนไขการจัดเก็บของระบบ"
        CType(Me.grdCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCondition.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents grdCondition As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Select As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_ZoneSystem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
