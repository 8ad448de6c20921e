''' <summary>
''' The layout of frmWithdrawAssetItem: its designer pieces declare the controls and New() calls
''' InitializeComponent, which no piece holds. It places the controls that the form's code uses
''' (the image dialog, the item grid and its totals, Save and Exit).
''' </summary>
Partial Class frmWithdrawAssetItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.grdWithDrawItem = New System.Windows.Forms.GroupBox
        Me.grdWithdrawItemLocation = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbSumQty = New System.Windows.Forms.Label
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        CType(Me.grdWithdrawItemLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdWithDrawItem.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdWithdrawItemLocation
        '
        Me.grdWithdrawItemLocation.AllowUserToAddRows = False
        Me.grdWithdrawItemLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWithdrawItemLocation.Name = "grdWithdrawItemLocation"
        Me.grdWithdrawItemLocation.TabIndex = 0
        '
        'grdWithDrawItem
        '
        Me.grdWithDrawItem.Controls.Add(Me.grdWithdrawItemLocation)
        Me.grdWithDrawItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWithDrawItem.Name = "grdWithDrawItem"
        Me.grdWithDrawItem.TabIndex = 0
        Me.grdWithDrawItem.TabStop = False
        '
        'lbSumQty
        '
        Me.lbSumQty.AutoSize = True
        Me.lbSumQty.Location = New System.Drawing.Point(8, 14)
        Me.lbSumQty.Name = "lbSumQty"
        Me.lbSumQty.Text = "Qty"
        '
        'txtSumQty
        '
        Me.txtSumQty.Location = New System.Drawing.Point(60, 10)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(100, 20)
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(500, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 28)
        Me.btnSave.Text = "Save"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(600, 6)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 28)
        Me.btnExit.Text = "Exit"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbSumQty)
        Me.Panel1.Controls.Add(Me.txtSumQty)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 40)
        '
        'frmWithdrawAssetItem
        '
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.grdWithDrawItem)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmWithdrawAssetItem"
        CType(Me.grdWithdrawItemLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdWithDrawItem.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
