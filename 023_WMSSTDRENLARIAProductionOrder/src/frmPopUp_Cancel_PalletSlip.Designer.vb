<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUp_Cancel_PalletSlip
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
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grbCancel_Resson = New System.Windows.Forms.GroupBox()
        Me.cboReason = New System.Windows.Forms.ComboBox()
        Me.grbCancel_Resson.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtRemark
        '
        Me.txtRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRemark.Location = New System.Drawing.Point(6, 55)
        Me.txtRemark.MaxLength = 255
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(327, 181)
        Me.txtRemark.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnOK.Image = My.Resources.Resources.Save
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(9, 256)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 37)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "บันทึก"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Image = My.Resources.Resources.ออกจากระบบ
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(248, 256)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 37)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "ออก"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grbCancel_Resson
        '
        Me.grbCancel_Resson.Controls.Add(Me.cboReason)
        Me.grbCancel_Resson.Controls.Add(Me.txtRemark)
        Me.grbCancel_Resson.Location = New System.Drawing.Point(9, 7)
        Me.grbCancel_Resson.Name = "grbCancel_Resson"
        Me.grbCancel_Resson.Size = New System.Drawing.Size(339, 243)
        Me.grbCancel_Resson.TabIndex = 0
        Me.grbCancel_Resson.TabStop = False
        Me.grbCancel_Resson.Text = "สาเหตุการยกเลิก"
        '
        'cboReason
        '
        Me.cboReason.FormattingEnabled = True
        Me.cboReason.Location = New System.Drawing.Point(6, 24)
        Me.cboReason.Name = "cboReason"
        Me.cboReason.Size = New System.Drawing.Size(166, 21)
        Me.cboReason.TabIndex = 1
        '
        'frmPopUp_Cancel_PalletSlip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 299)
        Me.Controls.Add(Me.grbCancel_Resson)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopUp_Cancel_PalletSlip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สาเหตุการยกเลิก"
        Me.grbCancel_Resson.ResumeLayout(False)
        Me.grbCancel_Resson.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grbCancel_Resson As System.Windows.Forms.GroupBox
    Friend WithEvents cboReason As System.Windows.Forms.ComboBox
End Class
