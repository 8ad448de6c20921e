<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnLocationReserve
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblTotalReserveLow = New System.Windows.Forms.Label
        Me.lblTotalReserveHi = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTotalPalletLow = New System.Windows.Forms.Label
        Me.lblTotalPalletHi = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtPalletLowUnReserve = New System.Windows.Forms.TextBox
        Me.txtPalletHiUnReserve = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "พาเลท 400"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "พาเลท 200"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "พาเลทหนัก"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "พาเลทเบา"
        '
        'lblTotalReserveLow
        '
        Me.lblTotalReserveLow.AutoSize = True
        Me.lblTotalReserveLow.Location = New System.Drawing.Point(93, 48)
        Me.lblTotalReserveLow.Name = "lblTotalReserveLow"
        Me.lblTotalReserveLow.Size = New System.Drawing.Size(37, 13)
        Me.lblTotalReserveLow.TabIndex = 2
        Me.lblTotalReserveLow.Text = "00000"
        '
        'lblTotalReserveHi
        '
        Me.lblTotalReserveHi.AutoSize = True
        Me.lblTotalReserveHi.Location = New System.Drawing.Point(93, 26)
        Me.lblTotalReserveHi.Name = "lblTotalReserveHi"
        Me.lblTotalReserveHi.Size = New System.Drawing.Size(37, 13)
        Me.lblTotalReserveHi.TabIndex = 2
        Me.lblTotalReserveHi.Text = "00000"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblTotalPalletLow)
        Me.GroupBox1.Controls.Add(Me.lblTotalPalletHi)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 201)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(143, 95)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "จำนวนพื้นที่ทั้งหมด"
        '
        'lblTotalPalletLow
        '
        Me.lblTotalPalletLow.AutoSize = True
        Me.lblTotalPalletLow.Location = New System.Drawing.Point(84, 56)
        Me.lblTotalPalletLow.Name = "lblTotalPalletLow"
        Me.lblTotalPalletLow.Size = New System.Drawing.Size(37, 13)
        Me.lblTotalPalletLow.TabIndex = 2
        Me.lblTotalPalletLow.Text = "00000"
        '
        'lblTotalPalletHi
        '
        Me.lblTotalPalletHi.AutoSize = True
        Me.lblTotalPalletHi.Location = New System.Drawing.Point(84, 34)
        Me.lblTotalPalletHi.Name = "lblTotalPalletHi"
        Me.lblTotalPalletHi.Size = New System.Drawing.Size(37, 13)
        Me.lblTotalPalletHi.TabIndex = 2
        Me.lblTotalPalletHi.Text = "00000"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblTotalReserveHi)
        Me.GroupBox2.Controls.Add(Me.lblTotalReserveLow)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 75)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "จำนวนที่จอง"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtPalletLowUnReserve)
        Me.GroupBox3.Controls.Add(Me.txtPalletHiUnReserve)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(170, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 75)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "จำนวนที่ต้องคืนค่าจอง"
        '
        'txtPalletLowUnReserve
        '
        Me.txtPalletLowUnReserve.Location = New System.Drawing.Point(89, 48)
        Me.txtPalletLowUnReserve.Name = "txtPalletLowUnReserve"
        Me.txtPalletLowUnReserve.Size = New System.Drawing.Size(91, 20)
        Me.txtPalletLowUnReserve.TabIndex = 2
        Me.txtPalletLowUnReserve.Text = "0"
        Me.txtPalletLowUnReserve.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPalletHiUnReserve
        '
        Me.txtPalletHiUnReserve.Location = New System.Drawing.Point(89, 23)
        Me.txtPalletHiUnReserve.Name = "txtPalletHiUnReserve"
        Me.txtPalletHiUnReserve.Size = New System.Drawing.Size(91, 20)
        Me.txtPalletHiUnReserve.TabIndex = 1
        Me.txtPalletHiUnReserve.Text = "0"
        Me.txtPalletHiUnReserve.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "พาเลท 200"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "พาเลท 400"
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_Site_IXLANOR_RM.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(215, 94)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(76, 38)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = Global.WMS_Site_IXLANOR_RM.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(297, 94)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(76, 38)
        Me.btnExit.TabIndex = 53
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnRefresh.Image = Global.WMS_Site_IXLANOR_RM.My.Resources.Resources.ล้างหน้าจอ
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(12, 94)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(82, 38)
        Me.btnRefresh.TabIndex = 54
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmUnLocationReserve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 137)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUnLocationReserve"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คืนค่าจอง"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotalReserveLow As System.Windows.Forms.Label
    Friend WithEvents lblTotalReserveHi As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalPalletLow As System.Windows.Forms.Label
    Friend WithEvents lblTotalPalletHi As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPalletLowUnReserve As System.Windows.Forms.TextBox
    Friend WithEvents txtPalletHiUnReserve As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
