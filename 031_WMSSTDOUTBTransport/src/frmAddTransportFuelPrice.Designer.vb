<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTransportFuelPrice
    Inherits System.Windows.Forms.Form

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
        Me.txtPriceStart = New System.Windows.Forms.TextBox()
        Me.lblPriceStart = New System.Windows.Forms.Label()
        Me.lblPriceEnd = New System.Windows.Forms.Label()
        Me.txtPriceEnd = New System.Windows.Forms.TextBox()
        Me.lblBathStart = New System.Windows.Forms.Label()
        Me.lblBathEnd = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtPriceStart
        '
        Me.txtPriceStart.Location = New System.Drawing.Point(122, 20)
        Me.txtPriceStart.Name = "txtPriceStart"
        Me.txtPriceStart.Size = New System.Drawing.Size(120, 20)
        Me.txtPriceStart.TabIndex = 1
        Me.txtPriceStart.Text = "0"
        Me.txtPriceStart.UseWaitCursor = True
        '
        'lblPriceStart
        '
        Me.lblPriceStart.AutoSize = True
        Me.lblPriceStart.Location = New System.Drawing.Point(12, 23)
        Me.lblPriceStart.Name = "lblPriceStart"
        Me.lblPriceStart.Size = New System.Drawing.Size(104, 13)
        Me.lblPriceStart.TabIndex = 2
        Me.lblPriceStart.Text = "อัตราค่าน้ำมันเริ่มต้น"
        Me.lblPriceStart.UseWaitCursor = True
        '
        'lblPriceEnd
        '
        Me.lblPriceEnd.AutoSize = True
        Me.lblPriceEnd.Location = New System.Drawing.Point(12, 55)
        Me.lblPriceEnd.Name = "lblPriceEnd"
        Me.lblPriceEnd.Size = New System.Drawing.Size(98, 13)
        Me.lblPriceEnd.TabIndex = 2
        Me.lblPriceEnd.Text = "อัตราค่าน้ำมันสิ้นสุด"
        Me.lblPriceEnd.UseWaitCursor = True
        '
        'txtPriceEnd
        '
        Me.txtPriceEnd.Location = New System.Drawing.Point(122, 52)
        Me.txtPriceEnd.Name = "txtPriceEnd"
        Me.txtPriceEnd.Size = New System.Drawing.Size(120, 20)
        Me.txtPriceEnd.TabIndex = 1
        Me.txtPriceEnd.Text = "0"
        Me.txtPriceEnd.UseWaitCursor = True
        '
        'lblBathStart
        '
        Me.lblBathStart.AutoSize = True
        Me.lblBathStart.Location = New System.Drawing.Point(248, 23)
        Me.lblBathStart.Name = "lblBathStart"
        Me.lblBathStart.Size = New System.Drawing.Size(26, 13)
        Me.lblBathStart.TabIndex = 2
        Me.lblBathStart.Text = "บาท"
        Me.lblBathStart.UseWaitCursor = True
        '
        'lblBathEnd
        '
        Me.lblBathEnd.AutoSize = True
        Me.lblBathEnd.Location = New System.Drawing.Point(248, 55)
        Me.lblBathEnd.Name = "lblBathEnd"
        Me.lblBathEnd.Size = New System.Drawing.Size(26, 13)
        Me.lblBathEnd.TabIndex = 2
        Me.lblBathEnd.Text = "บาท"
        Me.lblBathEnd.UseWaitCursor = True
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(160, 83)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(114, 36)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "ออกจากหน้าจอ"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.UseWaitCursor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 83)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(94, 36)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.UseWaitCursor = True
        '
        'frmAddTransportFuelPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(293, 137)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblPriceEnd)
        Me.Controls.Add(Me.lblBathEnd)
        Me.Controls.Add(Me.lblBathStart)
        Me.Controls.Add(Me.lblPriceStart)
        Me.Controls.Add(Me.txtPriceEnd)
        Me.Controls.Add(Me.txtPriceStart)
        Me.Name = "frmAddTransportFuelPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ระบุช่วงอัตราน้ำมัน"
        Me.UseWaitCursor = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPriceStart As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceStart As System.Windows.Forms.Label
    Friend WithEvents lblPriceEnd As System.Windows.Forms.Label
    Friend WithEvents txtPriceEnd As System.Windows.Forms.TextBox
    Friend WithEvents lblBathStart As System.Windows.Forms.Label
    Friend WithEvents lblBathEnd As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
