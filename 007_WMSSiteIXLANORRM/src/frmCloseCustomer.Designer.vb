<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCloseCustomer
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
        Me.dgvCustomer = New System.Windows.Forms.DataGridView()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.col_Customer_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCustomer
        '
        Me.dgvCustomer.AllowUserToAddRows = False
        Me.dgvCustomer.AllowUserToDeleteRows = False
        Me.dgvCustomer.AllowUserToResizeColumns = False
        Me.dgvCustomer.AllowUserToResizeRows = False
        Me.dgvCustomer.BackgroundColor = System.Drawing.Color.White
        Me.dgvCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCustomer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Customer_Name, Me.col_Check, Me.col_Customer_Index})
        Me.dgvCustomer.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvCustomer.Location = New System.Drawing.Point(7, 7)
        Me.dgvCustomer.Name = "dgvCustomer"
        Me.dgvCustomer.RowHeadersVisible = False
        Me.dgvCustomer.Size = New System.Drawing.Size(260, 237)
        Me.dgvCustomer.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(164, 250)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 37)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "   ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(7, 250)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 37)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "   บันทึก"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'col_Customer_Name
        '
        Me.col_Customer_Name.DataPropertyName = "Customer_Name"
        Me.col_Customer_Name.HeaderText = "เจ้าของสินค้า"
        Me.col_Customer_Name.Name = "col_Customer_Name"
        Me.col_Customer_Name.ReadOnly = True
        Me.col_Customer_Name.Width = 160
        '
        'col_Check
        '
        Me.col_Check.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Check.DataPropertyName = "Status"
        Me.col_Check.HeaderText = "เปิดใช้งาน"
        Me.col_Check.Name = "col_Check"
        '
        'col_Customer_Index
        '
        Me.col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.col_Customer_Index.HeaderText = "Customer_Index"
        Me.col_Customer_Index.Name = "col_Customer_Index"
        Me.col_Customer_Index.Visible = False
        '
        'frmCloseCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(275, 293)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.dgvCustomer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCloseCustomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ปิดเจ้าของสินค้า"
        CType(Me.dgvCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
