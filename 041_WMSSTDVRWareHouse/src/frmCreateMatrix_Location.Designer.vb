<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateMatrix_Location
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateMatrix_Location))
        Me.lblDepth = New System.Windows.Forms.Label
        Me.lblRow = New System.Windows.Forms.Label
        Me.txtRow = New System.Windows.Forms.TextBox
        Me.txtDepth = New System.Windows.Forms.TextBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.txtLevel = New System.Windows.Forms.TextBox
        Me.lblLock = New System.Windows.Forms.Label
        Me.txtLock = New System.Windows.Forms.TextBox
        Me.btn_select = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.cboZone = New System.Windows.Forms.ComboBox
        Me.cboLocationType = New System.Windows.Forms.ComboBox
        Me.lblZone = New System.Windows.Forms.Label
        Me.lblLocationType = New System.Windows.Forms.Label
        Me.grbWareHouse = New System.Windows.Forms.GroupBox
        Me.txtRoom = New System.Windows.Forms.TextBox
        Me.txtWareHouse = New System.Windows.Forms.TextBox
        Me.lblRoom = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grbProperty = New System.Windows.Forms.GroupBox
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtMax_Qty = New System.Windows.Forms.TextBox
        Me.txtMax_Volume = New System.Windows.Forms.TextBox
        Me.txtMax_Weight = New System.Windows.Forms.TextBox
        Me.lblMax_Weight = New System.Windows.Forms.Label
        Me.lblMax_Qty = New System.Windows.Forms.Label
        Me.lblMax_Volume = New System.Windows.Forms.Label
        Me.txtSplit = New System.Windows.Forms.TextBox
        Me.lblSplit = New System.Windows.Forms.Label
        Me.grbWareHouse.SuspendLayout()
        Me.grbProperty.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDepth
        '
        Me.lblDepth.AutoSize = True
        Me.lblDepth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDepth.Location = New System.Drawing.Point(17, 74)
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(41, 13)
        Me.lblDepth.TabIndex = 8
        Me.lblDepth.Text = "Depth"
        '
        'lblRow
        '
        Me.lblRow.AutoSize = True
        Me.lblRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRow.Location = New System.Drawing.Point(22, 48)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.Size = New System.Drawing.Size(32, 13)
        Me.lblRow.TabIndex = 7
        Me.lblRow.Text = "Row"
        '
        'txtRow
        '
        Me.txtRow.Location = New System.Drawing.Point(59, 45)
        Me.txtRow.Name = "txtRow"
        Me.txtRow.Size = New System.Drawing.Size(100, 20)
        Me.txtRow.TabIndex = 6
        Me.txtRow.Text = "1"
        '
        'txtDepth
        '
        Me.txtDepth.Location = New System.Drawing.Point(59, 71)
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.Size = New System.Drawing.Size(100, 20)
        Me.txtDepth.TabIndex = 5
        Me.txtDepth.Text = "1"
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLevel.Location = New System.Drawing.Point(18, 100)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(38, 13)
        Me.lblLevel.TabIndex = 10
        Me.lblLevel.Text = "Level"
        '
        'txtLevel
        '
        Me.txtLevel.Location = New System.Drawing.Point(59, 97)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(100, 20)
        Me.txtLevel.TabIndex = 9
        Me.txtLevel.Text = "1"
        '
        'lblLock
        '
        Me.lblLock.AutoSize = True
        Me.lblLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLock.Location = New System.Drawing.Point(23, 22)
        Me.lblLock.Name = "lblLock"
        Me.lblLock.Size = New System.Drawing.Size(35, 13)
        Me.lblLock.TabIndex = 12
        Me.lblLock.Text = "Lock"
        '
        'txtLock
        '
        Me.txtLock.Location = New System.Drawing.Point(59, 19)
        Me.txtLock.Name = "txtLock"
        Me.txtLock.Size = New System.Drawing.Size(100, 20)
        Me.txtLock.TabIndex = 11
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 245)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 13
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ1
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(357, 245)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 14
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'cboZone
        '
        Me.cboZone.FormattingEnabled = True
        Me.cboZone.Location = New System.Drawing.Point(292, 18)
        Me.cboZone.Name = "cboZone"
        Me.cboZone.Size = New System.Drawing.Size(129, 21)
        Me.cboZone.TabIndex = 15
        '
        'cboLocationType
        '
        Me.cboLocationType.FormattingEnabled = True
        Me.cboLocationType.Location = New System.Drawing.Point(292, 45)
        Me.cboLocationType.Name = "cboLocationType"
        Me.cboLocationType.Size = New System.Drawing.Size(129, 21)
        Me.cboLocationType.TabIndex = 16
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblZone.Location = New System.Drawing.Point(250, 21)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(36, 13)
        Me.lblZone.TabIndex = 17
        Me.lblZone.Text = "Zone"
        '
        'lblLocationType
        '
        Me.lblLocationType.AutoSize = True
        Me.lblLocationType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocationType.Location = New System.Drawing.Point(202, 47)
        Me.lblLocationType.Name = "lblLocationType"
        Me.lblLocationType.Size = New System.Drawing.Size(84, 13)
        Me.lblLocationType.TabIndex = 18
        Me.lblLocationType.Text = "LocationType"
        '
        'grbWareHouse
        '
        Me.grbWareHouse.Controls.Add(Me.txtRoom)
        Me.grbWareHouse.Controls.Add(Me.txtWareHouse)
        Me.grbWareHouse.Controls.Add(Me.lblRoom)
        Me.grbWareHouse.Controls.Add(Me.Label1)
        Me.grbWareHouse.Controls.Add(Me.lblLocationType)
        Me.grbWareHouse.Controls.Add(Me.lblZone)
        Me.grbWareHouse.Controls.Add(Me.cboLocationType)
        Me.grbWareHouse.Controls.Add(Me.cboZone)
        Me.grbWareHouse.Location = New System.Drawing.Point(12, 12)
        Me.grbWareHouse.Name = "grbWareHouse"
        Me.grbWareHouse.Size = New System.Drawing.Size(445, 80)
        Me.grbWareHouse.TabIndex = 19
        Me.grbWareHouse.TabStop = False
        Me.grbWareHouse.Text = "คลังสินค้า"
        '
        'txtRoom
        '
        Me.txtRoom.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRoom.Location = New System.Drawing.Point(87, 45)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = True
        Me.txtRoom.Size = New System.Drawing.Size(100, 20)
        Me.txtRoom.TabIndex = 21
        '
        'txtWareHouse
        '
        Me.txtWareHouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWareHouse.Location = New System.Drawing.Point(87, 19)
        Me.txtWareHouse.Name = "txtWareHouse"
        Me.txtWareHouse.ReadOnly = True
        Me.txtWareHouse.Size = New System.Drawing.Size(100, 20)
        Me.txtWareHouse.TabIndex = 20
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoom.Location = New System.Drawing.Point(45, 48)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(39, 13)
        Me.lblRoom.TabIndex = 20
        Me.lblRoom.Text = "Room"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "WareHouse"
        '
        'grbProperty
        '
        Me.grbProperty.Controls.Add(Me.txtSplit)
        Me.grbProperty.Controls.Add(Me.lblSplit)
        Me.grbProperty.Controls.Add(Me.txtLocation)
        Me.grbProperty.Controls.Add(Me.lblLocation)
        Me.grbProperty.Controls.Add(Me.txtMax_Qty)
        Me.grbProperty.Controls.Add(Me.txtMax_Volume)
        Me.grbProperty.Controls.Add(Me.txtMax_Weight)
        Me.grbProperty.Controls.Add(Me.lblMax_Weight)
        Me.grbProperty.Controls.Add(Me.lblMax_Qty)
        Me.grbProperty.Controls.Add(Me.lblMax_Volume)
        Me.grbProperty.Controls.Add(Me.txtLock)
        Me.grbProperty.Controls.Add(Me.txtDepth)
        Me.grbProperty.Controls.Add(Me.txtRow)
        Me.grbProperty.Controls.Add(Me.lblRow)
        Me.grbProperty.Controls.Add(Me.lblLock)
        Me.grbProperty.Controls.Add(Me.lblDepth)
        Me.grbProperty.Controls.Add(Me.txtLevel)
        Me.grbProperty.Controls.Add(Me.lblLevel)
        Me.grbProperty.Location = New System.Drawing.Point(12, 98)
        Me.grbProperty.Name = "grbProperty"
        Me.grbProperty.Size = New System.Drawing.Size(445, 141)
        Me.grbProperty.TabIndex = 20
        Me.grbProperty.TabStop = False
        Me.grbProperty.Text = "คุณสมบัติ"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(292, 97)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(100, 20)
        Me.txtLocation.TabIndex = 21
        Me.txtLocation.Visible = False
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(233, 100)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(53, 13)
        Me.lblLocation.TabIndex = 22
        Me.lblLocation.Text = "ตำแหน่ง"
        Me.lblLocation.Visible = False
        '
        'txtMax_Qty
        '
        Me.txtMax_Qty.Location = New System.Drawing.Point(292, 19)
        Me.txtMax_Qty.Name = "txtMax_Qty"
        Me.txtMax_Qty.Size = New System.Drawing.Size(100, 20)
        Me.txtMax_Qty.TabIndex = 19
        Me.txtMax_Qty.Text = "10000"
        '
        'txtMax_Volume
        '
        Me.txtMax_Volume.Location = New System.Drawing.Point(292, 71)
        Me.txtMax_Volume.Name = "txtMax_Volume"
        Me.txtMax_Volume.Size = New System.Drawing.Size(100, 20)
        Me.txtMax_Volume.TabIndex = 13
        Me.txtMax_Volume.Text = "100000"
        '
        'txtMax_Weight
        '
        Me.txtMax_Weight.Location = New System.Drawing.Point(292, 45)
        Me.txtMax_Weight.Name = "txtMax_Weight"
        Me.txtMax_Weight.Size = New System.Drawing.Size(100, 20)
        Me.txtMax_Weight.TabIndex = 14
        Me.txtMax_Weight.Text = "100000"
        '
        'lblMax_Weight
        '
        Me.lblMax_Weight.AutoSize = True
        Me.lblMax_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMax_Weight.Location = New System.Drawing.Point(209, 48)
        Me.lblMax_Weight.Name = "lblMax_Weight"
        Me.lblMax_Weight.Size = New System.Drawing.Size(77, 13)
        Me.lblMax_Weight.TabIndex = 15
        Me.lblMax_Weight.Text = "Max_Weight"
        '
        'lblMax_Qty
        '
        Me.lblMax_Qty.AutoSize = True
        Me.lblMax_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMax_Qty.Location = New System.Drawing.Point(230, 22)
        Me.lblMax_Qty.Name = "lblMax_Qty"
        Me.lblMax_Qty.Size = New System.Drawing.Size(56, 13)
        Me.lblMax_Qty.TabIndex = 20
        Me.lblMax_Qty.Text = "Max_Qty"
        '
        'lblMax_Volume
        '
        Me.lblMax_Volume.AutoSize = True
        Me.lblMax_Volume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblMax_Volume.Location = New System.Drawing.Point(208, 74)
        Me.lblMax_Volume.Name = "lblMax_Volume"
        Me.lblMax_Volume.Size = New System.Drawing.Size(78, 13)
        Me.lblMax_Volume.TabIndex = 16
        Me.lblMax_Volume.Text = "Max_Volume"
        '
        'txtSplit
        '
        Me.txtSplit.Location = New System.Drawing.Point(59, 121)
        Me.txtSplit.Name = "txtSplit"
        Me.txtSplit.Size = New System.Drawing.Size(100, 20)
        Me.txtSplit.TabIndex = 23
        Me.txtSplit.Visible = False
        '
        'lblSplit
        '
        Me.lblSplit.AutoSize = True
        Me.lblSplit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSplit.Location = New System.Drawing.Point(24, 125)
        Me.lblSplit.Name = "lblSplit"
        Me.lblSplit.Size = New System.Drawing.Size(32, 13)
        Me.lblSplit.TabIndex = 24
        Me.lblSplit.Text = "Split"
        Me.lblSplit.Visible = False
        '
        'frmCreateMatrix_Location
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 291)
        Me.Controls.Add(Me.grbProperty)
        Me.Controls.Add(Me.grbWareHouse)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreateMatrix_Location"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ขนาดพื้นที่จัดเก็บ"
        Me.grbWareHouse.ResumeLayout(False)
        Me.grbWareHouse.PerformLayout()
        Me.grbProperty.ResumeLayout(False)
        Me.grbProperty.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblDepth As System.Windows.Forms.Label
    Public WithEvents lblRow As System.Windows.Forms.Label
    Public WithEvents txtRow As System.Windows.Forms.TextBox
    Public WithEvents txtDepth As System.Windows.Forms.TextBox
    Public WithEvents lblLevel As System.Windows.Forms.Label
    Public WithEvents txtLevel As System.Windows.Forms.TextBox
    Public WithEvents lblLock As System.Windows.Forms.Label
    Public WithEvents txtLock As System.Windows.Forms.TextBox
    Public WithEvents btn_select As System.Windows.Forms.Button
    Public WithEvents btnExit As System.Windows.Forms.Button
    Public WithEvents cboZone As System.Windows.Forms.ComboBox
    Public WithEvents cboLocationType As System.Windows.Forms.ComboBox
    Public WithEvents lblZone As System.Windows.Forms.Label
    Public WithEvents lblLocationType As System.Windows.Forms.Label
    Public WithEvents grbWareHouse As System.Windows.Forms.GroupBox
    Public WithEvents txtRoom As System.Windows.Forms.TextBox
    Public WithEvents txtWareHouse As System.Windows.Forms.TextBox
    Public WithEvents lblRoom As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents grbProperty As System.Windows.Forms.GroupBox
    Public WithEvents txtMax_Qty As System.Windows.Forms.TextBox
    Public WithEvents txtMax_Volume As System.Windows.Forms.TextBox
    Public WithEvents txtMax_Weight As System.Windows.Forms.TextBox
    Public WithEvents lblMax_Weight As System.Windows.Forms.Label
    Public WithEvents lblMax_Qty As System.Windows.Forms.Label
    Public WithEvents lblMax_Volume As System.Windows.Forms.Label
    Public WithEvents txtLocation As System.Windows.Forms.TextBox
    Public WithEvents lblLocation As System.Windows.Forms.Label
    Public WithEvents txtSplit As System.Windows.Forms.TextBox
    Public WithEvents lblSplit As System.Windows.Forms.Label
End Class
