<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucWhRoomZone
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWharehouse = New System.Windows.Forms.Label
        Me.chkStore = New System.Windows.Forms.CheckBox
        Me.cbStore = New System.Windows.Forms.ComboBox
        Me.lblRoom = New System.Windows.Forms.Label
        Me.chkRoom = New System.Windows.Forms.CheckBox
        Me.cbRoom = New System.Windows.Forms.ComboBox
        Me.lblZone = New System.Windows.Forms.Label
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.cbZone = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblWharehouse
        '
        Me.lblWharehouse.AutoSize = True
        Me.lblWharehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblWharehouse.Location = New System.Drawing.Point(26, 7)
        Me.lblWharehouse.Name = "lblWharehouse"
        Me.lblWharehouse.Size = New System.Drawing.Size(28, 13)
        Me.lblWharehouse.TabIndex = 40
        Me.lblWharehouse.Text = "คลัง"
        '
        'chkStore
        '
        Me.chkStore.AutoSize = True
        Me.chkStore.Location = New System.Drawing.Point(5, 6)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(15, 14)
        Me.chkStore.TabIndex = 39
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'cbStore
        '
        Me.cbStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStore.Enabled = False
        Me.cbStore.FormattingEnabled = True
        Me.cbStore.Location = New System.Drawing.Point(152, 3)
        Me.cbStore.Name = "cbStore"
        Me.cbStore.Size = New System.Drawing.Size(135, 21)
        Me.cbStore.TabIndex = 38
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRoom.Location = New System.Drawing.Point(384, 7)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(28, 13)
        Me.lblRoom.TabIndex = 43
        Me.lblRoom.Text = "ห้อง"
        '
        'chkRoom
        '
        Me.chkRoom.AutoSize = True
        Me.chkRoom.Location = New System.Drawing.Point(366, 6)
        Me.chkRoom.Name = "chkRoom"
        Me.chkRoom.Size = New System.Drawing.Size(15, 14)
        Me.chkRoom.TabIndex = 42
        Me.chkRoom.UseVisualStyleBackColor = True
        '
        'cbRoom
        '
        Me.cbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRoom.Enabled = False
        Me.cbRoom.FormattingEnabled = True
        Me.cbRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbRoom.Location = New System.Drawing.Point(416, 3)
        Me.cbRoom.Name = "cbRoom"
        Me.cbRoom.Size = New System.Drawing.Size(135, 21)
        Me.cbRoom.TabIndex = 41
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblZone.Location = New System.Drawing.Point(26, 32)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(30, 13)
        Me.lblZone.TabIndex = 46
        Me.lblZone.Text = "โซน"
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(5, 31)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(15, 14)
        Me.chkZone.TabIndex = 45
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'cbZone
        '
        Me.cbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbZone.Enabled = False
        Me.cbZone.FormattingEnabled = True
        Me.cbZone.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cbZone.Location = New System.Drawing.Point(152, 27)
        Me.cbZone.Name = "cbZone"
        Me.cbZone.Size = New System.Drawing.Size(135, 21)
        Me.cbZone.TabIndex = 44
        '
        'ucWhRoomZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblZone)
        Me.Controls.Add(Me.chkZone)
        Me.Controls.Add(Me.cbZone)
        Me.Controls.Add(Me.lblRoom)
        Me.Controls.Add(Me.chkRoom)
        Me.Controls.Add(Me.cbRoom)
        Me.Controls.Add(Me.lblWharehouse)
        Me.Controls.Add(Me.chkStore)
        Me.Controls.Add(Me.cbStore)
        Me.Name = "ucWhRoomZone"
        Me.Size = New System.Drawing.Size(712, 52)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblWharehouse As System.Windows.Forms.Label
    Public WithEvents cbStore As System.Windows.Forms.ComboBox
    Public WithEvents lblRoom As System.Windows.Forms.Label
    Public WithEvents lblZone As System.Windows.Forms.Label
    Public WithEvents chkStore As System.Windows.Forms.CheckBox
    Public WithEvents chkRoom As System.Windows.Forms.CheckBox
    Public WithEvents cbRoom As System.Windows.Forms.ComboBox
    Public WithEvents chkZone As System.Windows.Forms.CheckBox
    Public WithEvents cbZone As System.Windows.Forms.ComboBox

End Class
