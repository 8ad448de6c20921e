<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTitle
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
        Me.gbItemDefinition = New System.Windows.Forms.GroupBox
        Me.lblID = New System.Windows.Forms.Label
        Me.lblDefinition = New System.Windows.Forms.Label
        Me.txtTitle_ID = New System.Windows.Forms.TextBox
        Me.txtTitle_Name = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.gbItemDefinition.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbItemDefinition
        '
        Me.gbItemDefinition.Controls.Add(Me.lblID)
        Me.gbItemDefinition.Controls.Add(Me.lblDefinition)
        Me.gbItemDefinition.Controls.Add(Me.txtTitle_ID)
        Me.gbItemDefinition.Controls.Add(Me.txtTitle_Name)
        Me.gbItemDefinition.Location = New System.Drawing.Point(12, 12)
        Me.gbItemDefinition.Name = "gbItemDefinition"
        Me.gbItemDefinition.Size = New System.Drawing.Size(375, 76)
        Me.gbItemDefinition.TabIndex = 0
        Me.gbItemDefinition.TabStop = False
        Me.gbItemDefinition.Text = "คำนำหน้า"
        '
        'lblID
        '
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblID.Location = New System.Drawing.Point(6, 19)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(95, 17)
        Me.lblID.TabIndex = 4
        Me.lblID.Text = "รหัส"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDefinition
        '
        Me.lblDefinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDefinition.Location = New System.Drawing.Point(6, 45)
        Me.lblDefinition.Name = "lblDefinition"
        Me.lblDefinition.Size = New System.Drawing.Size(95, 17)
        Me.lblDefinition.TabIndex = 3
        Me.lblDefinition.Text = "รายละเอียด"
        Me.lblDefinition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTitle_ID
        '
        Me.txtTitle_ID.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtTitle_ID.Location = New System.Drawing.Point(107, 16)
        Me.txtTitle_ID.MaxLength = 50
        Me.txtTitle_ID.Name = "txtTitle_ID"
        Me.txtTitle_ID.Size = New System.Drawing.Size(178, 20)
        Me.txtTitle_ID.TabIndex = 0
        '
        'txtTitle_Name
        '
        Me.txtTitle_Name.Location = New System.Drawing.Point(107, 42)
        Me.txtTitle_Name.MaxLength = 50
        Me.txtTitle_Name.Name = "txtTitle_Name"
        Me.txtTitle_Name.Size = New System.Drawing.Size(178, 20)
        Me.txtTitle_Name.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(225, 98)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(119, 98)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 143)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemDefinition)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTitle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "คำนำหน้า"
        Me.gbItemDefinition.ResumeLayout(False)
        Me.gbItemDefinition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbItemDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblDefinition As System.Windows.Forms.Label
    Friend WithEvents txtTitle_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
