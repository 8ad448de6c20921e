<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReCalculate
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
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReCalculate))
        Me.lblto = New System.Windows.Forms.Label
        Me.grbTransactionDate = New System.Windows.Forms.GroupBox
        Me.ChkSetAuto = New System.Windows.Forms.CheckBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.dtpBeginDateRecal = New System.Windows.Forms.DateTimePicker
        Me.dtpEndRecal = New System.Windows.Forms.DateTimePicker
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.grbStatus = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.grdCustomer = New System.Windows.Forms.DataGridView
        Me.Col_Select = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_Done = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Co_customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ChkAutoProcess = New System.Windows.Forms.CheckBox
        Me.TimerProcess = New System.Windows.Forms.Timer(Me.components)
        Me.txtInterval = New System.Windows.Forms.TextBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.chkMonday = New System.Windows.Forms.CheckBox
        Me.chkTuesday = New System.Windows.Forms.CheckBox
        Me.chkWednesday = New System.Windows.Forms.CheckBox
        Me.chkThurseday = New System.Windows.Forms.CheckBox
        Me.chkFriday = New System.Windows.Forms.CheckBox
        Me.chkSaturday = New System.Windows.Forms.CheckBox
        Me.chkSunday = New System.Windows.Forms.CheckBox
        Me.grdSelectDay = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpEndRecalAuto = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTime = New System.Windows.Forms.DateTimePicker
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.grbTransactionDate.SuspendLayout()
        Me.grbStatus.SuspendLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdSelectDay.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblto
        '
        Me.lblto.AutoSize = True
        Me.lblto.Location = New System.Drawing.Point(183, 81)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(20, 13)
        Me.lblto.TabIndex = 4
        Me.lblto.Text = "To"
        '
        'grbTransactionDate
        '
        Me.grbTransactionDate.Controls.Add(Me.ChkSetAuto)
        Me.grbTransactionDate.Controls.Add(Me.txtCustomer_Id)
        Me.grbTransactionDate.Controls.Add(Me.chkCustomer)
        Me.grbTransactionDate.Controls.Add(Me.btnSeachCustomer)
        Me.grbTransactionDate.Controls.Add(Me.dtpBeginDateRecal)
        Me.grbTransactionDate.Controls.Add(Me.dtpEndRecal)
        Me.grbTransactionDate.Controls.Add(Me.lblto)
        Me.grbTransactionDate.Location = New System.Drawing.Point(8, 12)
        Me.grbTransactionDate.Name = "grbTransactionDate"
        Me.grbTransactionDate.Size = New System.Drawing.Size(365, 114)
        Me.grbTransactionDate.TabIndex = 0
        Me.grbTransactionDate.TabStop = False
        Me.grbTransactionDate.Text = "Daily Processing"
        '
        'ChkSetAuto
        '
        Me.ChkSetAuto.AutoSize = True
        Me.ChkSetAuto.Location = New System.Drawing.Point(240, 20)
        Me.ChkSetAuto.Name = "ChkSetAuto"
        Me.ChkSetAuto.Size = New System.Drawing.Size(106, 17)
        Me.ChkSetAuto.TabIndex = 6
        Me.ChkSetAuto.Text = "For Admin Config"
        Me.ChkSetAuto.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(25, 43)
        Me.txtCustomer_Id.MaxLength = 100
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(304, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'chkCustomer
        '
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(25, 20)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(70, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "Customer"
        Me.chkCustomer.UseVisualStyleBackColor = True
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Enabled = False
        Me.btnSeachCustomer.Location = New System.Drawing.Point(335, 43)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 22)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'dtpBeginDateRecal
        '
        Me.dtpBeginDateRecal.CustomFormat = "dd/MM/yyyy"
        Me.dtpBeginDateRecal.Enabled = False
        Me.dtpBeginDateRecal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBeginDateRecal.Location = New System.Drawing.Point(25, 75)
        Me.dtpBeginDateRecal.Name = "dtpBeginDateRecal"
        Me.dtpBeginDateRecal.Size = New System.Drawing.Size(151, 20)
        Me.dtpBeginDateRecal.TabIndex = 5
        '
        'dtpEndRecal
        '
        Me.dtpEndRecal.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndRecal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndRecal.Location = New System.Drawing.Point(207, 75)
        Me.dtpEndRecal.Name = "dtpEndRecal"
        Me.dtpEndRecal.Size = New System.Drawing.Size(151, 20)
        Me.dtpEndRecal.TabIndex = 5
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 40)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(353, 31)
        Me.ProgressBar1.TabIndex = 0
        '
        'grbStatus
        '
        Me.grbStatus.Controls.Add(Me.Label1)
        Me.grbStatus.Controls.Add(Me.ProgressBar1)
        Me.grbStatus.Location = New System.Drawing.Point(8, 133)
        Me.grbStatus.Name = "grbStatus"
        Me.grbStatus.Size = New System.Drawing.Size(365, 77)
        Me.grbStatus.TabIndex = 1
        Me.grbStatus.TabStop = False
        Me.grbStatus.Text = "Status"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Process Status..."
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(391, 12)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 16
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'grdCustomer
        '
        Me.grdCustomer.AllowUserToAddRows = False
        Me.grdCustomer.AllowUserToDeleteRows = False
        Me.grdCustomer.AllowUserToOrderColumns = True
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdCustomer.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1
        Me.grdCustomer.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Select, Me.Col_Done, Me.col_Customer_Index, Me.col_Customer_ID, Me.Co_customer})
        Me.grdCustomer.Location = New System.Drawing.Point(383, 8)
        Me.grdCustomer.MultiSelect = False
        Me.grdCustomer.Name = "grdCustomer"
        Me.grdCustomer.RowHeadersVisible = False
        Me.grdCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomer.Size = New System.Drawing.Size(472, 230)
        Me.grdCustomer.TabIndex = 15
        '
        'Col_Select
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.NullValue = False
        Me.Col_Select.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_Select.HeaderText = ""
        Me.Col_Select.Name = "Col_Select"
        Me.Col_Select.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_Select.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_Select.Width = 25
        '
        'Col_Done
        '
        Me.Col_Done.HeaderText = "Status"
        Me.Col_Done.Name = "Col_Done"
        Me.Col_Done.ReadOnly = True
        Me.Col_Done.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_Done.Width = 170
        '
        'col_Customer_Index
        '
        Me.col_Customer_Index.DataPropertyName = "Customer_Index"
        Me.col_Customer_Index.HeaderText = "Customer_Index"
        Me.col_Customer_Index.Name = "col_Customer_Index"
        Me.col_Customer_Index.ReadOnly = True
        Me.col_Customer_Index.Visible = False
        '
        'col_Customer_ID
        '
        Me.col_Customer_ID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Customer_ID.DataPropertyName = "Customer_ID"
        Me.col_Customer_ID.HeaderText = "Customer Code"
        Me.col_Customer_ID.Name = "col_Customer_ID"
        Me.col_Customer_ID.ReadOnly = True
        '
        'Co_customer
        '
        Me.Co_customer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Co_customer.DataPropertyName = "Customer_Name"
        Me.Co_customer.HeaderText = "Customer Name"
        Me.Co_customer.Name = "Co_customer"
        Me.Co_customer.Visible = False
        '
        'ChkAutoProcess
        '
        Me.ChkAutoProcess.AutoSize = True
        Me.ChkAutoProcess.Location = New System.Drawing.Point(7, 21)
        Me.ChkAutoProcess.Name = "ChkAutoProcess"
        Me.ChkAutoProcess.Size = New System.Drawing.Size(167, 17)
        Me.ChkAutoProcess.TabIndex = 19
        Me.ChkAutoProcess.Text = "Start to automatic process at :"
        Me.ChkAutoProcess.UseVisualStyleBackColor = True
        '
        'TimerProcess
        '
        Me.TimerProcess.Interval = 1000
        '
        'txtInterval
        '
        Me.txtInterval.BackColor = System.Drawing.Color.White
        Me.txtInterval.Location = New System.Drawing.Point(300, 19)
        Me.txtInterval.MaxLength = 2
        Me.txtInterval.Name = "txtInterval"
        Me.txtInterval.Size = New System.Drawing.Size(30, 20)
        Me.txtInterval.TabIndex = 22
        Me.txtInterval.Text = "5"
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(252, 23)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(44, 13)
        Me.lblTime.TabIndex = 62
        Me.lblTime.Text = "Interval"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkMonday
        '
        Me.chkMonday.AutoSize = True
        Me.chkMonday.Location = New System.Drawing.Point(20, 111)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(64, 17)
        Me.chkMonday.TabIndex = 64
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoSize = True
        Me.chkTuesday.Location = New System.Drawing.Point(20, 134)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(67, 17)
        Me.chkTuesday.TabIndex = 65
        Me.chkTuesday.Text = "Tuesday"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoSize = True
        Me.chkWednesday.Location = New System.Drawing.Point(20, 157)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(83, 17)
        Me.chkWednesday.TabIndex = 66
        Me.chkWednesday.Text = "Wednesday"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkThurseday
        '
        Me.chkThurseday.AutoSize = True
        Me.chkThurseday.Location = New System.Drawing.Point(111, 88)
        Me.chkThurseday.Name = "chkThurseday"
        Me.chkThurseday.Size = New System.Drawing.Size(76, 17)
        Me.chkThurseday.TabIndex = 67
        Me.chkThurseday.Text = "Thurseday"
        Me.chkThurseday.UseVisualStyleBackColor = True
        '
        'chkFriday
        '
        Me.chkFriday.AutoSize = True
        Me.chkFriday.Location = New System.Drawing.Point(111, 111)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(54, 17)
        Me.chkFriday.TabIndex = 68
        Me.chkFriday.Text = "Friday"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoSize = True
        Me.chkSaturday.Location = New System.Drawing.Point(111, 134)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(68, 17)
        Me.chkSaturday.TabIndex = 69
        Me.chkSaturday.Text = "Saturday"
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'chkSunday
        '
        Me.chkSunday.AutoSize = True
        Me.chkSunday.Location = New System.Drawing.Point(20, 88)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(62, 17)
        Me.chkSunday.TabIndex = 70
        Me.chkSunday.Text = "Sunday"
        Me.chkSunday.UseVisualStyleBackColor = True
        '
        'grdSelectDay
        '
        Me.grdSelectDay.Controls.Add(Me.Label4)
        Me.grdSelectDay.Controls.Add(Me.Label3)
        Me.grdSelectDay.Controls.Add(Me.dtpEndRecalAuto)
        Me.grdSelectDay.Controls.Add(Me.Label2)
        Me.grdSelectDay.Controls.Add(Me.chkMonday)
        Me.grdSelectDay.Controls.Add(Me.txtTime)
        Me.grdSelectDay.Controls.Add(Me.chkSunday)
        Me.grdSelectDay.Controls.Add(Me.chkTuesday)
        Me.grdSelectDay.Controls.Add(Me.chkSaturday)
        Me.grdSelectDay.Controls.Add(Me.chkWednesday)
        Me.grdSelectDay.Controls.Add(Me.chkFriday)
        Me.grdSelectDay.Controls.Add(Me.lblTime)
        Me.grdSelectDay.Controls.Add(Me.chkThurseday)
        Me.grdSelectDay.Controls.Add(Me.ChkAutoProcess)
        Me.grdSelectDay.Controls.Add(Me.txtInterval)
        Me.grdSelectDay.Location = New System.Drawing.Point(383, 241)
        Me.grdSelectDay.Name = "grdSelectDay"
        Me.grdSelectDay.Size = New System.Drawing.Size(472, 193)
        Me.grdSelectDay.TabIndex = 71
        Me.grdSelectDay.TabStop = False
        Me.grdSelectDay.Text = "Select the time and day you want this time with start."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(115, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(336, 16)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "* ถ้าใช้งาน Admin Config เมื่อตั้งค่าแล้วต้องไม่ปิดโปรแกรม"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(226, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "ปิดยอดวันที่"
        '
        'dtpEndRecalAuto
        '
        Me.dtpEndRecalAuto.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndRecalAuto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndRecalAuto.Location = New System.Drawing.Point(300, 45)
        Me.dtpEndRecalAuto.Name = "dtpEndRecalAuto"
        Me.dtpEndRecalAuto.ShowCheckBox = True
        Me.dtpEndRecalAuto.Size = New System.Drawing.Size(151, 20)
        Me.dtpEndRecalAuto.TabIndex = 74
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Select the day(s) of the week below"
        '
        'txtTime
        '
        Me.txtTime.CustomFormat = "HH:mm"
        Me.txtTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtTime.Location = New System.Drawing.Point(169, 19)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.ShowUpDown = True
        Me.txtTime.Size = New System.Drawing.Size(77, 20)
        Me.txtTime.TabIndex = 72
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(263, 229)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(7, 229)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(107, 38)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "Start"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmReCalculate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 435)
        Me.Controls.Add(Me.grdSelectDay)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.grdCustomer)
        Me.Controls.Add(Me.grbStatus)
        Me.Controls.Add(Me.grbTransactionDate)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmReCalculate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Processing Management"
        Me.grbTransactionDate.ResumeLayout(False)
        Me.grbTransactionDate.PerformLayout()
        Me.grbStatus.ResumeLayout(False)
        Me.grbStatus.PerformLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdSelectDay.ResumeLayout(False)
        Me.grdSelectDay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblto As System.Windows.Forms.Label
    Friend WithEvents grbTransactionDate As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents grbStatus As System.Windows.Forms.GroupBox
    Friend WithEvents dtpEndRecal As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents chkCustomer As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpBeginDateRecal As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChkSetAuto As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents grdCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents ChkAutoProcess As System.Windows.Forms.CheckBox
    Friend WithEvents TimerProcess As System.Windows.Forms.Timer
    Friend WithEvents txtInterval As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Col_Select As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Done As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Co_customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkMonday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkThurseday As System.Windows.Forms.CheckBox
    Friend WithEvents chkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents chkSunday As System.Windows.Forms.CheckBox
    Friend WithEvents grdSelectDay As System.Windows.Forms.GroupBox
    Friend WithEvents txtTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpEndRecalAuto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
