<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportInvoice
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
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.txtInvoice_No = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.rdbInvoice = New System.Windows.Forms.RadioButton()
        Me.rdbDelivery = New System.Windows.Forms.RadioButton()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtSQL = New System.Windows.Forms.TextBox()
        Me.btnSQL = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmdExport_NoLocation = New System.Windows.Forms.Button()
        Me.gb1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.txtInvoice_No)
        Me.gb1.Controls.Add(Me.Label1)
        Me.gb1.Controls.Add(Me.dtpEnd)
        Me.gb1.Controls.Add(Me.dtpStart)
        Me.gb1.Controls.Add(Me.rdbInvoice)
        Me.gb1.Controls.Add(Me.rdbDelivery)
        Me.gb1.Location = New System.Drawing.Point(6, 12)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(425, 99)
        Me.gb1.TabIndex = 0
        Me.gb1.TabStop = False
        Me.gb1.Text = "ข้อกำหนด"
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.Location = New System.Drawing.Point(134, 57)
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.Size = New System.Drawing.Size(245, 20)
        Me.txtInvoice_No.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(247, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ถึง"
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "dd/MM/yyyy"
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(272, 23)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(107, 20)
        Me.dtpEnd.TabIndex = 3
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "dd/MM/yyyy"
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(134, 23)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(107, 20)
        Me.dtpStart.TabIndex = 2
        '
        'rdbInvoice
        '
        Me.rdbInvoice.AutoSize = True
        Me.rdbInvoice.Location = New System.Drawing.Point(37, 58)
        Me.rdbInvoice.Name = "rdbInvoice"
        Me.rdbInvoice.Size = New System.Drawing.Size(87, 17)
        Me.rdbInvoice.TabIndex = 1
        Me.rdbInvoice.Text = "เลขที่ Invoice"
        Me.rdbInvoice.UseVisualStyleBackColor = True
        '
        'rdbDelivery
        '
        Me.rdbDelivery.AutoSize = True
        Me.rdbDelivery.Checked = True
        Me.rdbDelivery.Location = New System.Drawing.Point(37, 23)
        Me.rdbDelivery.Name = "rdbDelivery"
        Me.rdbDelivery.Size = New System.Drawing.Size(91, 17)
        Me.rdbDelivery.TabIndex = 0
        Me.rdbDelivery.TabStop = True
        Me.rdbDelivery.Text = "วันที่กำหนดส่ง"
        Me.rdbDelivery.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(6, 117)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(97, 37)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "     ดึงข้อมูล"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(334, 117)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(97, 37)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "     ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtSQL
        '
        Me.txtSQL.Location = New System.Drawing.Point(8, 167)
        Me.txtSQL.Multiline = True
        Me.txtSQL.Name = "txtSQL"
        Me.txtSQL.Size = New System.Drawing.Size(419, 84)
        Me.txtSQL.TabIndex = 3
        '
        'btnSQL
        '
        Me.btnSQL.Location = New System.Drawing.Point(6, 257)
        Me.btnSQL.Name = "btnSQL"
        Me.btnSQL.Size = New System.Drawing.Size(75, 34)
        Me.btnSQL.TabIndex = 4
        Me.btnSQL.Text = "btnSQL"
        Me.btnSQL.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(7, 297)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(418, 150)
        Me.DataGridView1.TabIndex = 5
        '
        'cmdExport_NoLocation
        '
        Me.cmdExport_NoLocation.Location = New System.Drawing.Point(87, 257)
        Me.cmdExport_NoLocation.Name = "cmdExport_NoLocation"
        Me.cmdExport_NoLocation.Size = New System.Drawing.Size(75, 34)
        Me.cmdExport_NoLocation.TabIndex = 6
        Me.cmdExport_NoLocation.Text = "Export"
        Me.cmdExport_NoLocation.UseVisualStyleBackColor = True
        '
        'frmImportInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 465)
        Me.Controls.Add(Me.cmdExport_NoLocation)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnSQL)
        Me.Controls.Add(Me.txtSQL)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.gb1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportInvoice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "นำเข้า Invoice"
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtInvoice_No As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdbInvoice As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDelivery As System.Windows.Forms.RadioButton
    Friend WithEvents txtSQL As System.Windows.Forms.TextBox
    Friend WithEvents btnSQL As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdExport_NoLocation As System.Windows.Forms.Button
End Class
