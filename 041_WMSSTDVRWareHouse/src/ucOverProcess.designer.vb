<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucOverProcess
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucOverProcess))
		Me.grbDailyDate = New System.Windows.Forms.GroupBox
		Me.dtpDaily = New System.Windows.Forms.DateTimePicker
		Me.txtOther = New System.Windows.Forms.TextBox
		Me.txtSo_Invoice = New System.Windows.Forms.TextBox
		Me.txtStock = New System.Windows.Forms.TextBox
		Me.txtBorrow = New System.Windows.Forms.TextBox
		Me.txtReturn = New System.Windows.Forms.TextBox
		Me.txtPicking = New System.Windows.Forms.TextBox
		Me.txtShipping = New System.Windows.Forms.TextBox
		Me.txtTransfer = New System.Windows.Forms.TextBox
		Me.txtPutAway = New System.Windows.Forms.TextBox
		Me.txtReceipt = New System.Windows.Forms.TextBox
		Me.txtPo = New System.Windows.Forms.TextBox
		Me.txtAsn = New System.Windows.Forms.TextBox
		Me.rad3d = New System.Windows.Forms.RadioButton
		Me.c1Chart_Activity = New C1.Win.C1Chart.C1Chart
		Me.dsActivity = New System.Data.DataSet
		Me.dtActivity = New System.Data.DataTable
		Me.Job_Id = New System.Data.DataColumn
		Me.Pending = New System.Data.DataColumn
		Me.Complete = New System.Data.DataColumn
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
		Me.grbDeimention = New System.Windows.Forms.GroupBox
		Me.rad2d = New System.Windows.Forms.RadioButton
		Me.grbDailyDate.SuspendLayout()
		CType(Me.c1Chart_Activity, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsActivity, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dtActivity, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.grbDeimention.SuspendLayout()
		Me.SuspendLayout()
		'
		'grbDailyDate
		'
		Me.grbDailyDate.Controls.Add(Me.dtpDaily)
		Me.grbDailyDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
		Me.grbDailyDate.Location = New System.Drawing.Point(9, 3)
		Me.grbDailyDate.Name = "grbDailyDate"
		Me.grbDailyDate.Size = New System.Drawing.Size(103, 102)
		Me.grbDailyDate.TabIndex = 13
		Me.grbDailyDate.TabStop = False
		Me.grbDailyDate.Text = "Daily Activity"
		'
		'dtpDaily
		'
		Me.dtpDaily.CustomFormat = ""
		Me.dtpDaily.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpDaily.Location = New System.Drawing.Point(5, 19)
		Me.dtpDaily.Name = "dtpDaily"
		Me.dtpDaily.Size = New System.Drawing.Size(92, 20)
		Me.dtpDaily.TabIndex = 12
		'
		'txtOther
		'
		Me.txtOther.BackColor = System.Drawing.Color.White
		Me.txtOther.Location = New System.Drawing.Point(679, 216)
		Me.txtOther.Name = "txtOther"
		Me.txtOther.ReadOnly = True
		Me.txtOther.Size = New System.Drawing.Size(98, 20)
		Me.txtOther.TabIndex = 11
		Me.txtOther.Text = "0"
		Me.txtOther.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSo_Invoice
		'
		Me.txtSo_Invoice.BackColor = System.Drawing.Color.White
		Me.txtSo_Invoice.Location = New System.Drawing.Point(561, 322)
		Me.txtSo_Invoice.Name = "txtSo_Invoice"
		Me.txtSo_Invoice.ReadOnly = True
		Me.txtSo_Invoice.Size = New System.Drawing.Size(87, 20)
		Me.txtSo_Invoice.TabIndex = 10
		Me.txtSo_Invoice.Text = "0"
		Me.txtSo_Invoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtStock
		'
		Me.txtStock.BackColor = System.Drawing.Color.White
		Me.txtStock.Location = New System.Drawing.Point(560, 216)
		Me.txtStock.Name = "txtStock"
		Me.txtStock.ReadOnly = True
		Me.txtStock.Size = New System.Drawing.Size(96, 20)
		Me.txtStock.TabIndex = 9
		Me.txtStock.Text = "0/0"
		Me.txtStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtBorrow
		'
		Me.txtBorrow.BackColor = System.Drawing.Color.White
		Me.txtBorrow.Location = New System.Drawing.Point(557, 131)
		Me.txtBorrow.Name = "txtBorrow"
		Me.txtBorrow.ReadOnly = True
		Me.txtBorrow.Size = New System.Drawing.Size(99, 20)
		Me.txtBorrow.TabIndex = 8
		Me.txtBorrow.Text = "0/0"
		Me.txtBorrow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtReturn
		'
		Me.txtReturn.BackColor = System.Drawing.Color.White
		Me.txtReturn.Location = New System.Drawing.Point(558, 42)
		Me.txtReturn.Name = "txtReturn"
		Me.txtReturn.ReadOnly = True
		Me.txtReturn.Size = New System.Drawing.Size(92, 20)
		Me.txtReturn.TabIndex = 7
		Me.txtReturn.Text = "0/0"
		Me.txtReturn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtPicking
		'
		Me.txtPicking.BackColor = System.Drawing.Color.White
		Me.txtPicking.Location = New System.Drawing.Point(291, 322)
		Me.txtPicking.Name = "txtPicking"
		Me.txtPicking.ReadOnly = True
		Me.txtPicking.Size = New System.Drawing.Size(88, 20)
		Me.txtPicking.TabIndex = 6
		Me.txtPicking.Text = "0/0"
		Me.txtPicking.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtShipping
		'
		Me.txtShipping.BackColor = System.Drawing.Color.White
		Me.txtShipping.Location = New System.Drawing.Point(147, 322)
		Me.txtShipping.Name = "txtShipping"
		Me.txtShipping.ReadOnly = True
		Me.txtShipping.Size = New System.Drawing.Size(82, 20)
		Me.txtShipping.TabIndex = 5
		Me.txtShipping.Text = "0/0"
		Me.txtShipping.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtTransfer
		'
		Me.txtTransfer.BackColor = System.Drawing.Color.White
		Me.txtTransfer.Location = New System.Drawing.Point(284, 216)
		Me.txtTransfer.Name = "txtTransfer"
		Me.txtTransfer.ReadOnly = True
		Me.txtTransfer.Size = New System.Drawing.Size(98, 20)
		Me.txtTransfer.TabIndex = 4
		Me.txtTransfer.Text = "0/0"
		Me.txtTransfer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtPutAway
		'
		Me.txtPutAway.BackColor = System.Drawing.Color.White
		Me.txtPutAway.Location = New System.Drawing.Point(290, 129)
		Me.txtPutAway.Name = "txtPutAway"
		Me.txtPutAway.ReadOnly = True
		Me.txtPutAway.Size = New System.Drawing.Size(83, 20)
		Me.txtPutAway.TabIndex = 3
		Me.txtPutAway.Text = "0/0"
		Me.txtPutAway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtReceipt
		'
		Me.txtReceipt.BackColor = System.Drawing.Color.White
		Me.txtReceipt.Location = New System.Drawing.Point(146, 129)
		Me.txtReceipt.Name = "txtReceipt"
		Me.txtReceipt.ReadOnly = True
		Me.txtReceipt.Size = New System.Drawing.Size(88, 20)
		Me.txtReceipt.TabIndex = 2
		Me.txtReceipt.Text = "0"
		Me.txtReceipt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtPo
		'
		Me.txtPo.BackColor = System.Drawing.Color.White
		Me.txtPo.Location = New System.Drawing.Point(214, 37)
		Me.txtPo.Name = "txtPo"
		Me.txtPo.ReadOnly = True
		Me.txtPo.Size = New System.Drawing.Size(85, 20)
		Me.txtPo.TabIndex = 1
		Me.txtPo.Text = "0/0"
		Me.txtPo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtAsn
		'
		Me.txtAsn.BackColor = System.Drawing.Color.White
		Me.txtAsn.Location = New System.Drawing.Point(88, 37)
		Me.txtAsn.Name = "txtAsn"
		Me.txtAsn.ReadOnly = True
		Me.txtAsn.Size = New System.Drawing.Size(86, 20)
		Me.txtAsn.TabIndex = 0
		Me.txtAsn.Text = "0/0"
		Me.txtAsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'rad3d
		'
		Me.rad3d.Location = New System.Drawing.Point(12, 41)
		Me.rad3d.Name = "rad3d"
		Me.rad3d.Size = New System.Drawing.Size(48, 16)
		Me.rad3d.TabIndex = 4
		Me.rad3d.Text = "3D"
		'
		'c1Chart_Activity
		'
		Me.c1Chart_Activity.BackColor = System.Drawing.Color.Transparent
		Me.c1Chart_Activity.DataSource = Me.dsActivity
		Me.c1Chart_Activity.Location = New System.Drawing.Point(118, 3)
		Me.c1Chart_Activity.Name = "c1Chart_Activity"
		Me.c1Chart_Activity.PropBag = resources.GetString("c1Chart_Activity.PropBag")
		Me.c1Chart_Activity.Size = New System.Drawing.Size(662, 203)
		Me.c1Chart_Activity.TabIndex = 10
		'
		'dsActivity
		'
		Me.dsActivity.DataSetName = "dsActivity"
		Me.dsActivity.Tables.AddRange(New System.Data.DataTable() {Me.dtActivity})
		'
		'dtActivity
		'
		Me.dtActivity.Columns.AddRange(New System.Data.DataColumn() {Me.Job_Id, Me.Pending, Me.Complete})
		Me.dtActivity.TableName = "dtActivity"
		'
		'Job_Id
		'
		Me.Job_Id.ColumnName = "Job_Id"
		'
		'Pending
		'
		Me.Pending.ColumnName = "Pending"
		Me.Pending.DataType = GetType(Integer)
		'
		'Complete
		'
		Me.Complete.ColumnName = "Complete"
		Me.Complete.DataType = GetType(Integer)
		'
		'SplitContainer1
		'
		Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer1.Name = "SplitContainer1"
		Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.BackgroundImage = My.Resources.Resources.VR3_3_Flow_Template
		Me.SplitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtOther)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtAsn)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtSo_Invoice)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtPo)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtStock)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtReceipt)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtBorrow)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtPutAway)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtReturn)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtTransfer)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtPicking)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtShipping)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.grbDailyDate)
		Me.SplitContainer1.Panel2.Controls.Add(Me.grbDeimention)
		Me.SplitContainer1.Panel2.Controls.Add(Me.c1Chart_Activity)
		Me.SplitContainer1.Size = New System.Drawing.Size(784, 568)
		Me.SplitContainer1.SplitterDistance = 353
		Me.SplitContainer1.TabIndex = 12
		'
		'grbDeimention
		'
		Me.grbDeimention.Controls.Add(Me.rad2d)
		Me.grbDeimention.Controls.Add(Me.rad3d)
		Me.grbDeimention.Location = New System.Drawing.Point(9, 111)
		Me.grbDeimention.Name = "grbDeimention"
		Me.grbDeimention.Size = New System.Drawing.Size(103, 94)
		Me.grbDeimention.TabIndex = 12
		Me.grbDeimention.TabStop = False
		Me.grbDeimention.Text = "Deimention"
		'
		'rad2d
		'
		Me.rad2d.Checked = True
		Me.rad2d.Location = New System.Drawing.Point(12, 19)
		Me.rad2d.Name = "rad2d"
		Me.rad2d.Size = New System.Drawing.Size(48, 16)
		Me.rad2d.TabIndex = 5
		Me.rad2d.TabStop = True
		Me.rad2d.Text = "2D"
		'
		'ucOverProcess
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.Controls.Add(Me.SplitContainer1)
		Me.Name = "ucOverProcess"
		Me.Size = New System.Drawing.Size(784, 568)
		Me.grbDailyDate.ResumeLayout(False)
		CType(Me.c1Chart_Activity, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsActivity, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dtActivity, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel1.PerformLayout()
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		Me.SplitContainer1.ResumeLayout(False)
		Me.grbDeimention.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#Region " Control Panel "

	Public WithEvents txtSo_Invoice As System.Windows.Forms.TextBox
	Public WithEvents txtStock As System.Windows.Forms.TextBox
	Public WithEvents txtBorrow As System.Windows.Forms.TextBox
	Public WithEvents txtReturn As System.Windows.Forms.TextBox
	Public WithEvents txtPicking As System.Windows.Forms.TextBox
	Public WithEvents txtShipping As System.Windows.Forms.TextBox
	Public WithEvents txtTransfer As System.Windows.Forms.TextBox
	Public WithEvents txtPutAway As System.Windows.Forms.TextBox
	Public WithEvents txtReceipt As System.Windows.Forms.TextBox
	Public WithEvents txtPo As System.Windows.Forms.TextBox
	Public WithEvents txtAsn As System.Windows.Forms.TextBox
	Public WithEvents txtOther As System.Windows.Forms.TextBox
	Public WithEvents dtpDaily As System.Windows.Forms.DateTimePicker
	Public WithEvents Job_Id As System.Data.DataColumn
	Public WithEvents Pending As System.Data.DataColumn
	Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Private WithEvents rad3d As System.Windows.Forms.RadioButton
	Public WithEvents grbDeimention As System.Windows.Forms.GroupBox
	Private WithEvents rad2d As System.Windows.Forms.RadioButton
	Public WithEvents grbDailyDate As System.Windows.Forms.GroupBox
	Public WithEvents c1Chart_Activity As C1.Win.C1Chart.C1Chart
	Public WithEvents dsActivity As System.Data.DataSet
	Public WithEvents dtActivity As System.Data.DataTable
	Public WithEvents Complete As System.Data.DataColumn
#End Region


End Class
