<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocationSplitCustomer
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grdSettingReservLocation = New System.Windows.Forms.DataGridView
        Me.Customer_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Setting = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblCountRows = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdSettingReservLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdSettingReservLocation)
        Me.SplitContainer1.Panel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.SplitContainer1.Panel1.Margin = New System.Windows.Forms.Padding(5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(492, 515)
        Me.SplitContainer1.SplitterDistance = 446
        Me.SplitContainer1.TabIndex = 6
        '
        'grdSettingReservLocation
        '
        Me.grdSettingReservLocation.AllowUserToAddRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightGray
        Me.grdSettingReservLocation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grdSettingReservLocation.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.grdSettingReservLocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSettingReservLocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdSettingReservLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdSettingReservLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Customer_Id, Me.Customer_Name, Me.Customer_Setting, Me.Customer_Index})
        Me.grdSettingReservLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSettingReservLocation.Location = New System.Drawing.Point(0, 0)
        Me.grdSettingReservLocation.Name = "grdSettingReservLocation"
        Me.grdSettingReservLocation.ReadOnly = True
        Me.grdSettingReservLocation.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.grdSettingReservLocation.RowHeadersVisible = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        Me.grdSettingReservLocation.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.grdSettingReservLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSettingReservLocation.Size = New System.Drawing.Size(492, 446)
        Me.grdSettingReservLocation.TabIndex = 1
        '
        'Customer_Id
        '
        Me.Customer_Id.HeaderText = "รหัสลูกค้า"
        Me.Customer_Id.Name = "Customer_Id"
        Me.Customer_Id.ReadOnly = True
        Me.Customer_Id.Width = 120
        '
        'Customer_Name
        '
        Me.Customer_Name.HeaderText = "ชื่อลูกค้า"
        Me.Customer_Name.Name = "Customer_Name"
        Me.Customer_Name.ReadOnly = True
        Me.Customer_Name.Width = 250
        '
        'Customer_Setting
        '
        Me.Customer_Setting.HeaderText = "การตั้งค่า"
        Me.Customer_Setting.Name = "Customer_Setting"
        Me.Customer_Setting.ReadOnly = True
        Me.Customer_Setting.Width = 130
        '
        'Customer_Index
        '
        Me.Customer_Index.HeaderText = "Customer_Index"
        Me.Customer_Index.Name = "Customer_Index"
        Me.Customer_Index.ReadOnly = True
        Me.Customer_Index.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSelect)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.lblCountRows)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 65)
        Me.Panel1.TabIndex = 6
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(0, 21)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(109, 40)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "เลือก"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(387, 21)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(105, 40)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblCountRows
        '
        Me.lblCountRows.AutoSize = True
        Me.lblCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lblCountRows.Location = New System.Drawing.Point(-1, 4)
        Me.lblCountRows.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCountRows.Name = "lblCountRows"
        Me.lblCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lblCountRows.TabIndex = 3
        Me.lblCountRows.Text = "ไม่พบรายการ"
        '
        'frmLocationSplitCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 525)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLocationSplitCustomer"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่าการจองตำแหน่งจัดเก็บแยกตามลูกค้า"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdSettingReservLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblCountRows As System.Windows.Forms.Label
    Friend WithEvents grdSettingReservLocation As System.Windows.Forms.DataGridView
    Friend WithEvents Customer_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Setting As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
