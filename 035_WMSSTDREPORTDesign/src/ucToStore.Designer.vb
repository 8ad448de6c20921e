<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucToStore
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblToStore = New System.Windows.Forms.Label
        Me.lblFromRoom = New System.Windows.Forms.Label
        Me.cboToRoom = New System.Windows.Forms.ComboBox
        Me.chkToStore = New System.Windows.Forms.CheckBox
        Me.cboToStore = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblToStore
        '
        Me.lblToStore.AutoSize = True
        Me.lblToStore.Location = New System.Drawing.Point(25, 5)
        Me.lblToStore.Name = "lblToStore"
        Me.lblToStore.Size = New System.Drawing.Size(67, 13)
        Me.lblToStore.TabIndex = 29
        Me.lblToStore.Text = "คลังปลายทาง"
        '
        'lblFromRoom
        '
        Me.lblFromRoom.AutoSize = True
        Me.lblFromRoom.Location = New System.Drawing.Point(337, 6)
        Me.lblFromRoom.Name = "lblFromRoom"
        Me.lblFromRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblFromRoom.TabIndex = 25
        Me.lblFromRoom.Text = "ห้อง"
        '
        'cboToRoom
        '
        Me.cboToRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToRoom.Enabled = False
        Me.cboToRoom.FormattingEnabled = True
        Me.cboToRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToRoom.Location = New System.Drawing.Point(370, 3)
        Me.cboToRoom.Name = "cboToRoom"
        Me.cboToRoom.Size = New System.Drawing.Size(135, 21)
        Me.cboToRoom.TabIndex = 26
        '
        'chkToStore
        '
        Me.chkToStore.AutoSize = True
        Me.chkToStore.Location = New System.Drawing.Point(3, 4)
        Me.chkToStore.Name = "chkToStore"
        Me.chkToStore.Size = New System.Drawing.Size(15, 14)
        Me.chkToStore.TabIndex = 23
        Me.chkToStore.UseVisualStyleBackColor = True
        '
        'cboToStore
        '
        Me.cboToStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToStore.Enabled = False
        Me.cboToStore.FormattingEnabled = True
        Me.cboToStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboToStore.Location = New System.Drawing.Point(152, 3)
        Me.cboToStore.Name = "cboToStore"
        Me.cboToStore.Size = New System.Drawing.Size(135, 21)
        Me.cboToStore.TabIndex = 24
        '
        'ucToStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblToStore)
        Me.Controls.Add(Me.lblFromRoom)
        Me.Controls.Add(Me.cboToRoom)
        Me.Controls.Add(Me.chkToStore)
        Me.Controls.Add(Me.cboToStore)
        Me.Name = "ucToStore"
        Me.Size = New System.Drawing.Size(712, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblToStore As System.Windows.Forms.Label
    Public WithEvents lblFromRoom As System.Windows.Forms.Label
    Public WithEvents cboToRoom As System.Windows.Forms.ComboBox
    Public WithEvents chkToStore As System.Windows.Forms.CheckBox
    Public WithEvents cboToStore As System.Windows.Forms.ComboBox

End Class
