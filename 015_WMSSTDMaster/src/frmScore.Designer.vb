<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScore))
        Me.dgvDL = New System.Windows.Forms.DataGridView
        Me.dgvRow = New System.Windows.Forms.DataGridView
        Me.Row = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboRScore = New System.Windows.Forms.ComboBox
        Me.cboLScore = New System.Windows.Forms.ComboBox
        Me.cboWHScore = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbLock = New System.Windows.Forms.Label
        Me.cboLock = New System.Windows.Forms.ComboBox
        Me.lbRoom = New System.Windows.Forms.Label
        Me.lbWarehouse = New System.Windows.Forms.Label
        Me.cboRoom = New System.Windows.Forms.ComboBox
        Me.cboWarehouse = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnCreateScore = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        CType(Me.dgvDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvDL
        '
        Me.dgvDL.AllowUserToAddRows = False
        Me.dgvDL.AllowUserToDeleteRows = False
        Me.dgvDL.AllowUserToResizeColumns = False
        Me.dgvDL.AllowUserToResizeRows = False
        Me.dgvDL.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvDL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDL.Location = New System.Drawing.Point(167, 17)
        Me.dgvDL.Name = "dgvDL"
        Me.dgvDL.RowHeadersVisible = False
        Me.dgvDL.Size = New System.Drawing.Size(609, 480)
        Me.dgvDL.TabIndex = 1
        '
        'dgvRow
        '
        Me.dgvRow.AllowUserToAddRows = False
        Me.dgvRow.AllowUserToDeleteRows = False
        Me.dgvRow.AllowUserToResizeColumns = False
        Me.dgvRow.AllowUserToResizeRows = False
        Me.dgvRow.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvRow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRow.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Row})
        Me.dgvRow.Location = New System.Drawing.Point(12, 17)
        Me.dgvRow.Name = "dgvRow"
        Me.dgvRow.ReadOnly = True
        Me.dgvRow.RowHeadersVisible = False
        Me.dgvRow.Size = New System.Drawing.Size(154, 480)
        Me.dgvRow.TabIndex = 0
        '
        'Row
        '
        Me.Row.HeaderText = "แถว"
        Me.Row.Name = "Row"
        Me.Row.ReadOnly = True
        '
        'cboRScore
        '
        Me.cboRScore.FormattingEnabled = True
        Me.cboRScore.Location = New System.Drawing.Point(117, 44)
        Me.cboRScore.Name = "cboRScore"
        Me.cboRScore.Size = New System.Drawing.Size(104, 21)
        Me.cboRScore.TabIndex = 1
        '
        'cboLScore
        '
        Me.cboLScore.FormattingEnabled = True
        Me.cboLScore.Location = New System.Drawing.Point(117, 72)
        Me.cboLScore.Name = "cboLScore"
        Me.cboLScore.Size = New System.Drawing.Size(104, 21)
        Me.cboLScore.TabIndex = 2
        '
        'cboWHScore
        '
        Me.cboWHScore.FormattingEnabled = True
        Me.cboWHScore.Location = New System.Drawing.Point(117, 17)
        Me.cboWHScore.Name = "cboWHScore"
        Me.cboWHScore.Size = New System.Drawing.Size(104, 21)
        Me.cboWHScore.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(35, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "คะแนนล็อค"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(36, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "คะแนนห้อง"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "คะแนนคลังสินค้า"
        '
        'lbLock
        '
        Me.lbLock.AutoSize = True
        Me.lbLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbLock.Location = New System.Drawing.Point(40, 80)
        Me.lbLock.Name = "lbLock"
        Me.lbLock.Size = New System.Drawing.Size(29, 13)
        Me.lbLock.TabIndex = 26
        Me.lbLock.Text = "ล็อค"
        '
        'cboLock
        '
        Me.cboLock.FormattingEnabled = True
        Me.cboLock.Location = New System.Drawing.Point(81, 77)
        Me.cboLock.Name = "cboLock"
        Me.cboLock.Size = New System.Drawing.Size(104, 21)
        Me.cboLock.TabIndex = 2
        '
        'lbRoom
        '
        Me.lbRoom.AutoSize = True
        Me.lbRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbRoom.Location = New System.Drawing.Point(41, 51)
        Me.lbRoom.Name = "lbRoom"
        Me.lbRoom.Size = New System.Drawing.Size(28, 13)
        Me.lbRoom.TabIndex = 24
        Me.lbRoom.Text = "ห้อง"
        '
        'lbWarehouse
        '
        Me.lbWarehouse.AutoSize = True
        Me.lbWarehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbWarehouse.Location = New System.Drawing.Point(11, 25)
        Me.lbWarehouse.Name = "lbWarehouse"
        Me.lbWarehouse.Size = New System.Drawing.Size(58, 13)
        Me.lbWarehouse.TabIndex = 23
        Me.lbWarehouse.Text = "คลังสินค้า"
        '
        'cboRoom
        '
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.Location = New System.Drawing.Point(81, 49)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.Size = New System.Drawing.Size(104, 21)
        Me.cboRoom.TabIndex = 1
        '
        'cboWarehouse
        '
        Me.cboWarehouse.FormattingEnabled = True
        Me.cboWarehouse.Location = New System.Drawing.Point(81, 22)
        Me.cboWarehouse.Name = "cboWarehouse"
        Me.cboWarehouse.Size = New System.Drawing.Size(104, 21)
        Me.cboWarehouse.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbLock)
        Me.GroupBox1.Controls.Add(Me.cboLock)
        Me.GroupBox1.Controls.Add(Me.lbRoom)
        Me.GroupBox1.Controls.Add(Me.lbWarehouse)
        Me.GroupBox1.Controls.Add(Me.cboRoom)
        Me.GroupBox1.Controls.Add(Me.cboWarehouse)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "เลือกตำแหน่ง"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboRScore)
        Me.GroupBox2.Controls.Add(Me.cboLScore)
        Me.GroupBox2.Controls.Add(Me.cboWHScore)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(339, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(331, 119)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กำหนดคะแนน"
        '
        'btnCreateScore
        '
        Me.btnCreateScore.Image = CType(resources.GetObject("btnCreateScore.Image"), System.Drawing.Image)
        Me.btnCreateScore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateScore.Location = New System.Drawing.Point(689, 85)
        Me.btnCreateScore.Name = "btnCreateScore"
        Me.btnCreateScore.Size = New System.Drawing.Size(100, 38)
        Me.btnCreateScore.TabIndex = 2
        Me.btnCreateScore.Text = "บันทึก"
        Me.btnCreateScore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreateScore.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgvRow)
        Me.GroupBox3.Controls.Add(Me.dgvDL)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 129)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(787, 507)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "กำหนดคะแนน"
        '
        'frmScore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 652)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnCreateScore)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "กำหนดคะแนน"
        CType(Me.dgvDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvDL As System.Windows.Forms.DataGridView
    Friend WithEvents dgvRow As System.Windows.Forms.DataGridView
    Friend WithEvents cboRScore As System.Windows.Forms.ComboBox
    Friend WithEvents cboLScore As System.Windows.Forms.ComboBox
    Friend WithEvents cboWHScore As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbLock As System.Windows.Forms.Label
    Friend WithEvents cboLock As System.Windows.Forms.ComboBox
    Friend WithEvents lbRoom As System.Windows.Forms.Label
    Friend WithEvents lbWarehouse As System.Windows.Forms.Label
    Friend WithEvents cboRoom As System.Windows.Forms.ComboBox
    Friend WithEvents cboWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCreateScore As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Row As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
