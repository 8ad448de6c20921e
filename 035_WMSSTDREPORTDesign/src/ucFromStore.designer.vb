<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFromStore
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
        Me.lblFromRoom = New System.Windows.Forms.Label()
        Me.cboFromRoom = New System.Windows.Forms.ComboBox()
        Me.chkFromStore = New System.Windows.Forms.CheckBox()
        Me.cboFromStore = New System.Windows.Forms.ComboBox()
        Me.lblFromStore = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblFromRoom
        '
        Me.lblFromRoom.AutoSize = True
        Me.lblFromRoom.Location = New System.Drawing.Point(337, 6)
        Me.lblFromRoom.Name = "lblFromRoom"
        Me.lblFromRoom.Size = New System.Drawing.Size(25, 13)
        Me.lblFromRoom.TabIndex = 18
        Me.lblFromRoom.Text = "ห้อง"
        '
        'cboFromRoom
        '
        Me.cboFromRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromRoom.Enabled = False
        Me.cboFromRoom.FormattingEnabled = True
        Me.cboFromRoom.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromRoom.Location = New System.Drawing.Point(370, 2)
        Me.cboFromRoom.Name = "cboFromRoom"
        Me.cboFromRoom.Size = New System.Drawing.Size(135, 21)
        Me.cboFromRoom.TabIndex = 19
        '
        'chkFromStore
        '
        Me.chkFromStore.AutoSize = True
        Me.chkFromStore.Location = New System.Drawing.Point(3, 4)
        Me.chkFromStore.Name = "chkFromStore"
        Me.chkFromStore.Size = New System.Drawing.Size(15, 14)
        Me.chkFromStore.TabIndex = 16
        Me.chkFromStore.UseVisualStyleBackColor = True
        '
        'cboFromStore
        '
        Me.cboFromStore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromStore.Enabled = False
        Me.cboFromStore.FormattingEnabled = True
        Me.cboFromStore.Items.AddRange(New Object() {"รหัส SKU", "ชื่อรายการ", "Lot ผลิต"})
        Me.cboFromStore.Location = New System.Drawing.Point(152, 3)
        Me.cboFromStore.Name = "cboFromStore"
        Me.cboFromStore.Size = New System.Drawing.Size(135, 21)
        Me.cboFromStore.TabIndex = 17
        '
        'lblFromStore
        '
        Me.lblFromStore.AutoSize = True
        Me.lblFromStore.Location = New System.Drawing.Point(25, 5)
        Me.lblFromStore.Name = "lblFromStore"
        Me.lblFromStore.Size = New System.Drawing.Size(57, 13)
        Me.lblFromStore.TabIndex = 22
        Me.lblFromStore.Text = "คลังต้นทาง"
        '
        'ucFromStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblFromStore)
        Me.Controls.Add(Me.lblFromRoom)
        Me.Controls.Add(Me.cboFromRoom)
        Me.Controls.Add(Me.chkFromStore)
        Me.Controls.Add(Me.cboFromStore)
        Me.Name = "ucFromStore"
        Me.Size = New System.Drawing.Size(518, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblFromRoom As System.Windows.Forms.Label
    Public WithEvents cboFromRoom As System.Windows.Forms.ComboBox
    Public WithEvents chkFromStore As System.Windows.Forms.CheckBox
    Public WithEvents cboFromStore As System.Windows.Forms.ComboBox
    Public WithEvents lblFromStore As System.Windows.Forms.Label

End Class
