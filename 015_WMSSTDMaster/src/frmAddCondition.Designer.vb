<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCondition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddCondition))
        Me.txtConditionKeyExlife = New System.Windows.Forms.TextBox
        Me.cbConditionExlife = New System.Windows.Forms.ComboBox
        Me.gbProduct = New System.Windows.Forms.GroupBox
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.cbWareHouse = New System.Windows.Forms.ComboBox
        Me.cbItemStatus = New System.Windows.Forms.ComboBox
        Me.cbItemLife = New System.Windows.Forms.CheckBox
        Me.chbItemStatus = New System.Windows.Forms.CheckBox
        Me.chbWH = New System.Windows.Forms.CheckBox
        Me.chbLot = New System.Windows.Forms.CheckBox
        Me.cbExLife = New System.Windows.Forms.CheckBox
        Me.cbDatelife = New System.Windows.Forms.ComboBox
        Me.cbDateExlife = New System.Windows.Forms.ComboBox
        Me.txtLife = New System.Windows.Forms.TextBox
        Me.cbConditionlife = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.gbProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtConditionKeyExlife
        '
        Me.txtConditionKeyExlife.Location = New System.Drawing.Point(187, 28)
        Me.txtConditionKeyExlife.Name = "txtConditionKeyExlife"
        Me.txtConditionKeyExlife.Size = New System.Drawing.Size(95, 20)
        Me.txtConditionKeyExlife.TabIndex = 1
        '
        'cbConditionExlife
        '
        Me.cbConditionExlife.FormattingEnabled = True
        Me.cbConditionExlife.Items.AddRange(New Object() {">", "<"})
        Me.cbConditionExlife.Location = New System.Drawing.Point(120, 28)
        Me.cbConditionExlife.Name = "cbConditionExlife"
        Me.cbConditionExlife.Size = New System.Drawing.Size(61, 21)
        Me.cbConditionExlife.TabIndex = 2
        '
        'gbProduct
        '
        Me.gbProduct.Controls.Add(Me.txtLot)
        Me.gbProduct.Controls.Add(Me.cbRoom)
        Me.gbProduct.Controls.Add(Me.cbWareHouse)
        Me.gbProduct.Controls.Add(Me.cbItemStatus)
        Me.gbProduct.Controls.Add(Me.cbItemLife)
        Me.gbProduct.Controls.Add(Me.chbItemStatus)
        Me.gbProduct.Controls.Add(Me.chbWH)
        Me.gbProduct.Controls.Add(Me.chbLot)
        Me.gbProduct.Controls.Add(Me.cbExLife)
        Me.gbProduct.Controls.Add(Me.cbDatelife)
        Me.gbProduct.Controls.Add(Me.cbDateExlife)
        Me.gbProduct.Controls.Add(Me.txtLife)
        Me.gbProduct.Controls.Add(Me.cbConditionlife)
        Me.gbProduct.Controls.Add(Me.txtConditionKeyExlife)
        Me.gbProduct.Controls.Add(Me.cbConditionExlife)
        Me.gbProduct.Location = New System.Drawing.Point(12, 5)
        Me.gbProduct.Name = "gbProduct"
        Me.gbProduct.Size = New System.Drawing.Size(410, 226)
        Me.gbProduct.TabIndex = 3
        Me.gbProduct.TabStop = False
        Me.gbProduct.Text = "สินค้า"
        '
        'txtLot
        '
        Me.txtLot.Location = New System.Drawing.Point(120, 82)
        Me.txtLot.Name = "txtLot"
        Me.txtLot.Size = New System.Drawing.Size(162, 20)
        Me.txtLot.TabIndex = 12
        '
        'cbRoom
        '
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Location = New System.Drawing.Point(204, 108)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(78, 21)
        Me.cbRoom.TabIndex = 11
        '
        'cbWareHouse
        '
        Me.cbWareHouse.FormattingEnabled = True
        Me.cbWareHouse.Location = New System.Drawing.Point(120, 108)
        Me.cbWareHouse.Name = "cbWareHouse"
        Me.cbWareHouse.Size = New System.Drawing.Size(78, 21)
        Me.cbWareHouse.TabIndex = 11
        '
        'cbItemStatus
        '
        Me.cbItemStatus.FormattingEnabled = True
        Me.cbItemStatus.Location = New System.Drawing.Point(120, 135)
        Me.cbItemStatus.Name = "cbItemStatus"
        Me.cbItemStatus.Size = New System.Drawing.Size(162, 21)
        Me.cbItemStatus.TabIndex = 10
        '
        'cbItemLife
        '
        Me.cbItemLife.Location = New System.Drawing.Point(15, 49)
        Me.cbItemLife.Name = "cbItemLife"
        Me.cbItemLife.Size = New System.Drawing.Size(99, 34)
        Me.cbItemLife.TabIndex = 5
        Me.cbItemLife.Text = "อายุสินค้า       (นับจากวันผลิต)"
        Me.cbItemLife.UseVisualStyleBackColor = True
        '
        'chbItemStatus
        '
        Me.chbItemStatus.AutoSize = True
        Me.chbItemStatus.Location = New System.Drawing.Point(15, 135)
        Me.chbItemStatus.Name = "chbItemStatus"
        Me.chbItemStatus.Size = New System.Drawing.Size(92, 17)
        Me.chbItemStatus.TabIndex = 9
        Me.chbItemStatus.Text = " สถานะสินค้า :"
        Me.chbItemStatus.UseVisualStyleBackColor = True
        '
        'chbWH
        '
        Me.chbWH.AutoSize = True
        Me.chbWH.Location = New System.Drawing.Point(15, 110)
        Me.chbWH.Name = "chbWH"
        Me.chbWH.Size = New System.Drawing.Size(76, 17)
        Me.chbWH.TabIndex = 8
        Me.chbWH.Text = "คลังสินค้า :"
        Me.chbWH.UseVisualStyleBackColor = True
        '
        'chbLot
        '
        Me.chbLot.AutoSize = True
        Me.chbLot.Location = New System.Drawing.Point(15, 84)
        Me.chbLot.Name = "chbLot"
        Me.chbLot.Size = New System.Drawing.Size(70, 17)
        Me.chbLot.TabIndex = 7
        Me.chbLot.Text = "Lot ผลิต :"
        Me.chbLot.UseVisualStyleBackColor = True
        '
        'cbExLife
        '
        Me.cbExLife.AutoSize = True
        Me.cbExLife.Location = New System.Drawing.Point(15, 30)
        Me.cbExLife.Name = "cbExLife"
        Me.cbExLife.Size = New System.Drawing.Size(79, 17)
        Me.cbExLife.TabIndex = 4
        Me.cbExLife.Text = "วันหมดอายุ"
        Me.cbExLife.UseVisualStyleBackColor = True
        '
        'cbDatelife
        '
        Me.cbDatelife.FormattingEnabled = True
        Me.cbDatelife.Items.AddRange(New Object() {"เดือน", "วัน"})
        Me.cbDatelife.Location = New System.Drawing.Point(288, 56)
        Me.cbDatelife.Name = "cbDatelife"
        Me.cbDatelife.Size = New System.Drawing.Size(61, 21)
        Me.cbDatelife.TabIndex = 3
        '
        'cbDateExlife
        '
        Me.cbDateExlife.FormattingEnabled = True
        Me.cbDateExlife.Items.AddRange(New Object() {"เดือน", "วัน"})
        Me.cbDateExlife.Location = New System.Drawing.Point(288, 28)
        Me.cbDateExlife.Name = "cbDateExlife"
        Me.cbDateExlife.Size = New System.Drawing.Size(61, 21)
        Me.cbDateExlife.TabIndex = 3
        '
        'txtLife
        '
        Me.txtLife.Location = New System.Drawing.Point(187, 56)
        Me.txtLife.Name = "txtLife"
        Me.txtLife.Size = New System.Drawing.Size(95, 20)
        Me.txtLife.TabIndex = 1
        '
        'cbConditionlife
        '
        Me.cbConditionlife.FormattingEnabled = True
        Me.cbConditionlife.Items.AddRange(New Object() {">", "<"})
        Me.cbConditionlife.Location = New System.Drawing.Point(120, 55)
        Me.cbConditionlife.Name = "cbConditionlife"
        Me.cbConditionlife.Size = New System.Drawing.Size(61, 21)
        Me.cbConditionlife.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(290, 237)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(63, 23)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "ยืนยัน"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(359, 237)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "ยกเลิก"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmAddCondition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 269)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbProduct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCondition"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เงื่อนไขเพิ่มเติม"
        Me.gbProduct.ResumeLayout(False)
        Me.gbProduct.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtConditionKeyExlife As System.Windows.Forms.TextBox
    Friend WithEvents cbConditionExlife As System.Windows.Forms.ComboBox
    Friend WithEvents gbProduct As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbDateExlife As System.Windows.Forms.ComboBox
    Friend WithEvents cbItemLife As System.Windows.Forms.CheckBox
    Friend WithEvents cbExLife As System.Windows.Forms.CheckBox
    Friend WithEvents cbDatelife As System.Windows.Forms.ComboBox
    Friend WithEvents txtLife As System.Windows.Forms.TextBox
    Friend WithEvents cbConditionlife As System.Windows.Forms.ComboBox
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents cbWareHouse As System.Windows.Forms.ComboBox
    Friend WithEvents cbItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents chbItemStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chbWH As System.Windows.Forms.CheckBox
    Friend WithEvents chbLot As System.Windows.Forms.CheckBox
    Friend WithEvents cbRoom As System.Windows.Forms.ComboBox
End Class
