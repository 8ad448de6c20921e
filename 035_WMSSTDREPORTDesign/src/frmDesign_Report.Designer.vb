<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesign_Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDesign_Report))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtStoreProc_Parameter_Name1 = New System.Windows.Forms.TextBox
        Me.txtStoreProc_Name = New System.Windows.Forms.TextBox
        Me.lblStoreProc_Name = New System.Windows.Forms.Label
        Me.txtText1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLayoutindex = New System.Windows.Forms.TextBox
        Me.lblLayoutIndex = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.grbMain = New System.Windows.Forms.GroupBox
        Me.pnlScroll = New System.Windows.Forms.Panel
        Me.pnlLayout = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboMainReport = New System.Windows.Forms.ComboBox
        Me.lblMainReport = New System.Windows.Forms.Label
        Me.lblSep1 = New System.Windows.Forms.Label
        Me.cboReport_Name = New System.Windows.Forms.ComboBox
        Me.lblReport_Name = New System.Windows.Forms.Label
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbmenufence = New System.Windows.Forms.ToolStripButton
        Me.tucDateToDate = New System.Windows.Forms.ToolStripButton
        Me.tucCustomer_Popup = New System.Windows.Forms.ToolStripButton
        Me.tucItemStatus = New System.Windows.Forms.ToolStripButton
        Me.tucSort = New System.Windows.Forms.ToolStripButton
        Me.tsMainMenu = New System.Windows.Forms.ToolStrip
        Me.mnuSave = New System.Windows.Forms.ToolStripButton
        Me.mnuDelete = New System.Windows.Forms.ToolStripButton
        Me.mnuClear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAlignLeft = New System.Windows.Forms.ToolStripButton
        Me.mnuAlignRight = New System.Windows.Forms.ToolStripButton
        Me.mnuAlignTop = New System.Windows.Forms.ToolStripButton
        Me.mnuAlignBottom = New System.Windows.Forms.ToolStripButton
        Me.mnuAlignContiguous = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSameWidth = New System.Windows.Forms.ToolStripButton
        Me.mnuSameHeight = New System.Windows.Forms.ToolStripButton
        Me.mnuSameSize = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnAdd_Rp = New System.Windows.Forms.Button
        Me.txtReport_Parameter_Name1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtControlP1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.grdStorePara = New System.Windows.Forms.DataGridView
        Me.btnAdd_Sp = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtControlS1 = New System.Windows.Forms.TextBox
        Me.grdControlDetail = New System.Windows.Forms.DataGridView
        Me.col_Text = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtText4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtText3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtText2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSetProperty = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.SplitMain = New System.Windows.Forms.SplitContainer
        Me.cdColor = New System.Windows.Forms.ColorDialog
        Me.cmenuControl = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuBringToFront = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSendToBack = New System.Windows.Forms.ToolStripMenuItem
        Me.SortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ASCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DESCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.opdPicture = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grdReportPara = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDel_Sp = New System.Windows.Forms.Button
        Me.btnDel_Rp = New System.Windows.Forms.Button
        Me.tucDocumentType = New System.Windows.Forms.ToolStripButton
        Me.grbMain.SuspendLayout()
        Me.pnlScroll.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tsMainMenu.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdStorePara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitMain.Panel1.SuspendLayout()
        Me.SplitMain.Panel2.SuspendLayout()
        Me.SplitMain.SuspendLayout()
        Me.cmenuControl.SuspendLayout()
        CType(Me.grdReportPara, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtStoreProc_Parameter_Name1
        '
        Me.txtStoreProc_Parameter_Name1.Location = New System.Drawing.Point(9, 33)
        Me.txtStoreProc_Parameter_Name1.Name = "txtStoreProc_Parameter_Name1"
        Me.txtStoreProc_Parameter_Name1.Size = New System.Drawing.Size(120, 20)
        Me.txtStoreProc_Parameter_Name1.TabIndex = 82
        '
        'txtStoreProc_Name
        '
        Me.txtStoreProc_Name.Location = New System.Drawing.Point(129, 53)
        Me.txtStoreProc_Name.Name = "txtStoreProc_Name"
        Me.txtStoreProc_Name.Size = New System.Drawing.Size(206, 20)
        Me.txtStoreProc_Name.TabIndex = 80
        '
        'lblStoreProc_Name
        '
        Me.lblStoreProc_Name.AutoSize = True
        Me.lblStoreProc_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStoreProc_Name.Location = New System.Drawing.Point(27, 56)
        Me.lblStoreProc_Name.Name = "lblStoreProc_Name"
        Me.lblStoreProc_Name.Size = New System.Drawing.Size(99, 13)
        Me.lblStoreProc_Name.TabIndex = 79
        Me.lblStoreProc_Name.Text = "StoreProc Name"
        '
        'txtText1
        '
        Me.txtText1.Location = New System.Drawing.Point(51, 409)
        Me.txtText1.Name = "txtText1"
        Me.txtText1.Size = New System.Drawing.Size(191, 20)
        Me.txtText1.TabIndex = 78
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 413)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Text1"
        '
        'txtLayoutindex
        '
        Me.txtLayoutindex.Location = New System.Drawing.Point(128, 27)
        Me.txtLayoutindex.Name = "txtLayoutindex"
        Me.txtLayoutindex.ReadOnly = True
        Me.txtLayoutindex.Size = New System.Drawing.Size(207, 20)
        Me.txtLayoutindex.TabIndex = 75
        '
        'lblLayoutIndex
        '
        Me.lblLayoutIndex.AutoSize = True
        Me.lblLayoutIndex.Location = New System.Drawing.Point(58, 30)
        Me.lblLayoutIndex.Name = "lblLayoutIndex"
        Me.lblLayoutIndex.Size = New System.Drawing.Size(68, 13)
        Me.lblLayoutIndex.TabIndex = 74
        Me.lblLayoutIndex.Text = "Layout Index"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(51, 383)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(191, 20)
        Me.txtName.TabIndex = 69
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(6, 386)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Name"
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 15
        Me.LineShape1.X2 = 332
        Me.LineShape1.Y1 = 74
        Me.LineShape1.Y2 = 74
        '
        'grbMain
        '
        Me.grbMain.Controls.Add(Me.pnlScroll)
        Me.grbMain.Controls.Add(Me.Panel1)
        Me.grbMain.Controls.Add(Me.ToolStrip2)
        Me.grbMain.Controls.Add(Me.tsMainMenu)
        Me.grbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grbMain.Location = New System.Drawing.Point(0, 0)
        Me.grbMain.Name = "grbMain"
        Me.grbMain.Size = New System.Drawing.Size(661, 686)
        Me.grbMain.TabIndex = 8
        Me.grbMain.TabStop = False
        Me.grbMain.Text = "Design Tools"
        '
        'pnlScroll
        '
        Me.pnlScroll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlScroll.AutoScroll = True
        Me.pnlScroll.Controls.Add(Me.pnlLayout)
        Me.pnlScroll.Location = New System.Drawing.Point(3, 136)
        Me.pnlScroll.Name = "pnlScroll"
        Me.pnlScroll.Size = New System.Drawing.Size(652, 547)
        Me.pnlScroll.TabIndex = 17
        '
        'pnlLayout
        '
        Me.pnlLayout.AutoScroll = True
        Me.pnlLayout.AutoSize = True
        Me.pnlLayout.BackColor = System.Drawing.Color.White
        Me.pnlLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLayout.Location = New System.Drawing.Point(0, 0)
        Me.pnlLayout.Name = "pnlLayout"
        Me.pnlLayout.Size = New System.Drawing.Size(652, 547)
        Me.pnlLayout.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MintCream
        Me.Panel1.Controls.Add(Me.cboMainReport)
        Me.Panel1.Controls.Add(Me.lblMainReport)
        Me.Panel1.Controls.Add(Me.lblSep1)
        Me.Panel1.Controls.Add(Me.cboReport_Name)
        Me.Panel1.Controls.Add(Me.lblReport_Name)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(655, 49)
        Me.Panel1.TabIndex = 15
        '
        'cboMainReport
        '
        Me.cboMainReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMainReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMainReport.FormattingEnabled = True
        Me.cboMainReport.Location = New System.Drawing.Point(9, 21)
        Me.cboMainReport.Name = "cboMainReport"
        Me.cboMainReport.Size = New System.Drawing.Size(212, 21)
        Me.cboMainReport.TabIndex = 17
        '
        'lblMainReport
        '
        Me.lblMainReport.AutoSize = True
        Me.lblMainReport.Location = New System.Drawing.Point(6, 6)
        Me.lblMainReport.Name = "lblMainReport"
        Me.lblMainReport.Size = New System.Drawing.Size(65, 13)
        Me.lblMainReport.TabIndex = 16
        Me.lblMainReport.Text = "Main Report"
        '
        'lblSep1
        '
        Me.lblSep1.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSep1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSep1.Location = New System.Drawing.Point(460, 8)
        Me.lblSep1.Name = "lblSep1"
        Me.lblSep1.Size = New System.Drawing.Size(3, 34)
        Me.lblSep1.TabIndex = 15
        '
        'cboReport_Name
        '
        Me.cboReport_Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboReport_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReport_Name.FormattingEnabled = True
        Me.cboReport_Name.Location = New System.Drawing.Point(242, 21)
        Me.cboReport_Name.Name = "cboReport_Name"
        Me.cboReport_Name.Size = New System.Drawing.Size(212, 21)
        Me.cboReport_Name.TabIndex = 1
        '
        'lblReport_Name
        '
        Me.lblReport_Name.AutoSize = True
        Me.lblReport_Name.Location = New System.Drawing.Point(239, 6)
        Me.lblReport_Name.Name = "lblReport_Name"
        Me.lblReport_Name.Size = New System.Drawing.Size(70, 13)
        Me.lblReport_Name.TabIndex = 0
        Me.lblReport_Name.Text = "Report Name"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbmenufence, Me.tucDateToDate, Me.tucCustomer_Popup, Me.tucItemStatus, Me.tucSort, Me.tucDocumentType})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 47)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(655, 41)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbmenufence
        '
        Me.tsbmenufence.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbmenufence.Image = My.Resources.Resources.top_blue
        Me.tsbmenufence.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbmenufence.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbmenufence.Name = "tsbmenufence"
        Me.tsbmenufence.Size = New System.Drawing.Size(23, 38)
        Me.tsbmenufence.Tag = ""
        Me.tsbmenufence.Text = "tsbmenufence"
        '
        'tucDateToDate
        '
        Me.tucDateToDate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tucDateToDate.Image = CType(resources.GetObject("tucDateToDate.Image"), System.Drawing.Image)
        Me.tucDateToDate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tucDateToDate.Name = "tucDateToDate"
        Me.tucDateToDate.Size = New System.Drawing.Size(32, 38)
        Me.tucDateToDate.Text = "วันที่"
        Me.tucDateToDate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tucCustomer_Popup
        '
        Me.tucCustomer_Popup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tucCustomer_Popup.Image = CType(resources.GetObject("tucCustomer_Popup.Image"), System.Drawing.Image)
        Me.tucCustomer_Popup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tucCustomer_Popup.Name = "tucCustomer_Popup"
        Me.tucCustomer_Popup.Size = New System.Drawing.Size(32, 38)
        Me.tucCustomer_Popup.Text = "ลูกค้า"
        Me.tucCustomer_Popup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tucItemStatus
        '
        Me.tucItemStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tucItemStatus.Image = CType(resources.GetObject("tucItemStatus.Image"), System.Drawing.Image)
        Me.tucItemStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tucItemStatus.Name = "tucItemStatus"
        Me.tucItemStatus.Size = New System.Drawing.Size(32, 38)
        Me.tucItemStatus.Text = "ลูกค้า"
        Me.tucItemStatus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tucSort
        '
        Me.tucSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tucSort.Image = CType(resources.GetObject("tucSort.Image"), System.Drawing.Image)
        Me.tucSort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tucSort.Name = "tucSort"
        Me.tucSort.Size = New System.Drawing.Size(32, 38)
        Me.tucSort.Text = "ลูกค้า"
        Me.tucSort.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tsMainMenu
        '
        Me.tsMainMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tsMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuDelete, Me.mnuClear, Me.ToolStripSeparator1, Me.mnuAlignLeft, Me.mnuAlignRight, Me.mnuAlignTop, Me.mnuAlignBottom, Me.mnuAlignContiguous, Me.ToolStripSeparator3, Me.mnuSameWidth, Me.mnuSameHeight, Me.mnuSameSize, Me.ToolStripSeparator4})
        Me.tsMainMenu.Location = New System.Drawing.Point(3, 16)
        Me.tsMainMenu.Name = "tsMainMenu"
        Me.tsMainMenu.Size = New System.Drawing.Size(655, 31)
        Me.tsMainMenu.TabIndex = 12
        Me.tsMainMenu.Text = "ToolStrip1"
        '
        'mnuSave
        '
        Me.mnuSave.Image = My.Resources.Resources.Save
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(59, 28)
        Me.mnuSave.Text = "Save"
        '
        'mnuDelete
        '
        Me.mnuDelete.Image = My.Resources.Resources.ลบรายการ
        Me.mnuDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(68, 28)
        Me.mnuDelete.Text = "Delete"
        '
        'mnuClear
        '
        Me.mnuClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.mnuClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuClear.Name = "mnuClear"
        Me.mnuClear.Size = New System.Drawing.Size(62, 28)
        Me.mnuClear.Text = "Clear"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'mnuAlignLeft
        '
        Me.mnuAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignLeft.Image = My.Resources.Resources.alignlefts
        Me.mnuAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignLeft.Name = "mnuAlignLeft"
        Me.mnuAlignLeft.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignLeft.Text = "Align Left"
        Me.mnuAlignLeft.ToolTipText = "Align Left"
        '
        'mnuAlignRight
        '
        Me.mnuAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignRight.Image = My.Resources.Resources.alignrights
        Me.mnuAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignRight.Name = "mnuAlignRight"
        Me.mnuAlignRight.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignRight.Text = "Align Right"
        Me.mnuAlignRight.ToolTipText = "Align Right"
        '
        'mnuAlignTop
        '
        Me.mnuAlignTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignTop.Image = My.Resources.Resources.aligntops
        Me.mnuAlignTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignTop.Name = "mnuAlignTop"
        Me.mnuAlignTop.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignTop.Text = "Align Top"
        Me.mnuAlignTop.ToolTipText = "Align Top"
        '
        'mnuAlignBottom
        '
        Me.mnuAlignBottom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignBottom.Image = My.Resources.Resources.alignbottoms
        Me.mnuAlignBottom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignBottom.Name = "mnuAlignBottom"
        Me.mnuAlignBottom.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignBottom.Text = "Align Bottom"
        Me.mnuAlignBottom.ToolTipText = "Align Bottom"
        '
        'mnuAlignContiguous
        '
        Me.mnuAlignContiguous.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAlignContiguous.Image = My.Resources.Resources.rhs
        Me.mnuAlignContiguous.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuAlignContiguous.Name = "mnuAlignContiguous"
        Me.mnuAlignContiguous.Size = New System.Drawing.Size(28, 28)
        Me.mnuAlignContiguous.Text = "Contiguity"
        Me.mnuAlignContiguous.ToolTipText = "Contiguity"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'mnuSameWidth
        '
        Me.mnuSameWidth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuSameWidth.Image = My.Resources.Resources.same_width
        Me.mnuSameWidth.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSameWidth.Name = "mnuSameWidth"
        Me.mnuSameWidth.Size = New System.Drawing.Size(28, 28)
        Me.mnuSameWidth.Text = "Same Width"
        Me.mnuSameWidth.ToolTipText = "Same Width"
        '
        'mnuSameHeight
        '
        Me.mnuSameHeight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuSameHeight.Image = My.Resources.Resources.same_height
        Me.mnuSameHeight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSameHeight.Name = "mnuSameHeight"
        Me.mnuSameHeight.Size = New System.Drawing.Size(28, 28)
        Me.mnuSameHeight.Text = "Same Height"
        Me.mnuSameHeight.ToolTipText = "Same Height"
        '
        'mnuSameSize
        '
        Me.mnuSameSize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuSameSize.Image = My.Resources.Resources.same_size
        Me.mnuSameSize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSameSize.Name = "mnuSameSize"
        Me.mnuSameSize.Size = New System.Drawing.Size(28, 28)
        Me.mnuSameSize.Text = "Same Size"
        Me.mnuSameSize.ToolTipText = "Same Size"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRight.Controls.Add(Me.GroupBox1)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(0, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(355, 686)
        Me.pnlRight.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.grdControlDetail)
        Me.GroupBox1.Controls.Add(Me.txtText4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtText3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtText2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtStoreProc_Name)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblStoreProc_Name)
        Me.GroupBox1.Controls.Add(Me.btnSetProperty)
        Me.GroupBox1.Controls.Add(Me.txtLayoutindex)
        Me.GroupBox1.Controls.Add(Me.lblLayoutIndex)
        Me.GroupBox1.Controls.Add(Me.txtText1)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(355, 686)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set Property Control"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnDel_Rp)
        Me.GroupBox3.Controls.Add(Me.grdReportPara)
        Me.GroupBox3.Controls.Add(Me.btnAdd_Rp)
        Me.GroupBox3.Controls.Add(Me.txtReport_Parameter_Name1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtControlP1)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 230)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(334, 137)
        Me.GroupBox3.TabIndex = 120
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Report"
        '
        'btnAdd_Rp
        '
        Me.btnAdd_Rp.Location = New System.Drawing.Point(274, 31)
        Me.btnAdd_Rp.Name = "btnAdd_Rp"
        Me.btnAdd_Rp.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd_Rp.TabIndex = 118
        Me.btnAdd_Rp.Text = "+"
        Me.btnAdd_Rp.UseVisualStyleBackColor = True
        '
        'txtReport_Parameter_Name1
        '
        Me.txtReport_Parameter_Name1.Location = New System.Drawing.Point(11, 33)
        Me.txtReport_Parameter_Name1.Name = "txtReport_Parameter_Name1"
        Me.txtReport_Parameter_Name1.Size = New System.Drawing.Size(122, 20)
        Me.txtReport_Parameter_Name1.TabIndex = 98
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 13)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "Report Parameter Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(160, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Control Name"
        '
        'txtControlP1
        '
        Me.txtControlP1.Location = New System.Drawing.Point(139, 33)
        Me.txtControlP1.Name = "txtControlP1"
        Me.txtControlP1.Size = New System.Drawing.Size(129, 20)
        Me.txtControlP1.TabIndex = 112
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDel_Sp)
        Me.GroupBox2.Controls.Add(Me.grdStorePara)
        Me.GroupBox2.Controls.Add(Me.btnAdd_Sp)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtStoreProc_Parameter_Name1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtControlS1)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(334, 128)
        Me.GroupBox2.TabIndex = 119
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Store Proc."
        '
        'grdStorePara
        '
        Me.grdStorePara.AllowUserToAddRows = False
        Me.grdStorePara.AllowUserToDeleteRows = False
        Me.grdStorePara.AllowUserToOrderColumns = True
        Me.grdStorePara.AllowUserToResizeRows = False
        Me.grdStorePara.BackgroundColor = System.Drawing.Color.White
        Me.grdStorePara.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStorePara.ColumnHeadersVisible = False
        Me.grdStorePara.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15})
        Me.grdStorePara.Location = New System.Drawing.Point(9, 59)
        Me.grdStorePara.Name = "grdStorePara"
        Me.grdStorePara.RowHeadersVisible = False
        Me.grdStorePara.Size = New System.Drawing.Size(317, 63)
        Me.grdStorePara.TabIndex = 119
        '
        'btnAdd_Sp
        '
        Me.btnAdd_Sp.Location = New System.Drawing.Point(274, 30)
        Me.btnAdd_Sp.Name = "btnAdd_Sp"
        Me.btnAdd_Sp.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd_Sp.TabIndex = 117
        Me.btnAdd_Sp.Text = "+"
        Me.btnAdd_Sp.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "Store Parameter Name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(136, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "Control Name"
        '
        'txtControlS1
        '
        Me.txtControlS1.Location = New System.Drawing.Point(139, 33)
        Me.txtControlS1.Name = "txtControlS1"
        Me.txtControlS1.Size = New System.Drawing.Size(129, 20)
        Me.txtControlS1.TabIndex = 108
        '
        'grdControlDetail
        '
        Me.grdControlDetail.AllowUserToAddRows = False
        Me.grdControlDetail.AllowUserToDeleteRows = False
        Me.grdControlDetail.AllowUserToOrderColumns = True
        Me.grdControlDetail.AllowUserToResizeRows = False
        Me.grdControlDetail.BackgroundColor = System.Drawing.Color.White
        Me.grdControlDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdControlDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Text, Me.col_Name})
        Me.grdControlDetail.Location = New System.Drawing.Point(19, 551)
        Me.grdControlDetail.Name = "grdControlDetail"
        Me.grdControlDetail.RowHeadersVisible = False
        Me.grdControlDetail.Size = New System.Drawing.Size(326, 129)
        Me.grdControlDetail.TabIndex = 118
        '
        'col_Text
        '
        Me.col_Text.HeaderText = "Text"
        Me.col_Text.Name = "col_Text"
        '
        'col_Name
        '
        Me.col_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Name.HeaderText = "Name"
        Me.col_Name.Name = "col_Name"
        '
        'txtText4
        '
        Me.txtText4.Location = New System.Drawing.Point(51, 487)
        Me.txtText4.Multiline = True
        Me.txtText4.Name = "txtText4"
        Me.txtText4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtText4.Size = New System.Drawing.Size(191, 58)
        Me.txtText4.TabIndex = 93
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 491)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "Text4"
        '
        'txtText3
        '
        Me.txtText3.Location = New System.Drawing.Point(51, 461)
        Me.txtText3.Name = "txtText3"
        Me.txtText3.Size = New System.Drawing.Size(191, 20)
        Me.txtText3.TabIndex = 91
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 465)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "Text3"
        '
        'txtText2
        '
        Me.txtText2.Location = New System.Drawing.Point(51, 435)
        Me.txtText2.Name = "txtText2"
        Me.txtText2.Size = New System.Drawing.Size(191, 20)
        Me.txtText2.TabIndex = 89
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 439)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Text2"
        '
        'btnSetProperty
        '
        Me.btnSetProperty.Image = My.Resources.Resources.แสดงรายการ
        Me.btnSetProperty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetProperty.Location = New System.Drawing.Point(248, 509)
        Me.btnSetProperty.Name = "btnSetProperty"
        Me.btnSetProperty.Size = New System.Drawing.Size(97, 36)
        Me.btnSetProperty.TabIndex = 86
        Me.btnSetProperty.Text = "Set Propety"
        Me.btnSetProperty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSetProperty.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(349, 667)
        Me.ShapeContainer1.TabIndex = 87
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 23
        Me.LineShape5.X2 = 340
        Me.LineShape5.Y1 = 532
        Me.LineShape5.Y2 = 532
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 12
        Me.LineShape2.X2 = 329
        Me.LineShape2.Y1 = 360
        Me.LineShape2.Y2 = 360
        '
        'SplitMain
        '
        Me.SplitMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitMain.Location = New System.Drawing.Point(0, 0)
        Me.SplitMain.Name = "SplitMain"
        '
        'SplitMain.Panel1
        '
        Me.SplitMain.Panel1.Controls.Add(Me.grbMain)
        '
        'SplitMain.Panel2
        '
        Me.SplitMain.Panel2.Controls.Add(Me.pnlRight)
        Me.SplitMain.Size = New System.Drawing.Size(1020, 686)
        Me.SplitMain.SplitterDistance = 661
        Me.SplitMain.TabIndex = 11
        '
        'cdColor
        '
        Me.cdColor.AnyColor = True
        Me.cdColor.FullOpen = True
        Me.cdColor.ShowHelp = True
        '
        'cmenuControl
        '
        Me.cmenuControl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBringToFront, Me.mnuSendToBack, Me.SortToolStripMenuItem})
        Me.cmenuControl.Name = "cmenuControl"
        Me.cmenuControl.Size = New System.Drawing.Size(151, 70)
        '
        'mnuBringToFront
        '
        Me.mnuBringToFront.Name = "mnuBringToFront"
        Me.mnuBringToFront.Size = New System.Drawing.Size(150, 22)
        Me.mnuBringToFront.Text = "Bring To Front"
        '
        'mnuSendToBack
        '
        Me.mnuSendToBack.Name = "mnuSendToBack"
        Me.mnuSendToBack.Size = New System.Drawing.Size(150, 22)
        Me.mnuSendToBack.Text = "Send To Back"
        '
        'SortToolStripMenuItem
        '
        Me.SortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ASCToolStripMenuItem, Me.DESCToolStripMenuItem})
        Me.SortToolStripMenuItem.Name = "SortToolStripMenuItem"
        Me.SortToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.SortToolStripMenuItem.Text = "Sort Show"
        '
        'ASCToolStripMenuItem
        '
        Me.ASCToolStripMenuItem.Name = "ASCToolStripMenuItem"
        Me.ASCToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ASCToolStripMenuItem.Text = "ASC"
        '
        'DESCToolStripMenuItem
        '
        Me.DESCToolStripMenuItem.Name = "DESCToolStripMenuItem"
        Me.DESCToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.DESCToolStripMenuItem.Text = "DESC"
        '
        'opdPicture
        '
        Me.opdPicture.Filter = resources.GetString("opdPicture.Filter")
        Me.opdPicture.RestoreDirectory = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Lock"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "Lock"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Row"
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn2.HeaderText = "Row"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Level"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "Level"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Depth"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Depth"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Location_Alias"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Location_Alias"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "LocationType"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "LocationType"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "LocationType_Index"
        Me.DataGridViewTextBoxColumn7.HeaderText = "LocationType_Index"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Zone"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "Zone"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Zone_Index"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Zone_Index"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Layout_Index"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn10.HeaderText = "Layout_Index"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Location_Index"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Location_Index"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Layout_Index"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Layout_Index"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Location_Index"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Location_Index"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Parameter"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.HeaderText = "Control"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'grdReportPara
        '
        Me.grdReportPara.AllowUserToAddRows = False
        Me.grdReportPara.AllowUserToDeleteRows = False
        Me.grdReportPara.AllowUserToOrderColumns = True
        Me.grdReportPara.AllowUserToResizeRows = False
        Me.grdReportPara.BackgroundColor = System.Drawing.Color.White
        Me.grdReportPara.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdReportPara.ColumnHeadersVisible = False
        Me.grdReportPara.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.grdReportPara.Location = New System.Drawing.Point(9, 59)
        Me.grdReportPara.Name = "grdReportPara"
        Me.grdReportPara.RowHeadersVisible = False
        Me.grdReportPara.Size = New System.Drawing.Size(317, 63)
        Me.grdReportPara.TabIndex = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Parameter"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.HeaderText = "Control"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'btnDel_Sp
        '
        Me.btnDel_Sp.Location = New System.Drawing.Point(301, 30)
        Me.btnDel_Sp.Name = "btnDel_Sp"
        Me.btnDel_Sp.Size = New System.Drawing.Size(23, 23)
        Me.btnDel_Sp.TabIndex = 120
        Me.btnDel_Sp.Text = "-"
        Me.btnDel_Sp.UseVisualStyleBackColor = True
        '
        'btnDel_Rp
        '
        Me.btnDel_Rp.Location = New System.Drawing.Point(301, 30)
        Me.btnDel_Rp.Name = "btnDel_Rp"
        Me.btnDel_Rp.Size = New System.Drawing.Size(23, 23)
        Me.btnDel_Rp.TabIndex = 121
        Me.btnDel_Rp.Text = "-"
        Me.btnDel_Rp.UseVisualStyleBackColor = True
        '
        'tucDocumentType
        '
        Me.tucDocumentType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tucDocumentType.Image = CType(resources.GetObject("tucDocumentType.Image"), System.Drawing.Image)
        Me.tucDocumentType.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tucDocumentType.Name = "tucDocumentType"
        Me.tucDocumentType.Size = New System.Drawing.Size(32, 38)
        Me.tucDocumentType.Text = "ลูกค้า"
        Me.tucDocumentType.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmDesign_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 686)
        Me.Controls.Add(Me.SplitMain)
        Me.Name = "frmDesign_Report"
        Me.Text = "Design Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grbMain.ResumeLayout(False)
        Me.grbMain.PerformLayout()
        Me.pnlScroll.ResumeLayout(False)
        Me.pnlScroll.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.tsMainMenu.ResumeLayout(False)
        Me.tsMainMenu.PerformLayout()
        Me.pnlRight.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdStorePara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitMain.Panel1.ResumeLayout(False)
        Me.SplitMain.Panel2.ResumeLayout(False)
        Me.SplitMain.ResumeLayout(False)
        Me.cmenuControl.ResumeLayout(False)
        CType(Me.grdReportPara, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbMain As System.Windows.Forms.GroupBox
    Public WithEvents pnlRight As System.Windows.Forms.Panel
    Public WithEvents SplitMain As System.Windows.Forms.SplitContainer
    Public WithEvents tsMainMenu As System.Windows.Forms.ToolStrip
    Public WithEvents mnuSave As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuDelete As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuClear As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuAlignBottom As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuAlignLeft As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuAlignRight As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuAlignTop As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuAlignContiguous As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSameWidth As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuSameHeight As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuSameSize As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents cdColor As System.Windows.Forms.ColorDialog
    Public WithEvents cmenuControl As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuBringToFront As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSendToBack As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents opdPicture As System.Windows.Forms.OpenFileDialog
    Public WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Public WithEvents cboReport_Name As System.Windows.Forms.ComboBox
    Public WithEvents lblReport_Name As System.Windows.Forms.Label
    Public WithEvents lblSep1 As System.Windows.Forms.Label
    Public WithEvents pnlLayout As System.Windows.Forms.Panel
    Public WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents FontDialog As System.Windows.Forms.FontDialog
    Public WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Public WithEvents tucDateToDate As System.Windows.Forms.ToolStripButton
    Public WithEvents tucCustomer_Popup As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlScroll As System.Windows.Forms.Panel
    Friend WithEvents SortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ASCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DESCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents txtText1 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtLayoutindex As System.Windows.Forms.TextBox
    Public WithEvents lblLayoutIndex As System.Windows.Forms.Label
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents tsbmenufence As System.Windows.Forms.ToolStripButton
    Public WithEvents tucItemStatus As System.Windows.Forms.ToolStripButton
    Public WithEvents cboMainReport As System.Windows.Forms.ComboBox
    Public WithEvents lblMainReport As System.Windows.Forms.Label
    Public WithEvents txtStoreProc_Name As System.Windows.Forms.TextBox
    Public WithEvents lblStoreProc_Name As System.Windows.Forms.Label
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents txtStoreProc_Parameter_Name1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSetProperty As System.Windows.Forms.Button
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents tucSort As System.Windows.Forms.ToolStripButton
    Public WithEvents txtText3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtText2 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtText4 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents txtReport_Parameter_Name1 As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents txtControlP1 As System.Windows.Forms.TextBox
    Public WithEvents txtControlS1 As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents grdControlDetail As System.Windows.Forms.DataGridView
    Friend WithEvents col_Text As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdd_Rp As System.Windows.Forms.Button
    Friend WithEvents btnAdd_Sp As System.Windows.Forms.Button
    Friend WithEvents grdStorePara As System.Windows.Forms.DataGridView
    Friend WithEvents grdReportPara As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnDel_Sp As System.Windows.Forms.Button
    Friend WithEvents btnDel_Rp As System.Windows.Forms.Button
    Public WithEvents tucDocumentType As System.Windows.Forms.ToolStripButton
End Class
