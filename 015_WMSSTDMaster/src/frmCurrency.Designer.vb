<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCurrency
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
        Me.grbDepartment = New System.Windows.Forms.GroupBox()
        Me.txtSymbol_currency = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbdes = New System.Windows.Forms.ComboBox()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.dtEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.cbCurrency = New System.Windows.Forms.ComboBox()
        Me.chkBaseCurrency = New System.Windows.Forms.CheckBox()
        Me.txtExrate = New System.Windows.Forms.TextBox()
        Me.lblExRate = New System.Windows.Forms.Label()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.lblid = New System.Windows.Forms.Label()
        Me.lblDes = New System.Windows.Forms.Label()
        Me.txtDes = New System.Windows.Forms.TextBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.grbDepartment.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDepartment
        '
        Me.grbDepartment.Controls.Add(Me.txtSymbol_currency)
        Me.grbDepartment.Controls.Add(Me.Label1)
        Me.grbDepartment.Controls.Add(Me.lblEnd)
        Me.grbDepartment.Controls.Add(Me.lblStart)
        Me.grbDepartment.Controls.Add(Me.dtEnd)
        Me.grbDepartment.Controls.Add(Me.dtStart)
        Me.grbDepartment.Controls.Add(Me.txtDes)
        Me.grbDepartment.Controls.Add(Me.lblBase)
        Me.grbDepartment.Controls.Add(Me.cbCurrency)
        Me.grbDepartment.Controls.Add(Me.chkBaseCurrency)
        Me.grbDepartment.Controls.Add(Me.txtExrate)
        Me.grbDepartment.Controls.Add(Me.lblExRate)
        Me.grbDepartment.Controls.Add(Me.txtid)
        Me.grbDepartment.Controls.Add(Me.lblid)
        Me.grbDepartment.Controls.Add(Me.lblDes)
        Me.grbDepartment.Location = New System.Drawing.Point(12, 12)
        Me.grbDepartment.Name = "grbDepartment"
        Me.grbDepartment.Size = New System.Drawing.Size(414, 225)
        Me.grbDepartment.TabIndex = 0
        Me.grbDepartment.TabStop = False
        Me.grbDepartment.Text = "สกุลเงิน"
        '
        'txtSymbol_currency
        '
        Me.txtSymbol_currency.Location = New System.Drawing.Point(129, 192)
        Me.txtSymbol_currency.MaxLength = 3
        Me.txtSymbol_currency.Name = "txtSymbol_currency"
        Me.txtSymbol_currency.Size = New System.Drawing.Size(151, 20)
        Me.txtSymbol_currency.TabIndex = 21
        Me.txtSymbol_currency.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(26, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "สัญลักษณ์สกุลเงิน"
        '
        'cbdes
        '
        Me.cbdes.FormattingEnabled = True
        Me.cbdes.Location = New System.Drawing.Point(21, 318)
        Me.cbdes.Name = "cbdes"
        Me.cbdes.Size = New System.Drawing.Size(151, 21)
        Me.cbdes.TabIndex = 18
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEnd.Location = New System.Drawing.Point(54, 166)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(62, 13)
        Me.lblEnd.TabIndex = 16
        Me.lblEnd.Text = "วันที่สิ้นสุด"
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStart.Location = New System.Drawing.Point(54, 140)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(69, 13)
        Me.lblStart.TabIndex = 15
        Me.lblStart.Text = "วันที่เริ่มต้น"
        '
        'dtEnd
        '
        Me.dtEnd.Location = New System.Drawing.Point(129, 166)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(151, 20)
        Me.dtEnd.TabIndex = 6
        '
        'dtStart
        '
        Me.dtStart.Location = New System.Drawing.Point(129, 140)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(151, 20)
        Me.dtStart.TabIndex = 5
        '
        'lblBase
        '
        Me.lblBase.AutoSize = True
        Me.lblBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBase.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblBase.Location = New System.Drawing.Point(6, 38)
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Size = New System.Drawing.Size(117, 13)
        Me.lblBase.TabIndex = 12
        Me.lblBase.Text = "สกุลเงินเปรียบเทียบ"
        '
        'cbCurrency
        '
        Me.cbCurrency.FormattingEnabled = True
        Me.cbCurrency.Location = New System.Drawing.Point(129, 35)
        Me.cbCurrency.Name = "cbCurrency"
        Me.cbCurrency.Size = New System.Drawing.Size(151, 21)
        Me.cbCurrency.TabIndex = 1
        '
        'chkBaseCurrency
        '
        Me.chkBaseCurrency.AutoSize = True
        Me.chkBaseCurrency.Location = New System.Drawing.Point(307, 10)
        Me.chkBaseCurrency.Name = "chkBaseCurrency"
        Me.chkBaseCurrency.Size = New System.Drawing.Size(101, 17)
        Me.chkBaseCurrency.TabIndex = 0
        Me.chkBaseCurrency.Text = "Based Currency"
        Me.chkBaseCurrency.UseVisualStyleBackColor = True
        '
        'txtExrate
        '
        Me.txtExrate.Location = New System.Drawing.Point(129, 114)
        Me.txtExrate.MaxLength = 100
        Me.txtExrate.Name = "txtExrate"
        Me.txtExrate.Size = New System.Drawing.Size(151, 20)
        Me.txtExrate.TabIndex = 4
        Me.txtExrate.Text = "0.00"
        Me.txtExrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblExRate
        '
        Me.lblExRate.AutoSize = True
        Me.lblExRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExRate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblExRate.Location = New System.Drawing.Point(26, 117)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(97, 13)
        Me.lblExRate.TabIndex = 9
        Me.lblExRate.Text = "อัตราแลกเปลี่ยน"
        '
        'txtid
        '
        Me.txtid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtid.Location = New System.Drawing.Point(129, 62)
        Me.txtid.MaxLength = 50
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(151, 20)
        Me.txtid.TabIndex = 2
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblid.Location = New System.Drawing.Point(94, 62)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(29, 13)
        Me.lblid.TabIndex = 7
        Me.lblid.Text = "รหัส"
        '
        'lblDes
        '
        Me.lblDes.AutoSize = True
        Me.lblDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDes.Location = New System.Drawing.Point(73, 88)
        Me.lblDes.Name = "lblDes"
        Me.lblDes.Size = New System.Drawing.Size(50, 13)
        Me.lblDes.TabIndex = 6
        Me.lblDes.Text = "สกุลเงิน"
        '
        'txtDes
        '
        Me.txtDes.Location = New System.Drawing.Point(129, 85)
        Me.txtDes.MaxLength = 100
        Me.txtDes.Name = "txtDes"
        Me.txtDes.Size = New System.Drawing.Size(151, 20)
        Me.txtDes.TabIndex = 3
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(216, 268)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 33)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(110, 268)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 33)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "บันทึก"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(352, 330)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(75, 20)
        Me.TextBox1.TabIndex = 22
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(352, 304)
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(75, 20)
        Me.TextBox2.TabIndex = 23
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmCurrency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 306)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.grbDepartment)
        Me.Controls.Add(Me.cbdes)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCurrency"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สกุลเงิน"
        Me.grbDepartment.ResumeLayout(False)
        Me.grbDepartment.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbDepartment As System.Windows.Forms.GroupBox
    Friend WithEvents txtExrate As System.Windows.Forms.TextBox
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents lblDes As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkBaseCurrency As System.Windows.Forms.CheckBox
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents cbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents dtEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents txtSymbol_currency As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbdes As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
