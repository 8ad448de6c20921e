<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChooesLock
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
        Me.dgvChooesLock = New System.Windows.Forms.DataGridView
        Me.col_Check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Lock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.chk_All = New System.Windows.Forms.CheckBox
        CType(Me.dgvChooesLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvChooesLock
        '
        Me.dgvChooesLock.AllowUserToAddRows = False
        Me.dgvChooesLock.AllowUserToDeleteRows = False
        Me.dgvChooesLock.AllowUserToResizeRows = False
        Me.dgvChooesLock.BackgroundColor = System.Drawing.Color.White
        Me.dgvChooesLock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChooesLock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Check, Me.col_Lock})
        Me.dgvChooesLock.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvChooesLock.Location = New System.Drawing.Point(6, 4)
        Me.dgvChooesLock.Name = "dgvChooesLock"
        Me.dgvChooesLock.RowHeadersVisible = False
        Me.dgvChooesLock.Size = New System.Drawing.Size(198, 211)
        Me.dgvChooesLock.TabIndex = 0
        '
        'col_Check
        '
        Me.col_Check.DataPropertyName = "Check"
        Me.col_Check.HeaderText = ""
        Me.col_Check.Name = "col_Check"
        Me.col_Check.Width = 25
        '
        'col_Lock
        '
        Me.col_Lock.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Lock.DataPropertyName = "lock"
        Me.col_Lock.HeaderText = "Lock"
        Me.col_Lock.Name = "col_Lock"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(6, 221)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "ตกลง"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(129, 221)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Location = New System.Drawing.Point(13, 9)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(15, 14)
        Me.chk_All.TabIndex = 3
        Me.chk_All.UseVisualStyleBackColor = True
        '
        'frmChooesLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(212, 250)
        Me.Controls.Add(Me.chk_All)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvChooesLock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChooesLock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ระบุ Lock"
        CType(Me.dgvChooesLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvChooesLock As System.Windows.Forms.DataGridView
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents col_Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Lock As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
