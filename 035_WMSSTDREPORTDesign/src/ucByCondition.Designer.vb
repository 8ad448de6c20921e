<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucByCondition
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
        Me.chkByCondition = New System.Windows.Forms.CheckBox
        Me.txtByCondition = New System.Windows.Forms.TextBox
        Me.cboByCondition = New System.Windows.Forms.ComboBox
        Me.lblbycondition = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkByCondition
        '
        Me.chkByCondition.AutoSize = True
        Me.chkByCondition.Location = New System.Drawing.Point(4, 6)
        Me.chkByCondition.Name = "chkByCondition"
        Me.chkByCondition.Size = New System.Drawing.Size(15, 14)
        Me.chkByCondition.TabIndex = 29
        Me.chkByCondition.UseVisualStyleBackColor = True
        '
        'txtByCondition
        '
        Me.txtByCondition.Enabled = False
        Me.txtByCondition.Location = New System.Drawing.Point(321, 3)
        Me.txtByCondition.Name = "txtByCondition"
        Me.txtByCondition.Size = New System.Drawing.Size(166, 20)
        Me.txtByCondition.TabIndex = 31
        '
        'cboByCondition
        '
        Me.cboByCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboByCondition.Enabled = False
        Me.cboByCondition.FormattingEnabled = True
        Me.cboByCondition.Items.AddRange(New Object() {"รหัส SKU", "ชื่อสินค้า (ไทย)", "ชื่อสินค้า (อังกฤษ)", "Lot / Batch", "เอกสารอ้างอิง 1", "เอกสารอ้างอิง 2"})
        Me.cboByCondition.Location = New System.Drawing.Point(152, 3)
        Me.cboByCondition.Name = "cboByCondition"
        Me.cboByCondition.Size = New System.Drawing.Size(152, 21)
        Me.cboByCondition.TabIndex = 30
        '
        'lblbycondition
        '
        Me.lblbycondition.AutoSize = True
        Me.lblbycondition.Location = New System.Drawing.Point(26, 6)
        Me.lblbycondition.Name = "lblbycondition"
        Me.lblbycondition.Size = New System.Drawing.Size(63, 13)
        Me.lblbycondition.TabIndex = 32
        Me.lblbycondition.Text = "เงื่อนไขอื่นๆ"
        '
        'ucByCondition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblbycondition)
        Me.Controls.Add(Me.chkByCondition)
        Me.Controls.Add(Me.txtByCondition)
        Me.Controls.Add(Me.cboByCondition)
        Me.Name = "ucByCondition"
        Me.Size = New System.Drawing.Size(712, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkByCondition As System.Windows.Forms.CheckBox
    Public WithEvents txtByCondition As System.Windows.Forms.TextBox
    Public WithEvents cboByCondition As System.Windows.Forms.ComboBox
    Public WithEvents lblbycondition As System.Windows.Forms.Label

End Class
