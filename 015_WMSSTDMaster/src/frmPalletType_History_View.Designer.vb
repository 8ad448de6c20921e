<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPalletType_History_View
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grdProductList = New System.Windows.Forms.DataGridView()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboPalletType = New System.Windows.Forms.ComboBox()
        Me.chkPalletType = New System.Windows.Forms.CheckBox()
        Me.cboPalletLocation1 = New System.Windows.Forms.ComboBox()
        Me.chkTransactionDate = New System.Windows.Forms.CheckBox()
        Me.chkPalletLocation1 = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdProductList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grdProductList)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 92)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(973, 528)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการ"
        '
        'grdProductList
        '
        Me.grdProductList.BackgroundColor = System.Drawing.Color.White
        Me.grdProductList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductList.Location = New System.Drawing.Point(8, 19)
        Me.grdProductList.Name = "grdProductList"
        Me.grdProductList.Size = New System.Drawing.Size(959, 503)
        Me.grdProductList.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(885, 642)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dtpToDate_M)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpDate)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.cboPalletType)
        Me.GroupBox1.Controls.Add(Me.chkPalletType)
        Me.GroupBox1.Controls.Add(Me.cboPalletLocation1)
        Me.GroupBox1.Controls.Add(Me.chkTransactionDate)
        Me.GroupBox1.Controls.Add(Me.chkPalletLocation1)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(972, 74)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'dtpToDate_M
        '
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate_M.Location = New System.Drawing.Point(192, 30)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(100, 20)
        Me.dtpToDate_M.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(166, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 156
        Me.Label5.Text = "ถึง"
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(60, 30)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.Image = Global.WMS_STD_Master.My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(810, 21)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboPalletType
        '
        Me.cboPalletType.FormattingEnabled = True
        Me.cboPalletType.Items.AddRange(New Object() {"Lot ผลิต", "ตำแหน่ง"})
        Me.cboPalletType.Location = New System.Drawing.Point(437, 29)
        Me.cboPalletType.Name = "cboPalletType"
        Me.cboPalletType.Size = New System.Drawing.Size(100, 21)
        Me.cboPalletType.TabIndex = 2
        '
        'chkPalletType
        '
        Me.chkPalletType.AutoSize = True
        Me.chkPalletType.Location = New System.Drawing.Point(337, 31)
        Me.chkPalletType.Name = "chkPalletType"
        Me.chkPalletType.Size = New System.Drawing.Size(94, 17)
        Me.chkPalletType.TabIndex = 136
        Me.chkPalletType.Text = "ประเภทพาเลท"
        Me.chkPalletType.UseVisualStyleBackColor = True
        '
        'cboPalletLocation1
        '
        Me.cboPalletLocation1.FormattingEnabled = True
        Me.cboPalletLocation1.Items.AddRange(New Object() {"Lot ผลิต", "ตำแหน่ง"})
        Me.cboPalletLocation1.Location = New System.Drawing.Point(656, 29)
        Me.cboPalletLocation1.Name = "cboPalletLocation1"
        Me.cboPalletLocation1.Size = New System.Drawing.Size(100, 21)
        Me.cboPalletLocation1.TabIndex = 3
        '
        'chkTransactionDate
        '
        Me.chkTransactionDate.AutoSize = True
        Me.chkTransactionDate.Location = New System.Drawing.Point(8, 31)
        Me.chkTransactionDate.Name = "chkTransactionDate"
        Me.chkTransactionDate.Size = New System.Drawing.Size(47, 17)
        Me.chkTransactionDate.TabIndex = 133
        Me.chkTransactionDate.Text = "วันที่"
        Me.chkTransactionDate.UseVisualStyleBackColor = True
        '
        'chkPalletLocation1
        '
        Me.chkPalletLocation1.AutoSize = True
        Me.chkPalletLocation1.Location = New System.Drawing.Point(591, 31)
        Me.chkPalletLocation1.Name = "chkPalletLocation1"
        Me.chkPalletLocation1.Size = New System.Drawing.Size(59, 17)
        Me.chkPalletLocation1.TabIndex = 1
        Me.chkPalletLocation1.Text = "สถานที่"
        Me.chkPalletLocation1.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_STD_Master.My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(28, 642)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "โอนพาเลท  "
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmPalletType_History_View
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 695)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPalletType_History_View"
        Me.ShowInTaskbar = False
        Me.Text = "การเคลื่อนไหวของพาเลท"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grdProductList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdProductList As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboPalletType As System.Windows.Forms.ComboBox
    Friend WithEvents chkPalletType As System.Windows.Forms.CheckBox
    Friend WithEvents cboPalletLocation1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkTransactionDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPalletLocation1 As System.Windows.Forms.CheckBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
