<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport_PO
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtDrPo = New System.Windows.Forms.TextBox
        Me.btnExport_PO = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnBrowse)
        Me.GroupBox1.Controls.Add(Me.txtDrPo)
        Me.GroupBox1.Controls.Add(Me.btnExport_PO)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 109)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "นำออกข้อมูล PO"
        '
        'btnBrowse
        '
        Me.btnBrowse.Image = My.Resources.Resources.ค้นหา
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBrowse.Location = New System.Drawing.Point(275, 19)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(116, 38)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "เลือกพื้นที่จัดเก็บ"
        Me.btnBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtDrPo
        '
        Me.txtDrPo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDrPo.Location = New System.Drawing.Point(10, 19)
        Me.txtDrPo.Name = "txtDrPo"
        Me.txtDrPo.ReadOnly = True
        Me.txtDrPo.Size = New System.Drawing.Size(259, 20)
        Me.txtDrPo.TabIndex = 3
        '
        'btnExport_PO
        '
        Me.btnExport_PO.Image = My.Resources.Resources.ส่งข้อมูล
        Me.btnExport_PO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport_PO.Location = New System.Drawing.Point(10, 54)
        Me.btnExport_PO.Name = "btnExport_PO"
        Me.btnExport_PO.Size = New System.Drawing.Size(107, 38)
        Me.btnExport_PO.TabIndex = 1
        Me.btnExport_PO.Text = "EXPORT PO"
        Me.btnExport_PO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport_PO.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(275, 63)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(116, 38)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "ออก    "
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmExport_PO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 136)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmExport_PO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmExport_PO"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtDrPo As System.Windows.Forms.TextBox
    Friend WithEvents btnExport_PO As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

End Class
