<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SO_WithdrawActive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SO_WithdrawActive))
        Me.dgWithdraw = New System.Windows.Forms.DataGridView
        Me.col_withdraw_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_withdraw_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_withdraw_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_status_Des = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_user = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_QTY_SO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_QTY_IN_Withdraw = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txt_SO_No = New System.Windows.Forms.TextBox
        Me.lblSO_No = New System.Windows.Forms.Label
        Me.lblSO_date = New System.Windows.Forms.Label
        Me.txtSO_Date = New System.Windows.Forms.TextBox
        Me.lblRoute = New System.Windows.Forms.Label
        Me.txtRoute = New System.Windows.Forms.TextBox
        Me.lblSubRoute = New System.Windows.Forms.Label
        Me.txtSubRoute = New System.Windows.Forms.TextBox
        Me.lblCusShip = New System.Windows.Forms.Label
        Me.txtCusShip = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExit = New System.Windows.Forms.Button
        CType(Me.dgWithdraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgWithdraw
        '
        Me.dgWithdraw.AllowUserToAddRows = False
        Me.dgWithdraw.BackgroundColor = System.Drawing.Color.White
        Me.dgWithdraw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgWithdraw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_withdraw_index, Me.col_withdraw_no, Me.col_withdraw_date, Me.col_status, Me.col_status_Des, Me.col_user, Me.col_QTY_SO, Me.col_QTY_IN_Withdraw})
        Me.dgWithdraw.Location = New System.Drawing.Point(12, 113)
        Me.dgWithdraw.Name = "dgWithdraw"
        Me.dgWithdraw.ReadOnly = True
        Me.dgWithdraw.RowHeadersVisible = False
        Me.dgWithdraw.Size = New System.Drawing.Size(626, 238)
        Me.dgWithdraw.TabIndex = 1
        '
        'col_withdraw_index
        '
        Me.col_withdraw_index.DataPropertyName = "withdraw_index"
        Me.col_withdraw_index.HeaderText = "withdraw_index"
        Me.col_withdraw_index.Name = "col_withdraw_index"
        Me.col_withdraw_index.ReadOnly = True
        Me.col_withdraw_index.Visible = False
        '
        'col_withdraw_no
        '
        Me.col_withdraw_no.DataPropertyName = "withdraw_no"
        Me.col_withdraw_no.HeaderText = "เลขที่ใบเบิก"
        Me.col_withdraw_no.Name = "col_withdraw_no"
        Me.col_withdraw_no.ReadOnly = True
        '
        'col_withdraw_date
        '
        Me.col_withdraw_date.DataPropertyName = "withdraw_date"
        Me.col_withdraw_date.HeaderText = "วันที่ใบเบิก"
        Me.col_withdraw_date.Name = "col_withdraw_date"
        Me.col_withdraw_date.ReadOnly = True
        '
        'col_status
        '
        Me.col_status.DataPropertyName = "status"
        Me.col_status.HeaderText = "status"
        Me.col_status.Name = "col_status"
        Me.col_status.ReadOnly = True
        Me.col_status.Visible = False
        '
        'col_status_Des
        '
        Me.col_status_Des.DataPropertyName = "status_Des"
        Me.col_status_Des.HeaderText = "สถานะ"
        Me.col_status_Des.Name = "col_status_Des"
        Me.col_status_Des.ReadOnly = True
        '
        'col_user
        '
        Me.col_user.DataPropertyName = "userFullName"
        Me.col_user.HeaderText = "ผู้หยิบสินค้า"
        Me.col_user.Name = "col_user"
        Me.col_user.ReadOnly = True
        '
        'col_QTY_SO
        '
        Me.col_QTY_SO.DataPropertyName = "QTY_IN_SO"
        Me.col_QTY_SO.HeaderText = "จำนวนใบสั่งขาย"
        Me.col_QTY_SO.Name = "col_QTY_SO"
        Me.col_QTY_SO.ReadOnly = True
        Me.col_QTY_SO.Width = 120
        '
        'col_QTY_IN_Withdraw
        '
        Me.col_QTY_IN_Withdraw.DataPropertyName = "QTY_IN_Withdraw"
        Me.col_QTY_IN_Withdraw.HeaderText = "จำนวนทั้งหมด"
        Me.col_QTY_IN_Withdraw.Name = "col_QTY_IN_Withdraw"
        Me.col_QTY_IN_Withdraw.ReadOnly = True
        '
        'txt_SO_No
        '
        Me.txt_SO_No.BackColor = System.Drawing.Color.White
        Me.txt_SO_No.Location = New System.Drawing.Point(101, 16)
        Me.txt_SO_No.Name = "txt_SO_No"
        Me.txt_SO_No.ReadOnly = True
        Me.txt_SO_No.Size = New System.Drawing.Size(130, 20)
        Me.txt_SO_No.TabIndex = 19
        '
        'lblSO_No
        '
        Me.lblSO_No.AutoSize = True
        Me.lblSO_No.Location = New System.Drawing.Point(22, 19)
        Me.lblSO_No.Name = "lblSO_No"
        Me.lblSO_No.Size = New System.Drawing.Size(73, 13)
        Me.lblSO_No.TabIndex = 20
        Me.lblSO_No.Text = "เลขที่ใบสั่งขาย"
        '
        'lblSO_date
        '
        Me.lblSO_date.AutoSize = True
        Me.lblSO_date.Location = New System.Drawing.Point(295, 19)
        Me.lblSO_date.Name = "lblSO_date"
        Me.lblSO_date.Size = New System.Drawing.Size(70, 13)
        Me.lblSO_date.TabIndex = 22
        Me.lblSO_date.Text = "วันที่ใบสั่งขาย"
        '
        'txtSO_Date
        '
        Me.txtSO_Date.BackColor = System.Drawing.Color.White
        Me.txtSO_Date.Location = New System.Drawing.Point(374, 16)
        Me.txtSO_Date.Name = "txtSO_Date"
        Me.txtSO_Date.ReadOnly = True
        Me.txtSO_Date.Size = New System.Drawing.Size(195, 20)
        Me.txtSO_Date.TabIndex = 21
        '
        'lblRoute
        '
        Me.lblRoute.AutoSize = True
        Me.lblRoute.Location = New System.Drawing.Point(22, 45)
        Me.lblRoute.Name = "lblRoute"
        Me.lblRoute.Size = New System.Drawing.Size(36, 13)
        Me.lblRoute.TabIndex = 24
        Me.lblRoute.Text = "สายส่ง"
        '
        'txtRoute
        '
        Me.txtRoute.BackColor = System.Drawing.Color.White
        Me.txtRoute.Location = New System.Drawing.Point(101, 42)
        Me.txtRoute.Name = "txtRoute"
        Me.txtRoute.ReadOnly = True
        Me.txtRoute.Size = New System.Drawing.Size(130, 20)
        Me.txtRoute.TabIndex = 23
        '
        'lblSubRoute
        '
        Me.lblSubRoute.AutoSize = True
        Me.lblSubRoute.Location = New System.Drawing.Point(22, 71)
        Me.lblSubRoute.Name = "lblSubRoute"
        Me.lblSubRoute.Size = New System.Drawing.Size(56, 13)
        Me.lblSubRoute.TabIndex = 26
        Me.lblSubRoute.Text = "สายส่งย่อย"
        '
        'txtSubRoute
        '
        Me.txtSubRoute.BackColor = System.Drawing.Color.White
        Me.txtSubRoute.Location = New System.Drawing.Point(101, 68)
        Me.txtSubRoute.Name = "txtSubRoute"
        Me.txtSubRoute.ReadOnly = True
        Me.txtSubRoute.Size = New System.Drawing.Size(130, 20)
        Me.txtSubRoute.TabIndex = 25
        '
        'lblCusShip
        '
        Me.lblCusShip.AutoSize = True
        Me.lblCusShip.Location = New System.Drawing.Point(295, 45)
        Me.lblCusShip.Name = "lblCusShip"
        Me.lblCusShip.Size = New System.Drawing.Size(53, 13)
        Me.lblCusShip.TabIndex = 28
        Me.lblCusShip.Text = "ผู้รับสินค้า"
        '
        'txtCusShip
        '
        Me.txtCusShip.BackColor = System.Drawing.Color.White
        Me.txtCusShip.Location = New System.Drawing.Point(374, 42)
        Me.txtCusShip.Name = "txtCusShip"
        Me.txtCusShip.ReadOnly = True
        Me.txtCusShip.Size = New System.Drawing.Size(195, 20)
        Me.txtCusShip.TabIndex = 27
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(295, 74)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "สถานะ"
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.White
        Me.txtStatus.Location = New System.Drawing.Point(374, 71)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(195, 20)
        Me.txtStatus.TabIndex = 29
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "withdraw_index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "withdraw_index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "withdraw_no"
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบเบิก"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "status"
        Me.DataGridViewTextBoxColumn3.HeaderText = "status"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "status_Des"
        Me.DataGridViewTextBoxColumn4.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "status_Des"
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "userFullName"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้หยิบสินค้า"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(531, 357)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 31
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frm_SO_WithdrawActive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 406)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.lblCusShip)
        Me.Controls.Add(Me.txtCusShip)
        Me.Controls.Add(Me.lblSubRoute)
        Me.Controls.Add(Me.txtSubRoute)
        Me.Controls.Add(Me.lblRoute)
        Me.Controls.Add(Me.txtRoute)
        Me.Controls.Add(Me.lblSO_date)
        Me.Controls.Add(Me.txtSO_Date)
        Me.Controls.Add(Me.lblSO_No)
        Me.Controls.Add(Me.txt_SO_No)
        Me.Controls.Add(Me.dgWithdraw)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_SO_WithdrawActive"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_SO_WithdrawActive"
        CType(Me.dgWithdraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgWithdraw As System.Windows.Forms.DataGridView
    Friend WithEvents txt_SO_No As System.Windows.Forms.TextBox
    Friend WithEvents lblSO_No As System.Windows.Forms.Label
    Friend WithEvents lblSO_date As System.Windows.Forms.Label
    Friend WithEvents txtSO_Date As System.Windows.Forms.TextBox
    Friend WithEvents lblRoute As System.Windows.Forms.Label
    Friend WithEvents txtRoute As System.Windows.Forms.TextBox
    Friend WithEvents lblSubRoute As System.Windows.Forms.Label
    Friend WithEvents txtSubRoute As System.Windows.Forms.TextBox
    Friend WithEvents lblCusShip As System.Windows.Forms.Label
    Friend WithEvents txtCusShip As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_withdraw_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_withdraw_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_withdraw_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_status_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_user As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QTY_SO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QTY_IN_Withdraw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
