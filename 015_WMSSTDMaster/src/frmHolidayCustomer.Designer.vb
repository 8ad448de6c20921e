<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayCustomer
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
        Me.grdHoliday = New System.Windows.Forms.DataGridView
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Holiday_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkselect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Holiday_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Holiday_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdHoliday
        '
        Me.grdHoliday.AllowUserToAddRows = False
        Me.grdHoliday.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdHoliday.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdHoliday.BackgroundColor = System.Drawing.Color.White
        Me.grdHoliday.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHoliday.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Holiday_Index, Me.chkselect, Me.col_Description, Me.col_Holiday_date, Me.col_Holiday_ID})
        Me.grdHoliday.Location = New System.Drawing.Point(13, 35)
        Me.grdHoliday.Name = "grdHoliday"
        Me.grdHoliday.RowHeadersVisible = False
        Me.grdHoliday.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdHoliday.Size = New System.Drawing.Size(335, 271)
        Me.grdHoliday.TabIndex = 6
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(12, 12)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(83, 17)
        Me.chkAll.TabIndex = 7
        Me.chkAll.Text = "เลือกทั้งหมด"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(13, 312)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(241, 312)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Holiday_index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 25
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn2.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Holiday_date"
        Me.DataGridViewTextBoxColumn3.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Holiday_ID"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อย่อ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'col_Holiday_Index
        '
        Me.col_Holiday_Index.DataPropertyName = "Holiday_index"
        Me.col_Holiday_Index.HeaderText = "Index"
        Me.col_Holiday_Index.Name = "col_Holiday_Index"
        Me.col_Holiday_Index.Visible = False
        Me.col_Holiday_Index.Width = 25
        '
        'chkselect
        '
        Me.chkselect.DataPropertyName = "chkSelect"
        Me.chkselect.HeaderText = ""
        Me.chkselect.Name = "chkselect"
        Me.chkselect.Width = 25
        '
        'col_Description
        '
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.HeaderText = "รายละเอียด"
        Me.col_Description.Name = "col_Description"
        Me.col_Description.ReadOnly = True
        '
        'col_Holiday_date
        '
        Me.col_Holiday_date.DataPropertyName = "Holiday_date"
        Me.col_Holiday_date.HeaderText = "วันที่"
        Me.col_Holiday_date.Name = "col_Holiday_date"
        Me.col_Holiday_date.ReadOnly = True
        '
        'col_Holiday_ID
        '
        Me.col_Holiday_ID.DataPropertyName = "Holiday_ID"
        Me.col_Holiday_ID.HeaderText = "ชื่อย่อ"
        Me.col_Holiday_ID.Name = "col_Holiday_ID"
        Me.col_Holiday_ID.ReadOnly = True
        '
        'frmHolidayCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 358)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.grdHoliday)
        Me.Name = "frmHolidayCustomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmHolidayCustomer"
        CType(Me.grdHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdHoliday As System.Windows.Forms.DataGridView
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Holiday_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkselect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Holiday_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Holiday_ID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
